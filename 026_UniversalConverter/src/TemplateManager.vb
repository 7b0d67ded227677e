' Manages RTF templates stored as files in DEFAILT_TEMPLATE_FOLDER for a template editor form. It
' lists them in a combo box, loads them, saves them under a typed name, copies in an outside file
' and deletes them. RunTemplateCommand dispatches editor commands, and both save paths end in
' SaveToFile, which re-enables the editor buttons, refreshes the list and reloads the saved file
' through LoadTemplate. Templates are RTF markup whose placeholders and time, date, user, machine
' and counter macros are filled by plain string replacement. BuildReportText fills them with
' sample values for the preview, while ReadTemplateFile reads a file and fills them from the main
' screen's current data.
Imports DevExpress.XtraEditors
Imports System.Globalization
Imports System.IO

Partial Module TemplateManager

    ''' <summary>
    ''' Module-level state shared by the save paths: it is set by SetTemplateFileName and read back
    ''' straight away by GetTemplateFileName, so a save uses the name typed for that same save.
    ''' </summary>
    Private templateFileName As String = ".rtf"

    Private Function GetTemplateFileName() As String
        Return templateFileName
    End Function

    Private Sub SetTemplateFileName(ByVal inFileName As String)
        ' The extension is always appended, so "Informe" becomes "Informe.rtf" and an empty name
        ' gives just ".rtf"; callers pass the bare name without extension.
        templateFileName = inFileName + ".rtf"
    End Sub

    Public Sub RunTemplateCommand(ByVal formedit As frmTemplateEditor, ByVal CommonApplicationDataPath As frmAddTemplate, ByVal useType As TemplateCommand)

        ' SaveAs asks for a name and writes to the template folder, SaveAsUserTemplate resets the
        ' editor and opens the add popup, and SaveDefault copies the file chosen in the add form;
        ' any other command value does nothing.
        Select Case useType
            Case TemplateCommand.SaveAs
                SaveNewTemplate(formedit, DEFAILT_TEMPLATE_FOLDER)
            Case TemplateCommand.SaveAsUserTemplate
                SetControlOptionSave(formedit)
            Case TemplateCommand.SaveDefault
                AddTemplate(formedit, CommonApplicationDataPath)
        End Select


    End Sub
    Public Sub SaveNewTemplate(ByVal formEdit As frmTemplateEditor, ByVal templateFolder As String)
        Dim fileRTF As String

        ' The RTF is captured before the name dialog opens, so the saved content is the editor
        ' state at the moment the command ran.
        fileRTF = formEdit.rtxTemplateEdit.Rtf

        Dim nameDialog As New frmTemplateName

        ' Cancelling or closing the name dialog leaves the folder, the shared file name and the
        ' editor untouched.
        If Not nameDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return

        End If

        ' Surrounding spaces are trimmed from the typed name before ".rtf" is added.
        SetTemplateFileName(nameDialog.txtName.Text.Trim)

        'Directory archivo
        Dim oDirectory As New IO.DirectoryInfo(templateFolder)

        'Verifica la ruta de Templates
        If oDirectory.Exists = False Then
            ' A folder that cannot be created stops the save with a warning, so SaveToFile never
            ' runs against a missing folder.
            Try
                IO.Directory.CreateDirectory(templateFolder)
            Catch ex As Exception
                XtraMessageBox.Show("No se pudo crear la carpeta de plantillas", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try
        End If

        ' SaveToFile overwrites any existing template with the same name without asking, then
        ' refreshes the list and reloads the file.
        SaveToFile(formEdit, IO.Path.Combine(templateFolder, GetTemplateFileName), fileRTF, formEdit.rtxTemplateEdit.Text)

        'Refrezca el control de Edicion
        formEdit.rtxTemplateEdit.DeselectAll()
        ' Clearing Modified after the save marks the editor as matching what is on disk.
        formEdit.rtxTemplateEdit.Modified = False
    End Sub
    Public Sub RefreshTemplateList(ByVal cboTemplates As DevExpress.XtraEditors.ComboBoxEdit)
        ' The combo shows names from the top level of this folder only; subfolders are not
        ' searched.
        Dim di As New IO.DirectoryInfo(DEFAILT_TEMPLATE_FOLDER)
        Dim fiName As IO.FileInfo
        Dim aryFi As IO.FileInfo()

        ' When the folder is missing it is created and the method returns early, leaving the combo
        ' items as they were.
        If Not di.Exists Then
            IO.Directory.CreateDirectory(DEFAILT_TEMPLATE_FOLDER)
            Return
        End If

        'Lista los archivos
        aryFi = di.GetFiles("*.rtf", IO.SearchOption.TopDirectoryOnly)
        Dim alName As New ArrayList

        For Each fiName In aryFi
            ' Dropping the last four characters removes ".rtf", so "Informe.rtf" appears as
            ' "Informe"; the Contains check keeps each name once.
            If Not alName.Contains(fiName.Name.Substring(0, fiName.Name.Length - 4)) Then
                alName.Add(fiName.Name.Substring(0, fiName.Name.Length - 4))
            End If
        Next

        With cboTemplates
            .Properties.Items.Clear()
            ' Items are replaced wholesale, so any entry whose file no longer exists disappears
            ' here.
            .Properties.Items.AddRange(alName)
        End With

    End Sub

    Public Sub LoadTemplate(ByVal formedit As frmTemplateEditor, ByVal fileName As String)
        Dim templatePath As String


        ' The list is refreshed first so the combo matches the folder even when the load below
        ' fails.
        RefreshTemplateList(formedit.cboTemplates)

        'Combina la ruta junto con el archivo
        templatePath = IO.Path.Combine(DEFAILT_TEMPLATE_FOLDER, fileName)


        'Verifica que el Archivo Exista pues en algunos casos
        'el fichero fue eliminado
        If Not IO.File.Exists(templatePath) Then
            XtraMessageBox.Show(constTemplateNotFound, constTemplateNotFoundTitle, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Clearing the selection keeps the combo from pointing at a template that is not on
            ' disk.
            formedit.cboTemplates.SelectedIndex = -1
            Return
        End If
        Try
            formedit.rtxTemplateEdit.LoadFile(templatePath, RichTextBoxStreamType.RichText)
        Catch ioex As IOException
            ' An I/O failure only shows a message and returns; the file is kept, unlike the
            ' general failure below.
            XtraMessageBox.Show(constTemplateErrorReading, constErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        Catch ex As Exception
            'Advierte de un fallo al abrir el archivo muy 
            'probablemente se debe a que el programa se cerro abruptamente 
            'alguna vez y dejo el archivo en un estado inconsistente
            XtraMessageBox.Show(constTemplateReadError, constTemplateReadErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            'por lo tanto lo borramos dandole una nueva oportunidad de trabajo
            Try
                ' Only FileNotFoundException is handled around the delete; after it the selection
                ' is cleared as in the not-found case.
                IO.File.Delete(templatePath)
            Catch ex1 As FileNotFoundException
                XtraMessageBox.Show("No se pudo eliminar el archivo de la plantilla", constErrorCaption, MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End Try
            formedit.cboTemplates.SelectedIndex = -1
            Return
        End Try
        Try
            ' The loaded RTF is written out to the form's templateFile path, overwriting that
            ' file; only an IOException is caught here.
            Dim fileWriter As New IO.StreamWriter(formedit.templateFile)
            fileWriter.Write(formedit.rtxTemplateEdit.Rtf)
            fileWriter.Close()
            fileWriter = Nothing
        Catch ioex As IOException
            XtraMessageBox.Show("Error al guardar la plantilla", constErrorCaption, MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
        End Try

        'Refresca el Control de Edicion
        formedit.rtxTemplateEdit.DeselectAll()
        ' Reset after loading so the freshly loaded content is not treated as an unsaved edit.
        formedit.rtxTemplateEdit.Modified = False

        Try
            ' FileInfo.Name strips any folder part, so a full path and a bare name give the same
            ' combo entry.
            Dim newFileInfo As New IO.FileInfo(fileName)
            ' A file name shorter than four characters makes Substring throw, and the empty catch
            ' swallows it. The combo then keeps whatever selection it had.
            formedit.cboTemplates.SelectedItem = newFileInfo.Name.Substring(0, newFileInfo.Name.Length - 4)
        Catch excp As Exception
            'Selection failed... Never mind. We tried.
        End Try


    End Sub

    Public Sub SaveTemplate(ByVal formEdit As frmTemplateEditor, ByVal templateName As String)
        Dim fileRTF As String

        ' SaveTemplate differs from SaveNewTemplate in taking the name from the caller without a
        ' dialog and in creating the folder with no error handling.
        fileRTF = formEdit.rtxTemplateEdit.Rtf

        SetTemplateFileName(templateName)

        'Directory archivo
        Dim oDirectory As New IO.DirectoryInfo(DEFAILT_TEMPLATE_FOLDER)

        'Verifica la ruta de Templates
        If oDirectory.Exists = False Then
            IO.Directory.CreateDirectory(DEFAILT_TEMPLATE_FOLDER)
        End If

        'Salva el archivo
        SaveToFile(formEdit, IO.Path.Combine(DEFAILT_TEMPLATE_FOLDER, GetTemplateFileName), fileRTF, formEdit.rtxTemplateEdit.Text)
        'Refrezca el control de Edicion
        formEdit.rtxTemplateEdit.DeselectAll()
        formEdit.rtxTemplateEdit.Modified = False
    End Sub

    ''' <summary>
    ''' The name passed in must include its extension, because it is combined with the folder as is
    ''' to find the file.
    ''' </summary>
    Public Sub DeleteTemplate(ByVal formEdit As frmTemplateEditor, ByVal templatefileName As String)
        Dim templatePath As String

        'Combina la ruta con el archivo
        templatePath = IO.Path.Combine(DEFAILT_TEMPLATE_FOLDER, templatefileName)

        If Not IO.File.Exists(templatePath) Then
            ' A template already gone from disk is reported, the list is refreshed to drop it and
            ' the selection is cleared.
            XtraMessageBox.Show(constTemplateNotFound, constTemplateNotFoundTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            RefreshTemplateList(formEdit.cboTemplates)
            formEdit.cboTemplates.SelectedIndex = -1
            Return
        End If

        Try
            IO.File.Delete(templatePath)
            ' The selection is cleared right after the delete so the combo no longer refers to the
            ' removed file.
            formEdit.cboTemplates.SelectedIndex = -1
        Catch ex1 As IOException
            XtraMessageBox.Show("No se pudo eliminar la plantilla", constErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception
            XtraMessageBox.Show("No se pudo eliminar el archivo de la plantilla", constErrorCaption, MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try

        With formEdit
            ' Clearing Rtf and Text, then resetting bullet and indent on the selection, drops
            ' leftover paragraph formatting before Clear empties the control.
            .rtxTemplateEdit.Rtf = String.Empty
            .rtxTemplateEdit.Text = String.Empty
            .rtxTemplateEdit.SelectionBullet = False
            .rtxTemplateEdit.SelectionIndent = 0
            .cboTemplates.SelectedIndex = -1
            .rtxTemplateEdit.Clear()
        End With

        ' The refresh rebuilds the combo items from the folder after the delete.
        RefreshTemplateList(formEdit.cboTemplates)
        XtraMessageBox.Show(constTemplateDeleted, constTemplateNotFoundTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub


    Public Function BuildReportText(ByVal form As frmTemplateEditor) As String

        ' Works on a copy of the editor's RTF, so the editor content itself is never changed by
        ' the preview substitutions.
        Dim docConversion As String = form.rtxTemplateEdit.Rtf
        Dim placeholderName As String, placeholderManager As String, placeholderPhone As String
        Dim placeholderReportName As String, placeholderCountry As String

        placeholderName = String.Empty
        placeholderManager = String.Empty
        placeholderPhone = String.Empty
        placeholderReportName = String.Empty
        placeholderCountry = String.Empty

        ' The five ByRef strings receive one consistent sample set, so the preview shows realistic
        ' text in place of each placeholder.
        RandomPlaceholders(placeholderName, placeholderManager, placeholderPhone, placeholderReportName, placeholderCountry)

        'Serie de Reemplazos de Placeholder dentro de la Plantilla
        docConversion = Replace(docConversion, SalutationPlaceHolder, DEFAULT_SALUTATION)
        ' The same placeholders are filled from live data in ReadTemplateFile: here name, manager,
        ' phone, report name and country; there the selected item, target, tag, source and memo
        ' text.
        docConversion = Replace(docConversion, MacroManagementPlaceHolder, placeholderName)
        docConversion = Replace(docConversion, MacroEquipoPlaceHolder, placeholderManager)
        docConversion = Replace(docConversion, MacroAreaPlaceHolder, placeholderPhone)
        docConversion = Replace(docConversion, MacroFolderPlaceHolder, placeholderReportName)
        docConversion = Replace(docConversion, MacroCampoFolderPlaceHolder, placeholderCountry)

        ' The shared macro helpers run after the fixed placeholders, in the same order as in
        ' ReadTemplateFile, so preview and real output resolve macros alike.
        ReplaceTimeOnTemplate(docConversion)
        ReplaceDateOnTemplate(docConversion)
        ReplaceUserOnTemplate(docConversion)
        ReplaceLocalSpecialMacros(docConversion)
        ReplacesReportHeader(docConversion)
        Return docConversion
    End Function


    ''' <summary>
    ''' Shows the substituted template in a modal viewer without saving anything.
    ''' </summary>
    Public Sub PreviewTemplate(ByVal form As frmTemplateEditor)
        Dim previewFormat As frmReportViewer = New frmReportViewer()
        Dim formatText As String

        formatText = BuildReportText(form)

        With previewFormat
            .StartPosition = FormStartPosition.WindowsDefaultLocation
            .LoadRtf(formatText)
            ' Open, save, about and help are disabled so the preview window is view-only.
            .ToolStripButtonOpen.Enabled = False
            .ToolStripButtonSave.Enabled = False
            .ToolStripButtonAbout.Enabled = False
            .ToolStripButtonHelp.Enabled = False
            .TxtReportText.ReadOnly = True
            ' The background is set to white after ReadOnly so the preview looks like a normal
            ' document.
            .TxtReportText.BackColor = Color.White
            .ShowDialog()
        End With
    End Sub


    Public Function GetCurrentWeekOfYear() As Integer

        Dim s As DateTime = DateTime.Now
        ' The week rule and first day of week come from the es-ES culture instead of the machine's
        ' current culture, so the number does not change with regional settings.
        Dim l As CultureInfo = CultureInfo.CreateSpecificCulture("es-ES")
        Dim nl As Calendar = l.Calendar
        Dim Nweek As Integer = nl.GetWeekOfYear(s, l.DateTimeFormat.CalendarWeekRule, l.DateTimeFormat.FirstDayOfWeek)

        Return Nweek

    End Function

    Public Function ReadTemplateFile(ByVal frmComposer As frmMainScreen, ByVal templatePrefix As String, ByVal templatePrefix2 As String) As String
        Dim outputcontent As String = String.Empty
        Dim outputfilePath As String = String.Empty
        Dim Nsip As String = String.Empty
        Dim sourceText, targetText, tagText As String


        ' Each line evaluates the DateSource chain again and converts the result with CStr.
        sourceText = CStr(DateSource.GetFormattedNumber().GetUnit().GetSource())
        targetText = CStr(DateSource.GetFormattedNumber().GetUnit().GetTarget())
        tagText = CStr(DateSource.GetFormattedNumber().GetUnit().GetTag())

        ' A blank second prefix, or one equal to SISTEMA_AYUDA after Trim and ToLower, selects
        ' ARCHIVO_INICIAL in the parent of the user application data folder; only the input is
        ' lowercased, so SISTEMA_AYUDA must itself be lowercase to match.
        If String.IsNullOrWhiteSpace(templatePrefix2) OrElse templatePrefix2.Trim.ToLower = SISTEMA_AYUDA Then
            outputfilePath = IO.Path.Combine(IO.Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData).FullName, ARCHIVO_INICIAL)
        Else
            ' Otherwise the prefix names a template in the template folder, with ".rtf" appended.
            outputfilePath = IO.Path.Combine(DEFAILT_TEMPLATE_FOLDER, templatePrefix2.Trim + ".rtf")
        End If

        Select Case frmComposer.GetOutputMemo().Text.Trim
            ' An empty memo or one equal to CType_Urgent or CType_Major returns an empty string
            ' before any file access and without a message.
            Case CType_Urgent, CType_Major, String.Empty
                Return String.Empty
        End Select
        'Cargar el Archivo
        Try
            If IO.File.Exists(outputfilePath) Then

                ' The Using blocks close the reader and the stream even when ReadToEnd throws.
                Using fs = New FileStream(outputfilePath, FileMode.Open, FileAccess.ReadWrite)

                    Using fio = New StreamReader(fs)
                        'Leer todo el archivo 
                        outputcontent = fio.ReadToEnd()
                    End Using

                End Using

            Else
                ' A missing file yields a message and the still-empty content.
                XtraMessageBox.Show("No existe el archivo que esta intentando editar. Asegurese que exista", constErrorCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)

                Return outputcontent

            End If
        Catch ioEx As IOException
            XtraMessageBox.Show("Hubo un error de E/S al intentar leer el archivo que esta intentando editar", constErrorCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return outputcontent
        Catch ex As Exception
            ' The general handler shows the full exception text first and then the friendly
            ' message, so the user sees two dialogs.
            MessageBox.Show(ex.ToString)
            XtraMessageBox.Show("Hubo un error al intentar leer el archivo que esta intentando editar", constErrorCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return outputcontent
        End Try

        Try
            ' Ampersands are escaped before "<" so the "&" inside a freshly made "&lt;" is not
            ' escaped again: "a<b&c" becomes "a&lt;b&amp;c". Only this value and sourceText escape
            ' "<". The other inserted values escape only "&", and templatePrefix goes in as is.
            ' This line reads the default frmMainScreen instance, not frmComposer.
            Nsip = My.Forms.frmMainScreen.GetOutputMemo().Text.Trim.Replace("&", "&amp;").Replace("<", "&lt;")
            sourceText = sourceText.Replace("&", "&amp;").Replace("<", "&lt;")

            ' Start 1 and count -1 make each Replace change every occurrence, and Binary makes the
            ' match case-sensitive.
            outputcontent = Replace(outputcontent, SalutationPlaceHolder, templatePrefix, 1, -1, CompareMethod.Binary)
            outputcontent = Replace(outputcontent, MacroManagementPlaceHolder, DateSource.GetSelectedItem().Name.Replace("&", "&amp;"), 1, -1, CompareMethod.Binary)
            outputcontent = Replace(outputcontent, MacroEquipoPlaceHolder, targetText.Replace("&", "&amp;"), 1, -1, CompareMethod.Binary)
            outputcontent = Replace(outputcontent, MacroAreaPlaceHolder, tagText.Replace("&", "&amp;"), 1, -1, CompareMethod.Binary)
            outputcontent = Replace(outputcontent, MacroFolderPlaceHolder, sourceText, 1, -1, CompareMethod.Binary)
            outputcontent = Replace(outputcontent, MacroCampoFolderPlaceHolder, Nsip, 1, -1, CompareMethod.Binary)
        Catch ex As Exception
            ' A failure during replacement returns the content as far as it got, with later
            ' placeholders still in place and no macros resolved.
            XtraMessageBox.Show("No se puede cargar la Ayuda", constErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return outputcontent
        End Try

        ReplaceTimeOnTemplate(outputcontent) 'Reemplaza las Macros De Hora
        ReplaceDateOnTemplate(outputcontent) 'Reemplaza las Macros De Fecha
        ReplaceUserOnTemplate(outputcontent) 'Reemplaza las macros de Version
        ReplaceLocalSpecialMacros(outputcontent) 'Reemplaza las macros de Equipo y Usuario
        ReplacesReportHeader(outputcontent)


        Return outputcontent

    End Function


    ''' <summary>
    ''' The destination keeps the source file's name, so copying a file whose name is already
    ''' present replaces that template.
    ''' </summary>
    Private Sub AddTemplate(ByVal frmEdit As frmTemplateEditor, ByVal formAdd As frmAddTemplate)
        Dim templateFileSeleccted As String
        Dim fiName As IO.FileInfo
        Dim dirtTemp As String
        Dim destName As String


        templateFileSeleccted = formAdd.txtTemplateFile.Text

        If String.IsNullOrWhiteSpace(templateFileSeleccted) Then
            XtraMessageBox.Show("Debe seleccionar un Archivo de Template", constErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        fiName = New IO.FileInfo(templateFileSeleccted)

        ' A path that does not exist returns silently, unlike the empty case above.
        If Not fiName.Exists Then Return

        dirtTemp = DEFAILT_TEMPLATE_FOLDER
        destName = IO.Path.Combine(dirtTemp, fiName.Name)

        If IO.File.Exists(destName) Then
            If XtraMessageBox.Show("Archivo ya existe. ¿Desea sobreescribir el archivo", constTemplateNotFoundTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                Return


            End If
            ' The existing file is deleted first because File.Copy without the overwrite flag
            ' throws when the target exists.
            IO.File.Delete(destName)
        End If

        Try
            IO.File.Copy(templateFileSeleccted, IO.Path.Combine(dirtTemp, fiName.Name))
        Catch ex As Exception
            ' A failed copy returns before the list refresh, so the combo is unchanged.
            XtraMessageBox.Show("Error al intentar copiar el archivo", "Error al Copiar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try

        XtraMessageBox.Show("Archivo Agregado con Exito", constTemplateNotFoundTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        RefreshTemplateList(frmEdit.cboTemplates)
        Try
            ' The four-character trim assumes a ".rtf" style extension; a shorter name makes
            ' Substring throw, and the empty catch then skips LoadTemplate too.
            frmEdit.cboTemplates.SelectedItem = fiName.Name.Substring(0, fiName.Name.Length - 4)
            ' LoadTemplate refreshes the list again and selects the entry itself once the file has
            ' loaded.
            LoadTemplate(frmEdit, fiName.Name)
        Catch excp As Exception
            'Selection failed... Never mind. We tried.
        End Try


    End Sub


    ''' <summary>
    ''' Puts the editor in add-template mode: every file and template button is disabled, and in
    ''' this module only SaveToFile turns them back on, after a successful write.
    ''' </summary>
    Private Sub SetControlOptionSave(ByVal frmEdit As frmTemplateEditor)

        With frmEdit

            ' Disable the buttons that are used to select the named template. 
            .btnAddNewTemplate.Enabled = False
            .btnDeleteSelectedTemplate.Enabled = False
            .btnOpenSelectedTemplate.Enabled = False

            ' Disable the buttons that operate on the template file. 
            .btnSaveAs.Enabled = False
            .btnSaveTemplate.Enabled = False
            .btnPreviewTemplate.Enabled = False

            .cboTemplates.SelectedIndex = -1

            ' Clear the template edit control and clear any formatting.
            .rtxTemplateEdit.Clear()
            .rtxTemplateEdit.SelectionBullet = False
            .rtxTemplateEdit.SelectionIndent = 0
            ' Modified is cleared after emptying the control so the blank editor does not count as
            ' an unsaved change.
            .rtxTemplateEdit.Modified = False
            .rtxTemplateEdit.DeselectAll()

            ' The template popup is hidden before the add popup is shown, so only one of them is
            ' open.
            .HideTemplatePopup()
            .ShowAddTemplatePopup()

        End With
    End Sub

    Private Sub SaveToFile(ByVal formEdit As frmTemplateEditor, ByVal newFileName As String, ByVal fileRTF As String, ByVal templateText As String)

        'Salva el archivo
        Try
            ' StreamWriter with only a path overwrites any existing file and writes UTF-8.
            Dim fileWriter As New IO.StreamWriter(newFileName)

            fileWriter.Write(fileRTF)
            fileWriter.Close()
            fileWriter = Nothing
        Catch ex As Exception
            ' On a write failure the method returns before the popup closes or the buttons are
            ' re-enabled, so the editor stays in the state its caller left it.
            XtraMessageBox.Show(constTemplateSaveError, "Error al Copiar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try

        'Desaparece los controles del Template 
        With formEdit
            .HideTemplatePopup()
            .btnAddNewTemplate.Enabled = True
            .btnDeleteSelectedTemplate.Enabled = True
            .btnOpenSelectedTemplate.Enabled = True
            .btnSaveAs.Enabled = True
            .btnSaveTemplate.Enabled = True
            .btnPreviewTemplate.Enabled = True
        End With
        XtraMessageBox.Show(constTemplateSaved, constTemplateNotFoundTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        ' The list is refreshed before selecting so the new file's name is already among the combo
        ' items.
        RefreshTemplateList(formEdit.cboTemplates)
        Try
            Dim newFileInfo As New IO.FileInfo(newFileName)
            formEdit.cboTemplates.SelectedItem = newFileInfo.Name.Substring(0, newFileInfo.Name.Length - 4)
            ' The full path is passed on; LoadTemplate's Path.Combine keeps it unchanged because
            ' it is rooted.
            LoadTemplate(formEdit, newFileName)
        Catch ex As Exception

        End Try

    End Sub


    Private Sub RandomPlaceholders(ByRef Name As String, ByRef manager As String, ByRef phone As String, _
                                ByRef reportName As String, ByRef country As String)
        Randomize()
        Dim ctlRnd As New Random
        Dim rndNum As Integer

        ' The number picks which fixed sample set fills all five outputs together.
        rndNum = ctlRnd.Next(1, 5)

        Select Case rndNum
            Case 1
                ' Each case sets all five outputs at once, so the name, manager, phone, report and
                ' country always come from the same set.
                Name = "Andrés Molina" : manager = "Rosa Delgado" : phone = "555-0101" : reportName = "Año 2011 Mes: Deceimbre" : country = "Mexico"
            Case 2
                Name = "Martín Salas" : manager = "Pedro Campos" : phone = "555-0102" : reportName = "Año 2011 Mes: Enero" : country = "Salvador"
            Case 3
                Name = "Lucía Paredes" : manager = "Tomás Rivera" : phone = "555-0103" : reportName = "Año 2011 Mes: Febrero" : country = "Ecuador"
            Case 4
                Name = "Elena Fuentes" : manager = "Diego Navarro" : phone = "555-0104" : reportName = "Año 2011 Mes: Marzo" : country = "Belice"
            Case 5
                Name = "Sofía Castro" : manager = "Raúl Herrera" : phone = "555-0105" : reportName = "Año 2011 Mes: Abril" : country = "Honduras"
        End Select

    End Sub

    ''' <summary>
    ''' Each block runs only when its placeholder occurs, and each reads the clock through Now
    ''' again, so placeholders filled in one call can straddle a minute change.
    ''' </summary>
    Private Sub ReplaceTimeOnTemplate(ByRef docConversion As String)
        'Reemplaza el Total de Minutos en Formato "####" por el Valor
        If docConversion.Contains(HolderCurrenTimeMin1) Then      'Busca al PlaceHolder

            Dim TotalMinutes As String = AppUtilities.FormatTwoDigits(Now.Hour) & AppUtilities.FormatTwoDigits(Now.Minute) 'Encuentra el Total de Minutos del dia
            ' The "Hmm" round trip drops the hour's leading zero and TrimStart drops any further
            ' leading zeros: 09:30 gives "930" and 00:07 gives "7".
            Dim timeMin As String = DateTime.ParseExact(TotalMinutes, "Hmm", Nothing).ToString("Hmm") 'Pasa el Valor a Minutos (PlaceHolders despues minutos)
            timeMin = timeMin.TrimStart("0"c) 'Reajusta las horas sin Cero inicial

            docConversion = Replace(docConversion, HolderCurrenTimeMin1, timeMin) 'Reemplaza en PlaceHolder por el valor obtenido

        End If

        If docConversion.Contains(HolderCurrenTimeMin2) Then  'Busca al PlaceHolder

            Dim TotalMinutes As String = AppUtilities.FormatTwoDigits(Now.Hour) & ":" & AppUtilities.FormatTwoDigits(Now.Minute) 'Encuentra el Total de Minutos del dia
            ' This form keeps both parts as FormatTwoDigits returns them, joined by a colon.
            docConversion = Replace(docConversion, HolderCurrenTimeMin2, TotalMinutes)

        End If


        'Reemplaza el Total de Hora en Formato "##" por el Valor
        If docConversion.Contains(HolderCurrentTimeHour1) Then      'Busca al PlaceHolder

            Dim TotalHour As String = Now.Hour.ToString 'Toma el Total de Horas
            ' "%H" gives the hour without padding, so hour 9 gives "9"; at hour 0 TrimStart leaves
            ' an empty string.
            Dim timeHour As String = DateTime.ParseExact(TotalHour, "%H", Nothing).ToString("%H") 'Pasa el Valor a Horas (PlaceHolders despues horas)
            timeHour = timeHour.TrimStart("0"c) 'Reajusta las horas sin Cero inicial

            docConversion = Replace(docConversion, HolderCurrentTimeHour1, timeHour) 'Reemplaza el PlaceHolder por el valor obtenido

        End If

        If docConversion.Contains(HolderCurrentTimeHour2) Then  'Busca al PlaceHolder

            Dim TotalHour As String = AppUtilities.FormatTwoDigits(Now.Hour) 'Toma el Total de Horas
            docConversion = Replace(docConversion, HolderCurrentTimeHour2, TotalHour) 'Reemplaza el PlaceHolder por el valor obtenido

        End If

        'Reemplaza los Minutos Actuales sin Cero Inicial por el Valor
        If docConversion.Contains(HolderCurrentTimeMin) Then        'Busca al PlaceHolder

            ' Minute and second are written with no padding, so minute 5 gives "5".
            Dim t As String = Now.Minute.ToString 'Toma de Minutos
            docConversion = Replace(docConversion, HolderCurrentTimeMin, t) 'Reemplaza el PlaceHolder por el valor obtenido

        End If

        'Reemplazo Los Segundos Actuales sin Cero Inicial
        If docConversion.Contains(HolderCurrentTimeSe) Then
            Dim h As String = Now.Second.ToString
            docConversion = Replace(docConversion, HolderCurrentTimeSe, h)
        End If


    End Sub


    Private Sub ReplaceDateOnTemplate(ByRef docConversion As String)

        'Reemplaza las fehcas en Formato "DD/MM/AAAA" por el Valor
        If docConversion.Contains(HolderCurrentDate1) Then                  'Busca al PlaceHolder

            Dim d, m, y As String
            'Setea los valores de dias, meses y años
            d = Now.Day.ToString
            m = Now.Month.ToString
            y = Now.Year.ToString

            'Verifica el Valor de dias y meses correccion a formato
            If Now.Day < 10 Then
                ' Day and month are padded by hand: day 5 of month 3 gives "05/03/" followed by
                ' the four-digit year.
                d = "0" & Now.Day.ToString 'Anade Cero Inicial
            End If
            If Now.Month < 10 Then
                m = "0" & Now.Month.ToString 'Anade Cero Inicial
            End If

            docConversion = Replace(docConversion, HolderCurrentDate1, d & "/" & m & "/" & y)

        End If

        If docConversion.Contains(HolderCurrentDate2) Then
            Dim fL1, fL2, fL3 As String
            fL1 = Now.Day.ToString
            ' MonthName gives the full month name in the current culture, so the text depends on
            ' the regional settings while the "de" joiners are fixed.
            fL2 = MonthName(Now.Month)
            fL3 = Now.Year.ToString
            docConversion = Replace(docConversion, HolderCurrentDate2, fL1 & " de " & fL2 & " de " & fL3)
        End If

        If docConversion.Contains(HolderCurrentWeekDay) Then
            ' This placeholder receives the day of the month as a number from 1 to 31.
            Dim dayweek As String = Now.Day.ToString
            docConversion = Replace(docConversion, HolderCurrentWeekDay, dayweek)
        End If

        'Reemplaza el Mes Actual en Modo Numerico por el Valor
        If docConversion.Contains(HolderCurrentYearMon) Then
            ' The month number is written without padding, 1 to 12.
            Dim num As String = Now.Month.ToString
            docConversion = Replace(docConversion, HolderCurrentYearMon, num)
        End If


        'Reemplaza el Mes Actual (Nombre) por su Valor
        If docConversion.Contains(HolderCurrentYearName) Then
            Dim name As String = MonthName(Now.Month)
            docConversion = Replace(docConversion, HolderCurrentYearName, name)
        End If

        'Reemplaza el Año Actual por su Valor
        If docConversion.Contains(HolderCurrentYear) Then
            Dim y As String = Now.Year.ToString
            docConversion = Replace(docConversion, HolderCurrentYear, y)
        End If


        'Macros de Dia del Año y Semana
        If docConversion.Contains(HolderCurrentDayOfYear) Then 'Reemplaza consultando a .NET
            ' Day of the year runs from 1 to 366.
            Dim dayOfYear = Today.DayOfYear.ToString
            docConversion = Replace(docConversion, HolderCurrentDayOfYear, dayOfYear)
        End If


        If docConversion.Contains(HolderCurrentWeekNumber) Then
            ' The week number uses the es-ES rules from GetCurrentWeekOfYear.
            Dim wN = GetCurrentWeekOfYear().ToString
            docConversion = Replace(docConversion, HolderCurrentWeekNumber, wN)
        End If




    End Sub

    Private Sub ReplaceUserOnTemplate(ByRef docConversion As String)

        'Reemplaza la Version de la Aplicacion por su Valor
        If docConversion.Contains(MacroMyDocuments) Then
            ' Both macros are filled from AppUtilities.GetVersionString; the second adds the
            ' "Versión " prefix.
            docConversion = Replace(docConversion, MacroMyDocuments, AppUtilities.GetVersionString())
        End If

        'Reemplaza la Version con su Prefijo por su Valor
        If docConversion.Contains(MacroDesktopFolder) Then
            docConversion = Replace(docConversion, MacroDesktopFolder, "Versión " & AppUtilities.GetVersionString())
        End If

    End Sub

    Private Sub ReplaceLocalSpecialMacros(ByRef docConversion As String)

        If docConversion.Contains(MacroLocalPC) Then
            ' Gives the local computer name and the current Windows user name.
            docConversion = Replace(docConversion, MacroLocalPC, My.Computer.Name)
        End If

        If docConversion.Contains(HolderUser) Then
            docConversion = Replace(docConversion, HolderUser, System.Environment.UserName)
        End If

    End Sub

    Private Sub ReplacesReportHeader(ByRef docConversion As String)

        If docConversion.Contains(SUFFIXWARemedy) Then
            ' Reads the spinner on the default frmMainScreen instance, not on a form passed in,
            ' and writes its Decimal value with the current culture's formatting.
            Dim ReportF As Decimal = My.Forms.frmMainScreen.GetCountSpinner().Value
            docConversion = Replace(docConversion, SUFFIXWARemedy, ReportF.ToString)
        End If

    End Sub

End Module
