''' <summary>
''' A pair of a converted number and its display path in the history list
''' </summary>
''' <remarks></remarks>
Public Structure HistoryItem

    ''' <summary>
    ''' HistoryItem is a structure, so List.Contains, Remove and IndexOf compare both fields by
    ''' value. Setters called on a copy do not change the item held in a list.
    ''' </summary>
    Private documentValue As FormattedNumber
    Private pathValue As String

#Region "New Methods"

    ''' <summary>
    ''' A pair of <see cref="HistoryItem.GetDocument"/> and <see cref="HistoryItem.GetPath"/>.
    ''' </summary>
    ''' <param name="document">Converted number of the history entry</param>
    ''' <param name="path">Display path of the history entry</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal document As FormattedNumber, ByVal path As String)
        SetDocument(document)
        SetPath(path)
    End Sub

#End Region

    Public Function GetDocument() As FormattedNumber
        Return documentValue
    End Function

    Public Sub SetDocument(ByVal value As FormattedNumber)
        documentValue = value
    End Sub

    Public Function GetPath() As String
        Return pathValue
    End Function

    Public Sub SetPath(ByVal value As String)
        pathValue = value
    End Sub

End Structure
