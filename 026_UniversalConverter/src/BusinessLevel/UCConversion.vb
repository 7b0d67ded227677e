Imports UCPluginBase

Namespace BusinessLevel

    ''' <summary>
    ''' Binary serialization writes the whole instance, so every field, including the State graph
    ''' and the plugin object it references, must be serializable. Otherwise SaveToFile reaches its
    ''' SerializationException handler.
    ''' </summary>
    <Serializable()>
    Public NotInheritable Class UCConversion

        ''' <summary>
        ''' The saved conversion snapshot. After loading, its Conversion member is the plugin that
        ''' is asked about OverrideDefaultOpen and AfterOpen.
        ''' </summary>
        Private _State As State
        ''' <summary>
        ''' Number of decimal places from the count spinner. ApplyConversion writes it back to both
        ''' the spinner and DateSource.
        ''' </summary>
        Private _RoundingNumber As Int32
        Private _ThousandSeparators As Boolean
        Private _ScientificNotation As Boolean
        Private _ProgramVersion As Version

        ''' <summary>
        ''' Captures the display settings from the main screen at construction time, so later
        ''' changes to the controls are not reflected in this object. The second check box maps to
        ''' scientific notation and the third to thousand separators. ApplyConversion uses the same
        ''' mapping in reverse, so both places must change together.
        ''' </summary>
        Public Sub New(ByVal UCState As State, ByVal MainScreenObject As frmMainScreen)
            SetState(UCState)
            SetRoundingNumber(Convert.ToInt32(MainScreenObject.GetCountSpinner().Value))
            SetThousandSeparators(MainScreenObject.GetThirdCheckBox().Checked)
            SetScientificNotation(MainScreenObject.GetSecondCheckBox().Checked)
        End Sub

#Region " Properties "

        Public Function GetState() As State
            Return _State
        End Function
        Public Sub SetState(ByVal value As State)
            _State = value
        End Sub
        Public Function GetRoundingNumber() As Int32
            Return _RoundingNumber
        End Function
        Public Sub SetRoundingNumber(ByVal value As Int32)
            _RoundingNumber = value
        End Sub
        Public Function GetThousandSeparators() As Boolean
            Return _ThousandSeparators
        End Function
        Public Sub SetThousandSeparators(ByVal value As Boolean)
            _ThousandSeparators = value
        End Sub
        Public Function GetScientificNotation() As Boolean
            Return _ScientificNotation
        End Function
        Public Sub SetScientificNotation(ByVal value As Boolean)
            _ScientificNotation = value
        End Sub
        Public Function GetProgramVersion() As Version
            Return _ProgramVersion
        End Function
        Public Sub SetProgramVersion(ByVal value As Version)
            _ProgramVersion = value
        End Sub

#End Region

#Region " Save "

        ''' <summary>
        ''' Validates first, then resolves a target path and hands it to SaveToFile with True, which
        ''' tells SaveToFile that validation has already run. A dialog is shown only when nothing
        ''' has been saved yet or a save-as is requested; otherwise the path held in DateSource is
        ''' overwritten silently.
        ''' </summary>
        Public Sub SaveWithDialog(ByVal MainScreenObject As frmMainScreen, ByVal SaveAs As Boolean)

            'Validate the data before saving.
            If Not Validate(MainScreenObject) Then
                Exit Sub
            End If

            ' An empty name means no target has been chosen yet. Every path below either fills it
            ' or exits.
            Dim FileName As String = String.Empty

            'Get the file extension name.
            Dim SaveFileFilter As New AssociationList()
            ' The filter holds a single association, so FilterIndex 1 below always selects it.
            SaveFileFilter.AddItem(AssociationList.Association.UConverter)

            'Check if it is a save as, or if there is no saved file name, then we need to ask for a new name.
            If DateSource.GetFileName() = String.Empty OrElse SaveAs Then

                'Show the user the save dialog where it asks for the new location/new file name.
                Using SaveDialogBox As New System.Windows.Forms.SaveFileDialog
                    With SaveDialogBox
                        .AddExtension = True
                        .AutoUpgradeEnabled = True
                        ' ExtractValue supplies the extension that AddExtension appends when the
                        ' user types a name without one.
                        .DefaultExt = SaveFileFilter.ExtractValue(AssociationList.Association.UConverter, True)
                        .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                        .Filter = SaveFileFilter.ToString
                        .FilterIndex = 1
                        .SupportMultiDottedExtensions = False
                        .Title = My.Resources.SaveDialogBoxTitle
                    End With

                    'If the user selects save, then set the filename to the selected location, otherwise don't save.
                    If SaveDialogBox.ShowDialog = Windows.Forms.DialogResult.OK Then
                        FileName = SaveDialogBox.FileName
                    Else
                        ' Cancelling the dialog ends the save with no file written and no state
                        ' changed.
                        Exit Sub
                    End If
                End Using

            Else
                'Otherwise, just set the selected location to the saved location.
                FileName = DateSource.GetFileName()

            End If

            ''Lastly, save.
            SaveToFile(FileName, MainScreenObject, True)

        End Sub
        ''' <summary>
        ''' The SaveAs flag here only decides whether validation runs: True means the caller has
        ''' already validated. After a successful write, this method updates the file name, history
        ''' and title. It then shows a success message and stores a fresh snapshot of the current
        ''' controls as an undo entry.
        ''' </summary>
        Public Sub SaveToFile(ByVal FileName As String, ByVal MainScreenObject As frmMainScreen, ByVal SaveAs As Boolean)

            'Validate the data before saving.
            If Not SaveAs Then
                If Not Validate(MainScreenObject) Then
                    Exit Sub
                End If
            End If

            'Ask the plugin if the app should let the plugin do it's own saves before doing a save ourself.
            If DateSource.GetUCPlugin().OverrideDefaultSave Then
                ' BeforeSave runs before serialization, so whatever state the plugin leaves in
                ' CurrentState is what gets written to the file.
                Dim CurrentState As State = GetState()
                DateSource.GetUCPlugin().BeforeSave(CurrentState, MainScreenObject)
                SetState(CurrentState)
            End If

            'Serialize the UCConversion object.
            Try

                'Serialize the UCConversion object.
                AppUtilities.ClearFileAttributes(FileName)

                ' Serializes Me, so the file holds the state together with the rounding and
                ' notation settings.
                Dim SerializeObject As New BinaryFileStore(Of UCConversion)()
                SerializeObject.Save(FileName, Me)

            Catch ex1 As IO.IOException
                ' Each failure shows its own message and returns before any file name, history or
                ' undo bookkeeping happens. The general Exception handler has to stay last so the
                ' specific handlers above it can catch first.
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.MessageSaveFileError, My.Resources.ErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            Catch ex2 As Runtime.Serialization.SerializationException
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.MessageSaveFileError2, My.Resources.ErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            Catch ex3 As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.MessageSaveError1, My.Resources.ErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End Try

            'Set filename related variables.
            DateSource.SetFileName(FileName)
            ' These run only after a successful write. The bare name is derived from the full
            ' path, for example C:\Data\a.ucv gives a.ucv.
            DateSource.SetFileNameWithOutPath(IO.Path.GetFileName(FileName))
            DateSource.GetFileHistory().AddFile(FileName, String.Empty)
            ' History is persisted immediately, so the recent-files list survives even if the
            ' application exits without another save.
            DateSource.GetFileHistory().SaveFileHistory()

            'Set the title bar.
            AppUtilities.SetWindowTitle(FileName, MainScreenObject)

            'Eneable the menu items.
            MainScreenObject.GetNewMenuItem().Enabled = True

            'Show a message that the saving has been succesful
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.MessageSaveSuccessful, My.Resources.SaveDialogBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            'Store this state in the undo/redo controls. 
            DateSource.GetUndo().Store(New State( _
                  MainScreenObject.GetButtonEditor1().Text, _
                  MainScreenObject.GetChoiceBox2().SelectedItem, _
                  MainScreenObject.GetChoiceBox1().SelectedItem, _
                  DateSource.GetUCPlugin(), _
                  Nothing))

        End Sub

#End Region

#Region " Open "

        ''' <summary>
        ''' Offers to save unsaved changes, asks for a file, then loads it with PerformLoad set so
        ''' the conversion is recalculated. The filter setup mirrors SaveWithDialog so both dialogs
        ''' show the same extension.
        ''' </summary>
        Public Shared Sub OpenConversion(ByVal MainScreenObject As frmMainScreen)
            Dim FileNameSelected As String = String.Empty

            'Get the file extension name.
            Dim OpenFileFilter As New AssociationList()
            OpenFileFilter.AddItem(AssociationList.Association.UConverter)

            'Show the user the Open dialog where it asks location/file name to open.
            Using OpenDialogBox As New System.Windows.Forms.OpenFileDialog
                With OpenDialogBox
                    .AddExtension = True
                    .AutoUpgradeEnabled = True
                    ' The dialog refuses missing paths. LoadFromFile still checks existence
                    ' because it can also be called directly with a path.
                    .CheckFileExists = True
                    .CheckPathExists = True
                    .Multiselect = False
                    .DefaultExt = OpenFileFilter.ExtractValue(AssociationList.Association.UConverter, True)
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                    .Filter = OpenFileFilter.ToString
                    .FilterIndex = 1
                    .SupportMultiDottedExtensions = False
                    .Title = My.Resources.OpenDialogBoxTitle
                End With

                'Offer to save any unsaved changes before opening another file.
                If DateSource.GetUndo().HasChanges Then

                    ' The save prompt appears only when there are undo changes and the current
                    ' plugin permits saving. The plugin is null-checked first, which the
                    ' short-circuiting AndAlso makes safe.
                    If Not DateSource.GetUCPlugin() Is Nothing AndAlso DateSource.GetUCPlugin().AllowsSave Then

                        If DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.MessageAskSaveChanges, "Load", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' A new object is built from the current controls because the save
                            ' writes a snapshot of the screen, not a previously loaded instance.
                            Dim UCConversionObject As New UCConversion( _
                                    New State( _
                                        MainScreenObject.GetButtonEditor1().Text, _
                                        MainScreenObject.GetChoiceBox2().SelectedItem, _
                                        MainScreenObject.GetChoiceBox1().SelectedItem, _
                                        DateSource.GetUCPlugin(), _
                                    Nothing), MainScreenObject)

                            ' Passing False makes SaveWithDialog reuse the known file name if
                            ' there is one. Declining, failing validation or cancelling that save
                            ' does not stop the open dialog that follows.
                            UCConversionObject.SaveWithDialog(MainScreenObject, False)

                        End If

                    End If

                End If

                'When the user ok's the open screen then update FileNameSelected variable.
                'Else don't do anything (EXIT).
                If OpenDialogBox.ShowDialog = Windows.Forms.DialogResult.OK Then
                    FileNameSelected = OpenDialogBox.FileName
                Else
                    Exit Sub
                End If
            End Using

            ' The open dialog is disposed before loading begins.
            LoadFromFile(FileNameSelected, MainScreenObject, True)

        End Sub
        ''' <summary>
        ''' Reads a saved conversion, applies it to the screen, and records the path. If the file is
        ''' missing, deserialization fails or ApplyConversion rejects the state, the method exits
        ''' before the file name and history are touched. PerformLoad decides whether the conversion
        ''' is rerun afterwards.
        ''' </summary>
        Public Shared Sub LoadFromFile(ByVal path As String, ByVal MainScreenObject As frmMainScreen, ByVal PerformLoad As Boolean)

            Dim ObjectUCConversion As UCConversion = Nothing

            'Check if the file exists.
            Dim FileInfo As New IO.FileInfo(path)
            If Not FileInfo.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.MessageOpenFileMissing, My.Resources.OpenTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Read back the serialized object.
            Try
                AppUtilities.ClearFileAttributes(path)

                'Try to resolve any missing plugins.
                AddHandler System.AppDomain.CurrentDomain.AssemblyResolve, AddressOf ResolvePlugins

                ' ResolvePlugins is attached just before deserialization so that plugin types
                ' named in the file can bind to assemblies already loaded. The Finally block
                ' detaches it on both success and failure, so it never stays registered.
                Dim UCConversionContainerObject As New BinaryFileStore(Of UCConversion)()
                ObjectUCConversion = UCConversionContainerObject.Load(path)

            Catch ex As Exception
                ' Any failure, including an unresolved plugin assembly, lands here. By that point
                ' nothing on the screen or in DateSource has changed.
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.ConvertorOpenFailError, My.Resources.OpenTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Finally
                'When finished, stop resolving plugins.
                RemoveHandler System.AppDomain.CurrentDomain.AssemblyResolve, AddressOf ResolvePlugins
            End Try

            'Load The Undo Redo Hook.
            If Not ApplyConversion(ObjectUCConversion, MainScreenObject) Then
                ' On failure, the undo history has already been cleared inside ApplyConversion,
                ' but the previous file name and title remain.
                Exit Sub
            End If

            'Set the title bar.
            AppUtilities.SetWindowTitle(path, MainScreenObject)

            'Set filename related variables.
            DateSource.SetFileName(path)
            DateSource.SetFileNameWithOutPath(IO.Path.GetFileName(path))
            DateSource.GetFileHistory().AddFile(path, String.Empty)
            DateSource.GetFileHistory().SaveFileHistory()

            'Load the UI, and plugin state, unless the plugin says that it wants to do this manually.
            If ObjectUCConversion.GetState().Conversion.OverrideDefaultOpen = True Then
                ' Only a plugin that overrides default opening receives the loaded state here,
                ' after the host has applied it.
                ObjectUCConversion.GetState().Conversion.AfterOpen(ObjectUCConversion.GetState(), MainScreenObject)
            End If

            If PerformLoad Then
                ' Recalculates using the controls just populated by ApplyConversion.
                ConversionManager.RunConversion(MainScreenObject)
            End If

        End Sub
        ''' <summary>
        ''' Pushes the saved display settings into the controls and DateSource, then asks
        ''' TryOpenConversion to apply the state. Undo history is cleared in both outcomes. On
        ''' success, the loaded state becomes the only stored entry and the New menu item is
        ''' enabled. The settings are applied before the state, so they stay on screen even when
        ''' False is returned.
        ''' </summary>
        Public Shared Function ApplyConversion(ByVal ObjectUCConversion As UCConversion, ByVal MainScreenObject As frmMainScreen) As Boolean

            With MainScreenObject
                .GetSecondCheckBox().Checked = ObjectUCConversion.GetScientificNotation()
                .GetThirdCheckBox().Checked = ObjectUCConversion.GetThousandSeparators()
                .GetCountSpinner().Value = ObjectUCConversion.GetRoundingNumber()
                ' DateSource keeps its own copy of the rounding value alongside the spinner, so
                ' both are updated.
                DateSource.SetRoundingNumber(Convert.ToInt32(ObjectUCConversion.GetRoundingNumber()))

                'Store this state in the undo/redo controls. 
                If Not AppUtilities.TryOpenConversion(ObjectUCConversion.GetState(), MainScreenObject) Then
                    DateSource.GetUndo().Clear()
                    Return False
                Else
                    DateSource.GetUndo().Clear()
                    DateSource.GetUndo().Store(ObjectUCConversion.GetState())
                    .GetNewMenuItem().Enabled = True
                End If

                Return True
            End With

        End Function

#End Region

#Region " Before Save & Open Validation & Resolves "

        ''' <summary>
        ''' Save is refused when no plugin is selected. Otherwise the plugin decides whether the
        ''' host's generic check or its own PerformValidation is used; exactly one of the two runs.
        ''' </summary>
        Private Function Validate(ByVal MainScreenObject As frmMainScreen) As Boolean

            If DateSource.GetUCPlugin() Is Nothing Then
                MessageBoxes.ShowNoSelectionWarning()
                Return False
            End If

            If Not DateSource.GetUCPlugin().OverrideDefaultValidation Then
                If Not ValidationHelper.ValidateHostData(MainScreenObject, DateSource.GetUCPlugin()) Then
                    Return False
                End If
            Else
                If Not DateSource.GetUCPlugin().PerformValidation(MainScreenObject) Then
                    Return False
                End If
            End If

            Return True

        End Function
        ''' <summary>
        ''' Matches on the simple assembly name only, which is the text before the first comma. For
        ''' example, a request for "Lengths, Version=..., Culture=neutral" matches any loaded
        ''' assembly whose full name begins with "Lengths,", whatever its version. Returning Nothing
        ''' leaves the request unresolved, so deserialization then fails and is reported by
        ''' LoadFromFile.
        ''' </summary>
        Private Shared Function ResolvePlugins(ByVal sender As Object, ByVal args As ResolveEventArgs) As System.Reflection.Assembly

            Dim results As Reflection.Assembly = Nothing
            Dim PartialAssemblyName As String = args.Name.Split(New Char() {","c})(0)

            'Try to find the assembly with the same name.
            For Each LoadedAssembly As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                ' The first loaded assembly with a matching name wins. Version, culture and public
                ' key token are ignored.
                If PartialAssemblyName = LoadedAssembly.FullName.Split(New Char() {","c})(0) Then
                    results = LoadedAssembly
                    Exit For
                End If
            Next

            Return results

        End Function

#End Region

    End Class

End Namespace
