Partial Public Class Help
    ''' <summary>
    ''' Built with the form itself, so the search reads the form's tree and writes to its result
    ''' controls.
    ''' </summary>
    Private HelpSearch As New HelpSearch(Me)
End Class

''' <summary>
''' The help window's topic search: FindTopics gives the topics of the window's tree with a word that
''' starts with the search text; DisplayResults shows the first ten on the result links and pages, or
''' the no-result note when there are none.
''' </summary>
Public Class HelpSearch
    Private ReadOnly frm As Help

    Public Sub New(ByVal owner As Help)
        frm = owner
    End Sub

    ''' <summary>
    ''' Returns the matching leaf topics in depth-first tree order, or an empty list. Node texts are
    ''' lowercased but text is not, so any capital letter in text prevents every match.
    ''' </summary>
    Public Function FindTopics(ByVal text As String) As List(Of TreeNode)
        Dim found As New List(Of TreeNode)
        AddTopics(frm.treeMain.Nodes, text, found)
        Return found
    End Function

    Private Sub AddTopics(ByVal nodes As TreeNodeCollection, ByVal text As String, ByVal found As List(Of TreeNode))
        For Each node As TreeNode In nodes
            ' A node with children is only searched through and never matched itself, so only
            ' leaves count as topics.
            If node.Nodes.Count > 0 Then
                AddTopics(node.Nodes, text, found)
            ElseIf (" " & node.Text.ToLower).Contains(" " & text) Then
                found.Add(node)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the ten result slots from the first ten topics, and any further topics are not shown.
    ''' With 3 topics, slots 0 to 2 are filled and shown and slots 3 to 9 are hidden. Hidden slots
    ''' keep their old texts.
    ''' </summary>
    Public Sub DisplayResults(ByVal topics As List(Of TreeNode))
        With frm
            Dim links() As LinkLabel = {.linkResult1, .linkResult2, .linkResult3, .linkResult4, .linkResult5, .linkResult6, .linkResult7, .linkResult8, .linkResult9, .linkResult10}
            Dim pages() As DevExpress.XtraTab.XtraTabPage = {.LinkPage1, .LinkPage2, .LinkPage3, .LinkPage4, .LinkPage5, .LinkPage6, .LinkPage7, .LinkPage8, .LinkPage9, .LinkPage10}
            Dim names() As Label = {.lblPage1Name, .lblPage2Name, .lblPage3Name, .lblPage4Name, .lblPage5Name, .lblPage6Name, .lblPage7Name, .lblPage8Name, .lblPage9Name, .lblPage10Name}
            Dim places() As Label = {.lblPage1Location, .LblPage2Location, .lblPage3Location, .lblPage4Location, .lblPage5Location, .lblPage6Location, .lblPage7Location, .lblPage8Location, .lblPage9Location, .lblPage10Location}
            For i As Integer = 0 To links.Length - 1
                links(i).Visible = i < topics.Count
                pages(i).PageVisible = i < topics.Count
                If i < topics.Count Then
                    links(i).Text = topics(i).Text
                    pages(i).Text = topics(i).Text
                    names(i).Text = topics(i).Text
                    ' FullPath joins the names of the topic's ancestors and its own with the
                    ' tree's path separator.
                    places(i).Text = topics(i).FullPath
                End If
            Next
            ' Shown only when the list is empty.
            .Label46.Visible = topics.Count = 0
        End With
    End Sub
End Class
