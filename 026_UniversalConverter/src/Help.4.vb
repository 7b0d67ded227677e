' Runs a help window that loads help articles into rich text boxes, shows one topic at a time by
' bringing its panel to the front of a stack, searches topics, and prints articles. A topic is
' reached in two ways: by selecting a tree node, which goes through AfterSelect to SetNode, or by
' topic name, through LoadPageFromName, which search result links use. Two view states exist, the
' topic tree with its panels and the search results. Search, Back, Forward, the result links and
' Help_Load always set the two panels' visibility and the two buttons' enabled state together.
' Printing copies an article's RTF into the shared RTPT box and pages through it with the
' checkPrint counter, which is reset when each job starts.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors

Partial Public Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Windows Form Designer generated code "

#End Region

#Region "Search Help Files"
#Region "Print Design"

#End Region

    ''' <summary>
    ''' Opens in the topics state, the same state btnBack restores: results hidden, Back disabled,
    ''' Forward enabled. The welcome panel is put on top and the tree collapsed before the articles
    ''' load, and the search box gets focus last so the user can type a query straight away.
    ''' </summary>
    Private Sub Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False

        pnlWelcome.BringToFront()
        Me.treeMain.CollapseAll()

        LoadHelpFiles()
        tbSearch.Focus()
    End Sub

    ''' <summary>
    ''' Every selection change comes through here, whether the user clicks or LoadPageFromName
    ''' assigns SelectedNode, so SetNode is the one place that chooses the visible topic panel.
    ''' </summary>
    Private Sub treeMain_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeMain.AfterSelect
        SetNode()
    End Sub

    ''' <summary>
    ''' Organiser.LoadHelpFiles runs first with its own key, then each LoadRTBHelpFile call fills
    ''' one article box. To add an article, add a box, a line here, a Case in both LoadPageFromName
    ''' and SetNode, and usually a print button.
    ''' </summary>
    Sub LoadHelpFiles()
        Cursor.Current = Cursors.WaitCursor
        Organiser.LoadHelpFiles(StringTable.Lookup(865375511))
        With Organiser
            .LoadRTBHelpFile(StringTable.Lookup(865348014), Me.rtbSelectConvs)
            .LoadRTBHelpFile(StringTable.Lookup(865348056), Me.rtbConvDetails)
            .LoadRTBHelpFile(StringTable.Lookup(865348042), Me.rtbAmountBox)
            .LoadRTBHelpFile(StringTable.Lookup(865398650), Me.rtbRounding)
            .LoadRTBHelpFile(StringTable.Lookup(865348090), Me.rtbScientific)
            .LoadRTBHelpFile(StringTable.Lookup(865348069), Me.rtbThousandSeparator)
            .LoadRTBHelpFile(StringTable.Lookup(865347863), Me.rtbDocOptions)
            .LoadRTBHelpFile(StringTable.Lookup(865388519), Me.rtbCalculation)
            .LoadRTBHelpFile(StringTable.Lookup(865398598), Me.rtbReset)
            .LoadRTBHelpFile(StringTable.Lookup(865347846), Me.rtbConvShortcuts)
            .LoadRTBHelpFile(StringTable.Lookup(865347890), Me.rtbRecentFiles)
            .LoadRTBHelpFile(StringTable.Lookup(865347929), Me.rtbConvRequest)
            .LoadRTBHelpFile(StringTable.Lookup(865347915), Me.rtbFeatureRequest)
            .LoadRTBHelpFile(StringTable.Lookup(865347958), Me.rtbGettingStarted)
            .LoadRTBHelpFile(StringTable.Lookup(865398104), Me.rtbLicensing)
            .LoadRTBHelpFile(StringTable.Lookup(865348253), Me.rtbChangeInformation)
            .LoadRTBHelpFile(StringTable.Lookup(865348229), Me.rtbViewingInformation)
            .LoadRTBHelpFile(StringTable.Lookup(865348268), Me.rtbGeneratingReports)
            .LoadRTBHelpFile(StringTable.Lookup(865348308), Me.rtbUsingReportViewer)
            .LoadRTBHelpFile(StringTable.Lookup(865348348), Me.rtbAddingTemplates)
            ' The technical info page is not filled through a box: its text comes back as a string
            ' from LoadString and is handed to SetTechInfo.
            SetTechInfo(.LoadString(StringTable.Lookup(865348330)))
            .LoadRTBHelpFile(StringTable.Lookup(865348111), Me.rtbUsingExtraTags)
            .LoadRTBHelpFile(StringTable.Lookup(865348154), Me.rtbUsingTemplateEditor)
            .LoadRTBHelpFile(StringTable.Lookup(865348188), Me.rtbChangingSettings)
            .LoadRTBHelpFile(StringTable.Lookup(865348165), Me.rtbImportExportSettings)
            .LoadRTBHelpFile(StringTable.Lookup(865348206), Me.rtbConversionCodes)
            .LoadRTBHelpFile(StringTable.Lookup(865348500), Me.rtbBugReporting)
        End With
        ' The wait cursor set at the top stays in place until every load above, SetTechInfo
        ' included, has finished.
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The query is lowercased and trimmed before FindTopics, so "  Amount " and "amount" search
    ''' alike. DisplayResults fills the result links, then the view switches to the results state,
    ''' with Back enabled and Forward disabled.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Cursor.Current = Cursors.WaitCursor

        HelpSearch.DisplayResults(HelpSearch.FindTopics(tbSearch.Text.ToLower.Trim))
        pnlSearchResults.Visible = True
        pnlHelpTopics.Visible = False

        pnlSearched.BringToFront()

        btnForward.Enabled = False
        btnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns to the results panel without searching again, so the links keep whatever
    ''' DisplayResults last put in them.
    ''' </summary>
    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        pnlSearchResults.Visible = True
        pnlHelpTopics.Visible = False

        pnlSearched.BringToFront()

        btnForward.Enabled = False
        btnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of btnForward_Click: restores the topics state and puts the welcome panel on top, as
    ''' at load.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False

        pnlWelcome.BringToFront()
    End Sub

    ''' <summary>
    ''' Turns a topic name into a tree node by walking a fixed path of child keys under the first
    ''' root node. Assigning SelectedNode to a different node raises AfterSelect, and that calls
    ''' SetNode to show the panel. Each Case here uses the same lookup as the SetNode Case that
    ''' shows that topic. An unknown name shows the welcome panel instead.
    ''' </summary>
    Public Sub LoadPageFromName(ByVal s As String)
        ' The search results panel is sent behind so that the topic panel chosen next is not
        ' hidden under it.
        pnlSearched.SendToBack()
        ' Kept because assigning the node that is already selected raises no AfterSelect; the
        ' check after the Select relies on this value.
        Dim prevNode As TreeNode = Me.treeMain.SelectedNode
        Select Case s
            Case StringTable.Lookup(865398690)
                ' Each path starts at Nodes(0) and indexes children by their Name key, so the node
                ' keys set on the tree must match these lookups exactly, or the Case fails to find
                ' its node.
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400409))
            Case StringTable.Lookup(865398777)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400724))
            Case StringTable.Lookup(865398964)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400989))
            Case StringTable.Lookup(865398650)
                ' Topics three levels deep take one more key lookup per level along the same path.
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400690)).Nodes(StringTable.Lookup(865400626))
            Case StringTable.Lookup(865398635)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400690)).Nodes(StringTable.Lookup(865400671))
            Case StringTable.Lookup(865398925)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400690)).Nodes(StringTable.Lookup(865400650))
            Case StringTable.Lookup(865398533)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400594)).Nodes(StringTable.Lookup(865400784))
            Case StringTable.Lookup(865388519)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865392509))
            Case StringTable.Lookup(865398598)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400578))
            Case StringTable.Lookup(865398752)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400594)).Nodes(StringTable.Lookup(865400744))
            Case StringTable.Lookup(865398578)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400594)).Nodes(StringTable.Lookup(865400804))
            Case StringTable.Lookup(865387863)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400594)).Nodes(StringTable.Lookup(865400706))
            Case StringTable.Lookup(865397181)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400594)).Nodes(StringTable.Lookup(865400829))
            Case StringTable.Lookup(865398076)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400272)).Nodes(StringTable.Lookup(865399914))
            Case StringTable.Lookup(865398066)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400272)).Nodes(StringTable.Lookup(865400212))
            Case StringTable.Lookup(865398104)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400272)).Nodes(StringTable.Lookup(865400255))
            Case StringTable.Lookup(865398088)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400272)).Nodes(StringTable.Lookup(865400235))
            Case StringTable.Lookup(865382888)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400075)).Nodes(StringTable.Lookup(865400313))
            Case StringTable.Lookup(865398113)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400075)).Nodes(StringTable.Lookup(865348481))
            Case StringTable.Lookup(865398439)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400188)).Nodes(StringTable.Lookup(865400116))
            Case StringTable.Lookup(865348516)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400188)).Nodes(StringTable.Lookup(865348552))
            Case StringTable.Lookup(865398478)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400188)).Nodes(StringTable.Lookup(865400152))
            Case StringTable.Lookup(865398289)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400532)).Nodes(StringTable.Lookup(865400165))
            Case StringTable.Lookup(865398986)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865392738)).Nodes(StringTable.Lookup(865401018))
            Case StringTable.Lookup(865348589)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400532)).Nodes(StringTable.Lookup(865348369))
            Case StringTable.Lookup(865398334)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400532)).Nodes(StringTable.Lookup(865348410))
            Case StringTable.Lookup(865398311)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400575)).Nodes(StringTable.Lookup(865400532)).Nodes(StringTable.Lookup(865400502))
            Case StringTable.Lookup(865398386)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400365)).Nodes(StringTable.Lookup(865400547))
            Case StringTable.Lookup(865398682)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400365)).Nodes(StringTable.Lookup(865348390))
            Case StringTable.Lookup(865382423)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400434))
            Case StringTable.Lookup(865398733)
                Me.treeMain.SelectedNode = Me.treeMain.Nodes(0).Nodes(StringTable.Lookup(865400968)).Nodes(StringTable.Lookup(865400389))
            Case Else
                Me.pnlWelcome.BringToFront()
                ' Clearing it stops the check below from calling SetNode, which would otherwise
                ' cover the welcome panel with the currently selected node's panel.
                prevNode = Nothing
        End Select
        ' For example, if a node is already selected and a result link names that same topic,
        ' SelectedNode does not change and AfterSelect does not fire, so SetNode is called here to
        ' bring that panel back above the results.
        If prevNode IsNot Nothing AndAlso Me.treeMain.SelectedNode Is prevNode Then SetNode()
        ' Refresh repaints right away, so the panel brought forward appears without waiting for
        ' queued paint messages.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Sends the welcome panel to the back, then exactly one Case brings a panel to the front. The
    ''' panels overlap, so only the front one is seen.
    ''' </summary>
    Public Sub SetNode()
        Me.pnlWelcome.SendToBack()
        ' Matching uses the node's trimmed display Text, not its key, while LoadPageFromName walks
        ' keys. A topic reached by name therefore needs a key path there and node text here that
        ' both match, and text that matches no Case shows the welcome panel.
        Select Case Me.treeMain.SelectedNode.Text.Trim
            Case StringTable.Lookup(865398964)
                Me.pnlSelectConv.BringToFront()
            Case StringTable.Lookup(865398777)
                Me.pnlConvDetails.BringToFront()
            Case StringTable.Lookup(865398690)
                Me.pnlAmountBox.BringToFront()
            Case StringTable.Lookup(865398650)
                Me.pnlRounding.BringToFront()
            Case StringTable.Lookup(865398635)
                Me.pnlScientific.BringToFront()
            Case StringTable.Lookup(865398925)
                Me.pnlThousandSeparator.BringToFront()
            Case StringTable.Lookup(865398533)
                Me.pnlDocOptions.BringToFront()
            Case StringTable.Lookup(865388519)
                Me.pnlCalculation.BringToFront()
            Case StringTable.Lookup(865398598)
                Me.pnlReset.BringToFront()
            Case StringTable.Lookup(865398752)
                Me.pnlConvShortcuts.BringToFront()
            Case StringTable.Lookup(865387863)
                Me.pnlConvRequest.BringToFront()
            Case StringTable.Lookup(865398578)
                Me.pnlRecentFiles.BringToFront()
            Case StringTable.Lookup(865397181)
                Me.pnlFeatureRequest.BringToFront()
            Case StringTable.Lookup(865398076)
                ' This node leads to the welcome panel, so selecting it looks the same as an
                ' unmatched topic.
                Me.pnlWelcome.BringToFront()
            Case StringTable.Lookup(865398066)
                Me.pnlGettingStarted.BringToFront()
            Case StringTable.Lookup(865398104)
                Me.pnlLicensing.BringToFront()
            Case StringTable.Lookup(865398088)
                Me.pnlContactingMe.BringToFront()
            Case StringTable.Lookup(865382888)
                Me.pnlChangeInformation.BringToFront()
            Case StringTable.Lookup(865398113)
                Me.pnlViewingInformation.BringToFront()
            Case StringTable.Lookup(865398439)
                Me.pnlGeneratingReports.BringToFront()
            Case StringTable.Lookup(865398478)
                Me.pnlUsingReportViewer.BringToFront()
            Case StringTable.Lookup(865398289)
                Me.pnlAddingTemplates.BringToFront()
            Case StringTable.Lookup(865398986)
                Me.pnlTechnicalInfo.BringToFront()
            Case StringTable.Lookup(865398334)
                Me.pnlUsingExtraTags.BringToFront()
            Case StringTable.Lookup(865398311)
                Me.pnlUsingTemplateEditor.BringToFront()
            Case StringTable.Lookup(865398386)
                Me.pnlChangingSettings.BringToFront()
            Case StringTable.Lookup(865398682)
                Me.pnlImportExportSettings.BringToFront()
            Case StringTable.Lookup(865382423)
                Me.pnlConversionCodes.BringToFront()
            Case StringTable.Lookup(865398733)
                Me.pnlBugReporting.BringToFront()
            Case Else
                Me.pnlWelcome.BringToFront()
        End Select
        ' EnsureVisible expands collapsed parents and scrolls the tree, so a node reached from a
        ' search link shows up even though Help_Load left the tree collapsed.
        Me.treeMain.SelectedNode.EnsureVisible()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Any edit makes btnSearch the form's accept button, so pressing Enter in the box runs a
    ''' search.
    ''' </summary>
    Private Sub tbSearch_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSearch.EditValueChanged
        Me.AcceptButton = btnSearch
    End Sub

    ''' <summary>
    ''' Each result link opens the topic named by its trimmed text, then sets the topics state like
    ''' btnBack but does not put the welcome panel on top, so the topic just opened stays visible.
    ''' The other nine link handlers differ only in which link they read.
    ''' </summary>
    Private Sub linkResult1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult1.LinkClicked
        LoadPageFromName(Me.linkResult1.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult2.LinkClicked
        LoadPageFromName(Me.linkResult2.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult3_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult3.LinkClicked
        LoadPageFromName(Me.linkResult3.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult4_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult4.LinkClicked
        LoadPageFromName(Me.linkResult4.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult5_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult5.LinkClicked
        LoadPageFromName(Me.linkResult5.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult6_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult6.LinkClicked
        LoadPageFromName(Me.linkResult6.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult7_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult7.LinkClicked
        LoadPageFromName(Me.linkResult7.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult8_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult8.LinkClicked
        LoadPageFromName(Me.linkResult8.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    Private Sub linkResult9_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult9.LinkClicked
        LoadPageFromName(Me.linkResult9.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

    ''' <summary>
    ''' Last of the ten link handlers; any new result link needs its own handler of the same form.
    ''' </summary>
    Private Sub linkResult10_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkResult10.LinkClicked
        LoadPageFromName(Me.linkResult10.Text.Trim)
        pnlSearchResults.Visible = False
        pnlHelpTopics.Visible = True

        btnForward.Enabled = True
        btnBack.Enabled = False
    End Sub

#End Region

#Region "Print Articles"
    ''' <summary>
    ''' TopicName becomes the print job's document name. The article's RTF is copied into RTPT
    ''' because PrintDoc_PrintPage prints from RTPT, not from the box passed in, so the copy must
    ''' happen before Print.
    ''' </summary>
    Public Sub PrintArticle(ByVal TopicName As String, ByVal rtb As KryptonRichTextBox)
        With Me.PrintDoc
            .DocumentName = TopicName
            RTPT.Rtf = rtb.Rtf
            Try
                ' Print raises BeginPrint, then PrintPage once for each page, before it returns.
                .Print()
            Catch ex As Exception
                ' The exception is not rethrown, so a failed print shows this warning and leaves
                ' the help window usable.
                XtraMessageBox.Show(StringTable.Lookup(865348423), StringTable.Lookup(865374241), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End With
    End Sub

    Private Sub PrintDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDoc.BeginPrint
        ' checkPrint holds the character position where the next page starts. It is set to zero at
        ' every job start so that a second print starts again from the first character.
        checkPrint = 0
    End Sub

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ' RTPT.Print draws the text from checkPrint to the end, and its return value is kept as
        ' the place the next page begins. For example, with 5000 characters it might return 2100,
        ' then 4300, then 5000. Pages continue while the position is below 5000, so three pages
        ' print.
        checkPrint = RTPT.Print(checkPrint, RTPT.TextLength, e)
        If checkPrint < RTPT.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Each print button passes a lookup key for the job title and the box that LoadHelpFiles
    ''' filled with that article.
    ''' </summary>
    Private Sub btnPrintGS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintGS.Click
        PrintArticle(StringTable.Lookup(865348742), Me.rtbGettingStarted)
    End Sub

    Private Sub btnPrintFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintFR.Click
        PrintArticle(StringTable.Lookup(865348771), Me.rtbFeatureRequest)
    End Sub

    Private Sub btnPrintCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCR.Click
        PrintArticle(StringTable.Lookup(865348860), Me.rtbConvRequest)
    End Sub

    Private Sub btnPrintRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintRS.Click
        PrintArticle(StringTable.Lookup(865348634), Me.rtbReset)
    End Sub

    Private Sub btnPrintCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCalc.Click
        PrintArticle(StringTable.Lookup(865348669), Me.rtbCalculation)
    End Sub

    Private Sub btnPrintDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintDO.Click
        PrintArticle(StringTable.Lookup(865348642), Me.rtbDocOptions)
    End Sub

    Private Sub btnPrintTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintTS.Click
        PrintArticle(StringTable.Lookup(865348734), Me.rtbThousandSeparator)
    End Sub

    Private Sub btnPrintSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSN.Click
        PrintArticle(StringTable.Lookup(865349012), Me.rtbScientific)
    End Sub

    Private Sub btnPrintRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintRound.Click
        PrintArticle(StringTable.Lookup(865349037), Me.rtbRounding)
    End Sub

    Private Sub btnPrintCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCD.Click
        PrintArticle(StringTable.Lookup(865349073), Me.rtbConvDetails)
    End Sub

    Private Sub btnPrintAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAB.Click
        PrintArticle(StringTable.Lookup(865349103), Me.rtbAmountBox)
    End Sub

    Private Sub btnPrintRFL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintRFL.Click
        PrintArticle(StringTable.Lookup(865348882), Me.rtbRecentFiles)
    End Sub

    Private Sub btnPrintCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCS.Click
        PrintArticle(StringTable.Lookup(865348910), Me.rtbConvShortcuts)
    End Sub

    Private Sub btnPrintSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSC.Click
        PrintArticle(StringTable.Lookup(865348934), Me.rtbSelectConvs)
    End Sub

    Private Sub btnPrintLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintLicense.Click
        PrintArticle(StringTable.Lookup(865349273), Me.rtbLicensing)
    End Sub

    Private Sub btnPrintChangeInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintChangeInfo.Click
        PrintArticle(StringTable.Lookup(865349307), Me.rtbChangeInformation)
    End Sub

    ''' <summary>
    ''' Its name lacks Print, but it prints its article through PrintArticle like the other buttons.
    ''' </summary>
    Private Sub btnViewingInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewingInformation.Click
        PrintArticle(StringTable.Lookup(865349329), Me.rtbViewingInformation)
    End Sub

    Private Sub btnGeneratingReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneratingReports.Click
        PrintArticle(StringTable.Lookup(865349358), Me.rtbGeneratingReports)
    End Sub

    Private Sub btnPrintURV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintURV.Click
        PrintArticle(StringTable.Lookup(865349124), Me.rtbUsingReportViewer)
    End Sub

    Private Sub btnPrintAddTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAddTemplates.Click
        PrintArticle(StringTable.Lookup(865349213), Me.rtbAddingTemplates)
    End Sub

    Private Sub btnPrintExtraTags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintExtraTags.Click
        PrintArticle(StringTable.Lookup(865349241), Me.rtbUsingExtraTags)
    End Sub

    Private Sub btnPrintUsingEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintUsingEditor.Click
        PrintArticle(StringTable.Lookup(865349525), Me.rtbUsingTemplateEditor)
    End Sub

    ''' <summary>
    ''' The handler's name has a suffix, but its Handles clause wires it to btnPrintIE; the name
    ''' itself has no effect.
    ''' </summary>
    Private Sub btnPrintIE_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintIE.Click
        PrintArticle(StringTable.Lookup(865349548), Me.rtbImportExportSettings)
    End Sub

    Private Sub btnPrintCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCC.Click
        PrintArticle(StringTable.Lookup(865349574), Me.rtbConversionCodes)
    End Sub

    ''' <summary>
    ''' Prints whatever text LoadHelpFiles put into rtbBugReporting, under its own job title key.
    ''' </summary>
    Private Sub btnPrintBR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintBR.Click
        PrintArticle(StringTable.Lookup(865349602), Me.rtbBugReporting)
    End Sub

#End Region

End Class
