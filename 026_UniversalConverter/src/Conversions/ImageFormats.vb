' Converts an image file on disk into one of seven formats chosen by name, and gives the host this
' plugin's fixed settings. Initialize replaces ChoiceBox2's tooltip, disables ButtonEditor1 and
' hooks ChoiceBox2's button to OnPickButtonClick. That handler runs GetImageInFileFromFS and
' places the chosen path in ButtonEditor1. Convert takes a file path as its input, loads the
' image, asks for a destination through a save dialog filtered to the target format, and writes
' the image with the matching encoder. DeInitialize removes the handler, so Initialize and
' DeInitialize must be called in pairs to avoid a second subscription.
Imports UCPluginBase
Imports System.IO
Imports DevExpress.XtraEditors

Namespace Conversions
    ''' <summary>
    ''' The class holds no fields, and each call to Convert builds its own dialogs and image, so no
    ''' state carries from one conversion to the next.
    ''' </summary>
    <Serializable()>
    Public NotInheritable Class ImageFormats
        Implements Interfaces.IConversion

        Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' InputObject is the source file path and [Do] is the target format key, which must be one
        ''' of the strings from GetConvertToList. Every path sets WasHandled to True. The return is
        ''' the message to display, or an empty string when the user cancels or the input is
        ''' rejected with feedback.
        ''' </summary>
        Public Function Convert(ByVal e As Interfaces.IHost, ByVal InputObject As Object, ByVal By As Object, ByVal [Do] As Object, ByVal ex() As Object, ByRef WasHandled As Boolean) As String Implements Interfaces.IConversion.Convert
            Dim EntryString As String = String.Empty
            Dim ConversionMethod As String = String.Empty
            Dim ActualEntryString As String = String.Empty
            ' The casts run first so that a wrong argument type is reported through the host's
            ' invalid-entry error; any other exception goes to the general conversion error box.
            Try
                EntryString = CType(By, String)
                ConversionMethod = CType([Do], String)
                ActualEntryString = CType(InputObject, String)
            Catch ex1 As InvalidCastException
                e.ShowInvalidEntryError(Me)
                WasHandled = True
                Return e.InvalidEntryErrorMessage
            Catch ex2 As Exception
                MessageBoxes.ShowConversionError(Me, ex2)
                WasHandled = True
                Return "Miscellaneous Error"
            End Try
            ' An empty path is rejected before FileInfo is built, because the FileInfo constructor
            ' throws on an empty string.
            If ActualEntryString = String.Empty Then
                e.ShowFeedback("Please type/open a real image to convert.", "Entry Error", Interfaces.IHost.FeedbackType.AnErrorOccured)
                WasHandled = True
                Return ""
            End If
            ' Existence is checked here so that a missing file gets its own message and does not
            ' fall into the read error below.
            Dim Information As New FileInfo(ActualEntryString)
            If Not Information.Exists Then
                e.ShowFeedback("The file you typed/opened does not exist!", "Entry Error", Interfaces.IHost.FeedbackType.AnErrorOccured)
                WasHandled = True
                Return ""
            End If
            Dim PreviousImage As Drawing.Image = Nothing
            ' Image.FromFile keeps the file open until the image is disposed, which is why each
            ' later branch disposes PreviousImage. A file that cannot be read as an image ends in
            ' the read error returned here, when PreviousImage is still Nothing.
            Try
                PreviousImage = Drawing.Image.FromFile(ActualEntryString)
            Catch ex3 As Exception
                e.ShowFeedback("There was trouble reading the image.", "File Error", Interfaces.IHost.FeedbackType.AnErrorOccured)
                WasHandled = True
                Return "A problem occured and information could not be retreived from that image."
            End Try
            Dim SavePath As String = String.Empty
            Dim FilterHandling As New AssociationList
            ' The save dialog starts in My Pictures, prompts before overwriting, and gets its
            ' filter from the single association added in the switch below.
            Dim sfd As New SaveFileDialog
            sfd.AddExtension = True
            Randomize()
            sfd.FileName = "New Image " & CInt(Rnd()).ToString
            sfd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            sfd.OverwritePrompt = True
            sfd.Title = "Select the file you want to save"
            ' Each case registers one association and takes the dialog's default extension from
            ' the value ExtractValue returns for it. For example, "PNG" builds the filter from the
            ' PNG association alone.
            Select Case ConversionMethod
                Case "BMP"
                    FilterHandling.AddItem(AssociationList.Association.BMP)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.BMP, True)
                Case "EXIF"
                    FilterHandling.AddItem(AssociationList.Association.EXIF)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.EXIF, True)
                Case "GIF"
                    FilterHandling.AddItem(AssociationList.Association.GIF)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.GIF, True)
                Case "ICO"
                    FilterHandling.AddItem(AssociationList.Association.ICO)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.ICO, True)
                Case "JPEG"
                    FilterHandling.AddItem(AssociationList.Association.JPG)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.JPG, True)
                Case "PNG"
                    FilterHandling.AddItem(AssociationList.Association.PNG)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.PNG, True)
                Case "TIFF"
                    FilterHandling.AddItem(AssociationList.Association.TIFF)
                    sfd.DefaultExt = FilterHandling.ExtractValue(AssociationList.Association.TIFF, True)
            End Select
            ' The filter is set after the switch so that it reflects the one association added
            ' there.
            sfd.Filter = FilterHandling.ToString
            ' Only an OK result writes a file. A cancel disposes the image and returns an empty
            ' string without feedback.
            If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Uses the same keys as the filter switch. The format chosen here decides the
                    ' encoding, whatever extension the user typed.
                    Select Case ConversionMethod
                        Case "BMP"
                            PreviousImage.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                        Case "EXIF"
                            ' An EXIF file is JPEG data; there is no encoder for ImageFormat.Exif,
                            ' and Save would write PNG data in its place.
                            PreviousImage.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case "GIF"
                            PreviousImage.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                        Case "ICO"
                            ' ICO does not use Image.Save; the image and the target name go to
                            ' ImageFormatsCPL.ImageFormats.SaveAsIcon instead.
                            ImageFormatsCPL.ImageFormats.SaveAsIcon(PreviousImage, sfd.FileName)
                        Case "JPEG"
                            PreviousImage.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case "PNG"
                            PreviousImage.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Png)
                        Case "TIFF"
                            PreviousImage.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Tiff)
                    End Select
                    ' sfd.FileName includes the extension that the dialog adds when AddExtension
                    ' is on and the user typed none, so the reported path names the file as
                    ' written.
                    SavePath = sfd.FileName
                    e.ShowFeedback("The image was successfully converted!", "Conversion Completed", Interfaces.IHost.FeedbackType.ConversionPerformed)
                    WasHandled = True
                    Return "The image was successfully converted to a new location. The file now lies at: " & SavePath
                Catch ex4 As Exception
                    e.ShowFeedback("There was trouble reading the image.", "File Error", Interfaces.IHost.FeedbackType.AnErrorOccured)
                    WasHandled = True
                    Return "A problem occured and information could not be retreived from that image."
                Finally
                    PreviousImage.Dispose()
                End Try
            Else
                PreviousImage.Dispose()
                WasHandled = True
                Return String.Empty
            End If
        End Function

        ''' <summary>
        ''' Shows an open dialog in My Pictures and returns the chosen path, or an empty string on
        ''' cancel. A combined group of all seven formats is added to the filter before each format
        ''' is added on its own.
        ''' </summary>
        Private Function GetImageInFileFromFS() As String
            Dim ThisFSH As New AssociationList()
            Dim ThisFSF As New FormatGroup("All Valid Image Formats")
            ThisFSF.AddExtension(AssociationList.Association.BMP)
            ThisFSF.AddExtension(AssociationList.Association.EXIF)
            ThisFSF.AddExtension(AssociationList.Association.GIF)
            ThisFSF.AddExtension(AssociationList.Association.ICO)
            ThisFSF.AddExtension(AssociationList.Association.JPG)
            ThisFSF.AddExtension(AssociationList.Association.PNG)
            ThisFSF.AddExtension(AssociationList.Association.TIFF)
            ThisFSH.AddFromSource(ThisFSF)
            ThisFSH.AddItem(AssociationList.Association.BMP)
            ThisFSH.AddItem(AssociationList.Association.EXIF)
            ThisFSH.AddItem(AssociationList.Association.GIF)
            ThisFSH.AddItem(AssociationList.Association.ICO)
            ThisFSH.AddItem(AssociationList.Association.JPG)
            ThisFSH.AddItem(AssociationList.Association.PNG)
            ThisFSH.AddItem(AssociationList.Association.TIFF)
            Dim ThisOFD As New OpenFileDialog
            ThisOFD.AddExtension = True
            ' Because AddExtension is on, ".jpg" is appended to a name typed without an extension.
            ThisOFD.DefaultExt = ".jpg"
            ThisOFD.FileName = String.Empty
            ThisOFD.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            ThisOFD.Filter = ThisFSH.ToString
            ThisOFD.Title = "Select an image"
            If ThisOFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return ThisOFD.FileName
            Else
                Return String.Empty
            End If
        End Function

        Public ReadOnly Property Name As String Implements Interfaces.IConversion.Name
            Get
                Return "Change image format"
            End Get
        End Property

        ''' <summary>
        ''' ConvItems is filled from GetConvertFromList, which is empty for this plugin, so it holds
        ''' no entries; the date comes from DateSource.
        ''' </summary>
        Public Function GetConversionInfo() As ConvInfo Implements Interfaces.IConversion.GetConversionInfo
            Dim GCI As New ConvInfo
            Dim Info As String = "This allows a user to convert any of the commonly used image formats into other formats of the same type." & Environment.NewLine &
                "An image can be opened by browsing for it within My Pictures." & Environment.NewLine &
                "Once open, the user can pick which other image type to convert to."
            GCI.Common = True
            GCI.ConversionName = "Change image format"
            GCI.Information = Info
            GCI.ConvItems = GetConvertFromList.ToList
            GCI.DateAdded = DateSource.GetDate()
            Return GCI
        End Function

        ''' <summary>
        ''' Returns no source units, since the input is a file path and not a choice from a list.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements Interfaces.IConversion.GetConvertFromList
            Return New String() {}
        End Function

        ''' <summary>
        ''' These strings are the keys matched by both Select Case blocks in Convert, so a new
        ''' format must be added here and to each of those switches.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements Interfaces.IConversion.GetConvertToList
            Dim OutPut As New List(Of String)
            OutPut.Add("BMP")
            OutPut.Add("EXIF")
            OutPut.Add("GIF")
            OutPut.Add("ICO")
            OutPut.Add("JPEG")
            OutPut.Add("PNG")
            OutPut.Add("TIFF")
            Return OutPut.ToArray
        End Function

        ''' <summary>
        ''' Builds a tooltip from a title and an indented body and sets it on ChoiceBox2. Then it
        ''' disables ButtonEditor1, shows button 0 of ChoiceBox2 with the Close glyph, and
        ''' subscribes OnPickButtonClick to ChoiceBox2's ButtonClick.
        ''' </summary>
        Public Sub Initialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.Initialize
            Dim ToolTip As New DevExpress.Utils.SuperToolTip
            Dim TitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
            TitleItem.Text = "Select an image"
            Dim Items As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
            Items.LeftIndent = 6
            Items.Text = "Without the need for an internet connection, this plugin allows for an advanced form of how images can be handled." & System.Environment.NewLine &
                "By browing for files on the system to start off with, this plugin will then continue to convert the image to the appropriate type chosen." & System.Environment.NewLine &
                "Selecting types are as easy as performing this conversion and pressing the available button at the bottom of the tool to save to location."
            ToolTip.Items.Add(TitleItem)
            ToolTip.Items.Add(Items)
            My.Forms.frmMainScreen.ChoiceBox2.SuperTip = ToolTip
            My.Forms.frmMainScreen.ButtonEditor1.Enabled = False
            My.Forms.frmMainScreen.ChoiceBox2.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close
            AddHandler My.Forms.frmMainScreen.ChoiceBox2.ButtonClick, AddressOf OnPickButtonClick
        End Sub

        ''' <summary>
        ''' Runs the open dialog. When a file is chosen, its path goes into ButtonEditor1 and
        ''' ChoiceBox2's text is set. A cancel leaves both controls unchanged.
        ''' </summary>
        Public Sub OnPickButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
            Dim FromFile As String = GetImageInFileFromFS()
            If FromFile <> String.Empty Then
                My.Forms.frmMainScreen.ButtonEditor1.Text = FromFile
                My.Forms.frmMainScreen.ChoiceBox2.Text = "Bitmap Image (Automatic)"
            End If
        End Sub

        Public ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation As Boolean Implements Interfaces.IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(ByVal e As Interfaces.IHost) As Boolean Implements Interfaces.IConversion.PerformValidation

        End Function

        Public ReadOnly Property AllowsSave As Boolean Implements Interfaces.IConversion.AllowsSave
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen As Boolean Implements Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave As Boolean Implements Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef e As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal e As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet As Boolean Implements Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert As Boolean Implements Interfaces.IConversion.DisableInvert
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Removes only the ButtonClick subscription that Initialize added. Without this, a later
        ''' Initialize would add a second handler and the open dialog would show twice per click.
        ''' </summary>
        Public Sub DeInitialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.DeInitialize
            RemoveHandler My.Forms.frmMainScreen.ChoiceBox2.ButtonClick, AddressOf OnPickButtonClick
        End Sub

    End Class
End Namespace
