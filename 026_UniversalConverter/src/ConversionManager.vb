Imports DevExpress.XtraEditors

Module ConversionManager

    'Holds the form that lists the conversions to select from
    Private selectConversionForm As Universal_Converter.frmSelectConversion

    ''' <summary>
    ''' Represents the logic that is run when the
    ''' user pushes the convert button.
    ''' </summary>
    ''' <param name="ucMain"></param>
    ''' <remarks></remarks>
    Public Sub RunConversion(ByVal ucMain As Universal_Converter.frmMainScreen)
        'Store the value of the count spinner
        DateSource.SetRoundingNumber(Convert.ToInt32(ucMain.GetCountSpinner().Value))

        'Make sure a conversion is selected
        If DateSource.GetConversion() Is Nothing Then
            'No conversion is selected, so warn the user
            MessageBoxes.ShowNoSelectionWarning()
        Else
            ' When a conversion overrides default validation, only its own PerformValidation runs.
            ' Either check failing leaves the output and history untouched, though the count
            ' spinner value is already stored.
            If Not DateSource.GetConversion().OverrideDefaultValidation Then
                'Perform validation on the string
                'Do not convert if validation failed
                If Not ValidationHelper.ValidateHostData(ucMain, DateSource.GetConversion()) Then Exit Sub
            Else
                If Not DateSource.GetConversion().PerformValidation(ucMain) Then Exit Sub
            End If

            'Obtain the input from the user (selected index and text)
            Dim cell As FormattedNumber = MainScreenConversion.ConvertInput(ucMain)

            'Store the most recent cell conversion
            DateSource.SetLastItem(cell)

            'Get string that directly results from the conversion process
            Dim sRaw As String = cell.FormatRounded(DateSource.Decimals)

            'Determine if the result should be in another format
            If ucMain.GetSecondCheckBox().Checked Then
                'Use the scientific format
                sRaw = cell.FormatScientific(DateSource.Decimals)
            ElseIf ucMain.GetThirdCheckBox().Checked Then
                'Use the grouped format
                sRaw = cell.FormatGrouped(DateSource.Decimals)
            End If

            'Publish the result
            ucMain.GetOutputMemo().Text = sRaw

            'Append to conversion history
            HistoryManager.PushEntry(ucMain, DateSource.GetFormattedNumber())

            'Determine if we should check the 0 result (user preference)
            If DateSource.GetSettings().GetShowZeroResultDialog() Then
                'Check zero result
                If Not DateSource.GetConversion().DisableZeroResultDialogue Then
                    'Only when the conversion had a source value
                    If DateSource.GetFormattedNumber().GetUnit().GetSource() IsNot Nothing Then
                        ' The zero-result dialogue appears only after the output is published and
                        ' the history entry is pushed.
                        If ucMain.GetOutputMemo().Text.StartsWith("b") OrElse ucMain.GetOutputMemo().Text.StartsWith("b" & DateSource.GetSettings().GetScientificNotationSymbol()) Then
                            'If b's precede the result, then we have a pure 0
                            Dim zeroResult As New Universal_Converter.frmZeroResult
                            ' ShowDialog blocks until the dialogue is closed.
                            zeroResult.ShowDialog()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a button for each available conversion
    ''' </summary>
    ''' <remarks></remarks>
    Public Function CreateConversionButtons() As List(Of SimpleButton)
        Dim listToReturn As New List(Of SimpleButton)
        Dim sButton As SimpleButton

        ' The buttons come out in sorted name order and have no click handler until
        ' BuildConversionTabs adds one.
        For Each sCon As String In GetConversionNames()
            sButton = New SimpleButton
            sButton.Text = sCon

            listToReturn.Add(sButton)
        Next

        Return listToReturn
    End Function


    ''' <summary>
    ''' Returns a listing of all of the conversion names (plugins and built-in).
    ''' The list is also sorted here.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetConversionNames() As List(Of String)
        'Temporary variables
        Dim tempConversion As UCPluginBase.Interfaces.IConversion

        ' Creates an empty plugin list on first use so the loop below and FindConversion can
        ' enumerate it.
        If DateSource.GetPlugins() Is Nothing Then DateSource.SetPlugins(New List(Of DateSource.PluginEntry))

        Dim allConversions As New List(Of String)

        'First look through the conversions that are built into the program
        For Each convr As UCPluginBase.Interfaces.IConversion In GetConversions(False)
            'Skip conversions that need internet access when the user disabled them
            If DateSource.GetSettings().GetHideInternetConvs() AndAlso convr.NeedsInternet Then Continue For

            ' A built-in and a plugin with the same name are both listed.
            If Not String.IsNullOrEmpty(convr.Name) Then
                allConversions.Add(convr.Name.Trim)
            End If
        Next

        'Now look through custom conversions
        For Each custombj As DateSource.PluginEntry In DateSource.GetPlugins()
            'Custom is the struct holding the assembly location
            'as well as the user-friendly name.
            tempConversion = DirectCast(PluginFactory.LoadConversion(custombj), UCPluginBase.Interfaces.IConversion)
            ' Continue For inside this With moves on to the next plugin entry.
            With tempConversion

                'Skip conversions that need internet access when the user disabled them
                If DateSource.GetSettings().GetHideInternetConvs() AndAlso .NeedsInternet Then Continue For

                If Not String.IsNullOrEmpty(.Name) Then
                    allConversions.Add(.Name.Trim)
                End If
            End With
        Next

        'Sort
        allConversions.Sort()

        'Return the listing of ALL available conversions
        Return allConversions
    End Function

    ''' <summary>
    ''' Returns a listing of EVERY conversion present in the current assembly, otherwise known
    ''' as the built-in conversions
    ''' </summary>
    ''' <param name="restrict">Whether to leave out conversions that need internet access</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetConversions(ByVal restrict As Boolean) As List(Of UCPluginBase.Interfaces.IConversion)
        ' Every call instantiates each built-in again through reflection, so callers get new
        ' objects each time.
        Dim a As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim to_return As New List(Of UCPluginBase.Interfaces.IConversion)

        'Enumerate the data within the assembly and store each available conversion into a list.
        For Each t As Type In a.GetTypes()
            'Skip non-public and abstract types
            If Not t.IsPublic OrElse (t.Attributes And System.Reflection.TypeAttributes.Abstract) = System.Reflection.TypeAttributes.Abstract Then
                Continue For
            Else
                'Determine if this type implements IConversion
                Dim hasInterface As Type = t.GetInterface("IConversion", True)

                ' GetInterface is called with ignoreCase True and matches by name, so any
                ' interface named IConversion counts.
                If hasInterface IsNot Nothing Then
                    'Implementation exists
                    Dim loadedInterfaceInstance As UCPluginBase.Interfaces.IConversion = _
                            LoadConversion(t.FullName, a.Location)

                    'Determine whether or not this type should be ignored.
                    Dim ignore As Boolean = False

                    'Non-serializable conversions that allow saving are ignored, as are
                    'conversions that need internet access when restricted
                    If Not t.IsSerializable AndAlso loadedInterfaceInstance.AllowsSave Then
                        ' Non-serializable types that allow saving are never offered.
                        ignore = True
                    ElseIf restrict AndAlso loadedInterfaceInstance.NeedsInternet Then
                        ignore = True
                    End If

                    'Add to the collection of built-in conversions
                    If Not ignore Then
                        to_return.Add(loadedInterfaceInstance)
                    Else
                        loadedInterfaceInstance = Nothing
                    End If
                End If
            End If
        Next

        Return to_return
    End Function

    ''' <summary>
    ''' Returns an instance of the named IConversion from the given assembly
    ''' </summary>
    ''' <param name="strName">Full name of the class</param>
    ''' <param name="assemblyLocation">Path of the assembly to search in</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function LoadConversion(ByVal strName As String, ByVal assemblyLocation As String) As UCPluginBase.Interfaces.IConversion
        Try
            ' Any failure while loading, creating or casting returns Nothing instead of throwing.
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(assemblyLocation)

            Dim obj As Object = asm.CreateInstance(strName)

            ' CreateInstance needs a public parameterless constructor. It returns Nothing when the
            ' type is not found.
            Return DirectCast(obj, UCPluginBase.Interfaces.IConversion)
        Catch ex As Exception
            'Do nothing
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sorts the given buttons alphabetically, spreads them over tabs
    ''' and fills the list of conversions
    ''' </summary>
    ''' <param name="lstButtons"></param>
    ''' <param name="sForm"></param>
    ''' <remarks></remarks>
    Public Sub BuildConversionTabs(ByVal lstButtons As List(Of SimpleButton), ByRef sForm As Universal_Converter.frmSelectConversion)

        'Convert given list into collections
        Dim toPopulate As New List(Of String)
        Dim allConversionNames As New List(Of String)
        ' firstLetters and lastLetters hold the first and last button index of each tab,
        ' toPopulate holds the first button's text and allConversionNames the last button's text,
        ' which the tab captions are built from.
        Dim firstLetters As New List(Of Integer)
        Dim lastLetters As New List(Of Integer)

        Dim limit As Integer = 1

        ' An empty list leaves the existing tabs and details list untouched.
        If lstButtons.Count = 0 Then
            'Return
            Exit Sub
        Else
            'Sort
            lstButtons.Sort(New ButtonTextComparer)

            'Keep the text of each button on one line
            For Each btn As SimpleButton In lstButtons
                ' NoWrap keeps each name on one line inside the fixed button size.
                btn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
            Next

            'Clear list
            sForm.GetConversionTypesTab().TabPages.Clear()

            'Calculate limit (how many tabs to render).
            'Divide by the number of buttons in EACH tab
            limit = CInt(Math.Ceiling((lstButtons.Count / 30)))

            'Manipulate list
            For i As Integer = 1 To limit
                ' Each tab holds 30 buttons, one per cell of the 6 by 5 panel. For 65 buttons,
                ' limit is 3, the first indices are 0, 30 and 60, and the last indices are 29, 59
                ' and 64 after the clamp below.
                lastLetters.Add((i * 30) - 1)
                ' Both branches give (i - 1) * 30, so the first tab starts at index 0.
                firstLetters.Add(If(i = 1, 1, ((i - 1) * 30) + 1) - 1)
                toPopulate.Add(lstButtons(firstLetters((i) - 1)).Text)

                'Make sure that the last group of buttons does not
                'go past the end of the list

                'Reduce limit
                If lastLetters((i) - 1) > lstButtons.Count - 1 Then lastLetters((i) - 1) = lstButtons.Count - 1

                allConversionNames.Add(lstButtons(lastLetters((i) - 1)).Text)

            Next

            For k As Integer = 0 To limit - 1
                Dim page As New DevExpress.XtraTab.XtraTabPage
                ' The caption uses only first letters, for example "A -> F", so two tabs can share
                ' a caption when one letter spans more than 30 names.
                page.Text = toPopulate(k).Substring(0, 1).ToUpper & " -> " & allConversionNames(k).Substring(0, 1).ToUpper
                sForm.GetConversionTypesTab().TabPages.Add(page)
            Next

            'Now we have our categories, fill each tab with its range of buttons
            Dim populationPanel As TableLayoutPanel
            For h As Integer = 0 To sForm.GetConversionTypesTab().TabPages.Count - 1
                populationPanel = CreateButtonPanel()

                'Now, for THIS table panel, load the appropriate buttons
                For k As Integer = firstLetters(h) To lastLetters(h)
                    ' Buttons get a fixed size, while the panel is docked to fill the tab.
                    lstButtons(k).Size = New Size(84, 44)
                    ' The click handler is attached here and nowhere else, so passing the same
                    ' buttons through this method twice makes each click fire twice.
                    AddHandler lstButtons(k).Click, AddressOf ConversionButton_Click
                    populationPanel.Controls.Add(lstButtons(k))
                Next

                'Package to tab
                sForm.GetConversionTypesTab().TabPages(h).Controls.Add(populationPanel)
            Next

            sForm.GetConversionTypesTab().Refresh()
        End If

        ' The details list is filled from a new scan of names, not from lstButtons, and it is not
        ' cleared first, so repeated calls append rows.
        For Each sConv As String In GetConversionNames()
            'Get information
            Dim sOnce As String = sConv
            ' A literal passed ByRef only receives a temporary copy, so the denied result is
            ' thrown away here.
            Dim tempConversion As UCPluginBase.Interfaces.IConversion = FindConversion(sOnce, False)
            Dim convFrom As String = String.Empty

            If tempConversion IsNot Nothing Then
                With tempConversion
                    Dim sName As String = .Name
                    Dim reqInternetString As String = If(.NeedsInternet, "Yes", "No")

                    'Compute the conversions FROM string
                    Select Case .GetConvertFromList.Length
                        ' At most three names are shown, joined with ", ". For {"m", "cm", "km",
                        ' "mm"} the column reads "m, cm, km". With no convert-from and no
                        ' convert-to values it stays empty.
                        Case 0
                            'There are no convert-from values, so list the
                            'convert-to values instead.

                            'Now determine how many convertTos there are
                            Select Case .GetConvertToList.Length
                                Case 1
                                    'Use only 1st ConvertTo value
                                    convFrom = .GetConvertToList(0)
                                Case 2
                                    'Join both values
                                    convFrom = .GetConvertToList(0) & ", " & .GetConvertToList(1)
                                Case Is > 2
                                    convFrom = .GetConvertToList(0) & ", " & .GetConvertToList(1) & ", " & .GetConvertToList(2)
                            End Select
                        Case 1
                            convFrom = .GetConvertFromList(0)
                        Case 2
                            convFrom = .GetConvertFromList(0) & ", " & .GetConvertFromList(1)
                        Case Is > 2
                            convFrom = .GetConvertFromList(0) & ", " & .GetConvertFromList(1) & ", " & .GetConvertFromList(2)
                    End Select

                    'Add to the listview
                    sForm.GetConversionList().Items.Add(New ListViewItem(New String() {sName, reqInternetString, convFrom}))
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles when any of the conversion buttons are clicked
    ''' </summary>
    ''' <param name="button"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ConversionButton_Click(ByVal button As Object, ByVal e As EventArgs)
        'Commence firing
        Dim utils As AppInstances.FormInstances = AppInstances.GetFormInstances()
        Dim frmMain As Universal_Converter.frmMainScreen = utils.GetMainScreenForm()

        ' The button text is the trimmed conversion name, so the lookup by name finds it.
        SelectConversion(frmMain, CType(button, SimpleButton).Text)
        ' The main form is written back after the selection has changed it.
        utils.SetMainScreenForm(frmMain)
    End Sub

    ''' <summary>
    ''' Returns a table panel that was designed to have 6 columns and 5 rows
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateButtonPanel() As TableLayoutPanel
        ' 6 columns of 16.66667% and 5 rows of 20% give 30 equal cells, matching the 30 buttons
        ' per tab.
        Dim tbl As TableLayoutPanel = New TableLayoutPanel
        With tbl
            .ColumnCount = 6
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 16.66667F))
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 16.66667F))
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 16.66667F))
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 16.66667F))
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 16.66667F))
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 16.66667F))
            .Dock = DockStyle.Fill
            .Location = New Point(0, 0)
            .RowCount = 5
            .RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
            .RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
            .RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
            .RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
            .RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
            .Size = New Size(576, 280)
        End With

        Return tbl
    End Function

    ''' <summary>
    ''' Sets the given conversion as the current one
    ''' </summary>
    ''' <param name="conversion"></param>
    ''' <remarks></remarks>
    Public Sub ApplyConversion(ByVal conversion As UCPluginBase.Interfaces.IConversion)
        'Freeze the drawing of the main screen
        DateSource.LockWindowUpdate(AppInstances.GetFormInstances().GetMainScreenForm().Handle)

        'Clear appropriate items
        Dim instances As AppInstances.FormInstances = AppInstances.GetFormInstances()
        ' Drawing stays frozen from the call above until LockWindowUpdate(0) at the end, so
        ' nothing in between may exit early.
        Dim mainScreen As Universal_Converter.frmMainScreen = instances.GetMainScreenForm()
        AppUtilities.ResetMainScreen(mainScreen)
        instances.SetMainScreenForm(mainScreen)

        'Set new conversion
        DateSource.SetConversion(conversion)

        'Update status
        AppInstances.GetFormInstances().GetMainScreenForm().tslConversion.Text = conversion.Name

        'Disable the export button for conversions that cannot be saved
        If Not conversion.AllowsSave Then
            ' This method only disables these items and never enables them.
            AppInstances.GetFormInstances().GetMainScreenForm().GetToolbarButton3().Enabled = False
            AppInstances.GetFormInstances().GetMainScreenForm().GetMenuItem72().Enabled = False
        End If

        'Load type specifications
        'Clear items 
        AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox2().Properties.Items.Clear()
        'Push range
        AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox2().Properties.Items.AddRange(conversion.GetConvertFromList())

        'Second box
        'Clear items 
        AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox1().Properties.Items.Clear()
        'Push range
        AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox1().Properties.Items.AddRange(conversion.GetConvertToList())

        'Select first indices in those combo boxes
        If AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox2().Properties.Items.Count > 0 AndAlso _
           AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox1().Properties.Items.Count > 0 Then

            ' The first entries are selected only when both lists are non-empty. Otherwise the
            ' undo state below records the current selections, which may be Nothing.
            AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox2().SelectedIndex = 0
            AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox1().SelectedIndex = 0
        End If

        'Exec
        instances = AppInstances.GetFormInstances()
        ' Initialize runs after the lists are loaded, and the invert button setting below
        ' overrides any change it makes to that button.
        Dim host As UCPluginBase.Interfaces.IHost = instances.GetMainScreenForm()
        conversion.Initialize(host)
        instances.SetMainScreenForm(CType(host, Universal_Converter.frmMainScreen))

        'Hide invert functionality
        AppInstances.GetFormInstances().GetMainScreenForm().GetActionButton1().Enabled = Not conversion.DisableInvert

        'Show extra information in the info tab
        If Not String.IsNullOrWhiteSpace(conversion.GetExtraInfo) Then
            AppInstances.GetFormInstances().GetMainScreenForm().GetInputMemo().Text = conversion.GetExtraInfo
            AppInstances.GetFormInstances().GetMainScreenForm().GetOutputTabPage().PageVisible = True
        End If

        'Push undo
        DateSource.GetUndo().Store(New UCPluginBase.State(AppInstances.GetFormInstances().GetMainScreenForm().GetButtonEditor1().Text, _
                                                   AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox2().SelectedItem, _
                                                   AppInstances.GetFormInstances().GetMainScreenForm().GetChoiceBox1().SelectedItem, _
                                                   DateSource.GetConversion(), Nothing))

        'If the converters form is open, close it
        If GetSelectConversionForm() IsNot Nothing Then GetSelectConversionForm().Close()

        'Done
        DateSource.LockWindowUpdate(CType(0, IntPtr))
    End Sub

    ''' <summary>
    ''' Returns the number of available conversions across both
    ''' built-in and plugin conversions
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetConversionCount() As Integer
        ' Counting performs the full scan and instantiates every conversion.
        Return GetConversionNames().Count
    End Function


    ''' <summary>
    ''' Returns the number of available types of conversions among
    ''' built-in and plugin conversions
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetConvertFromCount() As Integer

        Dim iCount As Integer

        'Get listing
        Dim list As New List(Of UCPluginBase.Interfaces.IConversion)
        For Each con As String In GetConversionNames()
            ' Names shared by a built-in and a plugin both resolve to the built-in, so its
            ' convert-from list is counted once per listing.
            list.Add(FindConversion(con, False))
        Next

        For Each conT As UCPluginBase.Interfaces.IConversion In list
            iCount += conT.GetConvertFromList().Length
        Next

        'return final number
        Return iCount
    End Function

    ''' <summary>
    ''' Populates the specified form with a given conversion
    ''' </summary>
    ''' <param name="form"></param>
    ''' <param name="cell"></param>
    ''' <remarks></remarks>
    Public Sub RestoreMainScreen(ByRef form As Universal_Converter.frmMainScreen, ByVal cell As FormattedNumber)

        'Obtain actual conversion
        Dim conversion As ConversionRequest = cell.GetUnit()

        'Load the conversion into the form
        ApplyConversion(conversion.GetConverter())

        'Make this the most recent cell conversion
        DateSource.SetLastItem(cell)

        'Restore the selected items of the combo boxes
        With form

            ' ApplyConversion resets the screen and selects the first entries, so the saved
            ' selections and input are restored afterwards. The undo entry it pushes holds those
            ' defaults.
            .GetChoiceBox2().SelectedItem = DateSource.GetFormattedNumber().GetUnit().GetTarget()

            .GetChoiceBox1().SelectedItem = DateSource.GetFormattedNumber().GetUnit().GetTag()

            'Restore the input
            .GetButtonEditor1().Text = DateSource.GetFormattedNumber().GetUnit().GetSource().ToString

            'Convert
            RunConversion(form)

            'Set page index
            .GetMainTabs().SelectedTabPage = .GetMainTabs().TabPages(0)

            'Focus handle
            .GetOutputMemo().DeselectAll()


        End With
    End Sub

    ''' <summary>
    ''' Attempts to set the named conversion on the specified form
    ''' </summary>
    ''' <param name="form"></param>
    ''' <param name="conversionName"></param>
    ''' <remarks></remarks>
    Public Sub SelectConversion(ByRef form As Universal_Converter.frmMainScreen, ByVal conversionName As String)

        ' denied starts False and is set only when the name matches and internet conversions are
        ' disabled. An unknown name returns Nothing and nothing happens.
        Dim denied As Boolean
        Dim tempCon As UCPluginBase.Interfaces.IConversion = FindConversion(conversionName, denied)

        If denied Then

            DevExpress.XtraEditors.XtraMessageBox.Show("This conversion requires an internet connection; thus, it has been disabled by the user", "Universal Converter", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Else
            'Change conversion
            If tempCon IsNot Nothing Then
                ApplyConversion(tempCon)
            End If

            'Done
        End If
    End Sub

    ''' <summary>
    ''' Returns the specified conversion
    ''' </summary>
    ''' <param name="conversionName"></param>
    ''' <param name="denied"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindConversion(ByVal conversionName As String, ByRef denied As Boolean) As UCPluginBase.Interfaces.IConversion


        'Check internal
        For Each conversion As UCPluginBase.Interfaces.IConversion In GetConversions(False)
            ' Names are compared trimmed and lower-cased. Built-ins are searched first, so a
            ' plugin with the same name as a built-in is never returned.
            If conversion.Name.Trim.ToLower = conversionName.Trim.ToLower Then
                If DateSource.GetSettings().GetHideInternetConvs() AndAlso conversion.NeedsInternet Then
                    'Deny
                    denied = True
                    Return Nothing
                End If
                'Return the value
                Return conversion
            End If
        Next

        'Check external
        For Each conversion As DateSource.PluginEntry In DateSource.GetPlugins()
            'Load type and check name
            Dim custom As UCPluginBase.Interfaces.IConversion = DirectCast(PluginFactory.LoadConversion(conversion), UCPluginBase.Interfaces.IConversion)
            ' DateSource.GetPlugins() must already be set here. GetConversionNames is what creates it when
            ' it is Nothing.
            With custom

                If .Name.Trim.ToLower = conversionName.Trim.ToLower Then
                    'Check for internet
                    If DateSource.GetSettings().GetHideInternetConvs() AndAlso custom.NeedsInternet Then
                        'Deny
                        denied = True
                        Return Nothing
                    End If
                    'Found
                    Return custom
                End If
            End With
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Holds a reference to the form containing conversions
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSelectConversionForm() As Universal_Converter.frmSelectConversion
        ' Returns Nothing until SetSelectConversionForm is called.
        Return selectConversionForm
    End Function

    ''' <summary>
    ''' Sets the reference to the form holding conversions
    ''' </summary>
    ''' <param name="form"></param>
    ''' <remarks></remarks>
    Public Sub SetSelectConversionForm(ByVal form As Universal_Converter.frmSelectConversion)
        selectConversionForm = form
    End Sub

End Module
