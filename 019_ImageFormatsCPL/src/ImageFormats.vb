' Converts one image file into another format through a pair of file dialogs. FormatConversion
' builds the window and fills its target list from ShowInformation. The seven labels there are the
' exact strings Convert switches on, so the two must change together. OpenImage supplies the
' source path and returns an empty string on cancel, which Convert rejects as missing input.
' Convert decodes the source into memory, asks for a destination, then writes the image with a
' GDI+ encoder, or through SaveAsIcon for icons, and reports each outcome both in a message box
' and as its returned text.
Imports System.Windows.Forms
Imports ConversionLibrary
Imports CPLStrucs

''' <summary>
''' Every member is Shared, and the class holds no state of its own.
''' </summary>
Public Class ImageFormats
    Inherits ConversionLib

    ''' <summary>
    ''' Builds the converter window: the source is an image file chosen with the from box's
    ''' ellipsis button, the target one of the formats that Convert writes.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow
        Dim window As New UCWindow(True)
        window.type = "Image Formats"
        window.tslConversion.Text = window.type
        window.tssMain.Text = window.type
        ' Items keep the order of the options array, so index 0 preselects BMP.
        window.cmbTo.Items.AddRange(ShowInformation().convOptions)
        window.cmbTo.SelectedIndex = 0
        window.fromBoxButtonStyle = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
        Return window
    End Function

    ''' <summary>
    ''' Describes the conversion for the host: its name, help text and target labels. The combo box
    ''' and Convert's two Select Case blocks depend on these labels matching character for
    ''' character.
    ''' </summary>
    Public Shared Function ShowInformation() As ConvInfo
        Dim returnInfo As New ConvInfo
        Dim convInfo As String
        Dim conversionOptions() As String = {"BMP (.bmp)", "EXIF (.exif)", "GIF (.gif)", "ICO (.ico)", "JPG (.jpg)", "PNG (.png)", "TIFF (.tiff)"}
        convInfo = "There are many occasions where we need to convert images to different formats - especially when dealing across programs and/or computer platforms. This conversion does the job of converting any image of the available formats (see right) into any other supported format. The converted image will be saved into a location of your preference." + vbNewLine + vbNewLine + "There are 7 different image formats that are all listed on the right panel." + vbNewLine + "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."
        returnInfo.convInformation = convInfo
        returnInfo.conversionName = "Image Formats"
        returnInfo.convOptions = conversionOptions
        returnInfo.dateAdded = "October 2009"
        returnInfo.common = False
        Return returnInfo
    End Function

    ''' <summary>
    ''' Returns its argument unchanged.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Return text
    End Function

#Region "Main Functions"
    ''' <summary>
    ''' firstConv is a source file path and secondConv one of the labels from ShowInformation. The
    ''' result is a status string for display, and every early return has already shown a message
    ''' box.
    ''' </summary>
    Public Shared Function Convert(ByVal firstConv As String, ByVal secondConv As String) As String
        Dim convResult As String = ""
        Dim imageFile As IO.FileInfo
        Dim filterBuilder As FB.FilterBuilder
        Dim image As System.Drawing.Image
        Dim imageFileLoc As String
        Dim saveFile As System.Windows.Forms.SaveFileDialog
        Dim msg As String

        ' In VB a Nothing string also compares equal to an empty string, so both take this branch,
        ' including the empty path OpenImage returns on cancel.
        If firstConv = "" Then
            msg = "No input file specified. Please choose one from the 'from' selection box."
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Error converting", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return "No input file"
        Else
            imageFile = New IO.FileInfo(firstConv)
            If Not imageFile.Exists Then
                msg = "Input file doesn't exist!"
                DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Error converting", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return "Error, please choose a different input file"
            End If
        End If

        image = Nothing
        Try
            ' Decoding from a copy held in memory leaves the source file unlocked, so the user may
            ' even overwrite it in the save dialog. The stream is left open because GDI+ may read
            ' from it for as long as the image lives. Any read or decode failure, such as a file
            ' that is not an image, lands in the Catch.
            image = Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(firstConv)))
        Catch ex As Exception
            msg = "Error occurred while converting image."
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Error converting", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return "Error converting"
        End Try

        imageFileLoc = ""
        filterBuilder = New FB.FilterBuilder()
        saveFile = New SaveFileDialog With {.AddExtension = True}
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, and CInt rounds it, so the
        ' suggested name is NewImage0 or NewImage1.
        saveFile.FileName = "NewImage" + CInt(Rnd()).ToString()
        saveFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        saveFile.OverwritePrompt = True
        saveFile.Title = "Save Picture"
        ' EXIF and ICO have no predefined filter, so they are added by description and extension,
        ' with the default extension set by hand.
        Select Case secondConv
            Case "BMP (.bmp)"
                filterBuilder.Add(FB.FilterBuilder.Filters.Bitmap)
                saveFile.DefaultExt = filterBuilder.GetFileExtension(FB.FilterBuilder.Filters.Bitmap, True)
            Case "EXIF (.exif)"
                filterBuilder.Add("Exchangeable Image Files", "exif")
                saveFile.DefaultExt = ".exif"
            Case "GIF (.gif)"
                filterBuilder.Add(FB.FilterBuilder.Filters.GIF)
                saveFile.DefaultExt = filterBuilder.GetFileExtension(FB.FilterBuilder.Filters.GIF, True)
            Case "ICO (.ico)"
                filterBuilder.Add("Windows Icon", "ico")
                saveFile.DefaultExt = ".ico"
            Case "JPG (.jpg)"
                filterBuilder.Add(FB.FilterBuilder.Filters.JPEG)
                saveFile.DefaultExt = filterBuilder.GetFileExtension(FB.FilterBuilder.Filters.JPEG, True)
            Case "PNG (.png)"
                filterBuilder.Add(FB.FilterBuilder.Filters.PNG)
                saveFile.DefaultExt = filterBuilder.GetFileExtension(FB.FilterBuilder.Filters.PNG, True)
            Case "TIFF (.tiff)"
                filterBuilder.Add(FB.FilterBuilder.Filters.TIFF)
                saveFile.DefaultExt = filterBuilder.GetFileExtension(FB.FilterBuilder.Filters.TIFF, True)
        End Select
        ' The filter lists only the chosen format. Because AddExtension is set, DefaultExt is
        ' appended when the typed name has no extension.
        saveFile.Filter = filterBuilder.ToString()

        ' Cancelling frees the decoded image here because this return sits outside the Try whose
        ' Finally would otherwise dispose it.
        If saveFile.ShowDialog <> Windows.Forms.DialogResult.OK Then
            msg = "Conversion aborted."
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            image.Dispose()
            Return "Conversion aborted"
        End If

        Try
            Select Case secondConv
                Case "BMP (.bmp)"
                    image.Save(saveFile.FileName, Drawing.Imaging.ImageFormat.Bmp)
                Case "EXIF (.exif)"
                    ' An EXIF file is JPEG data; there is no encoder for ImageFormat.Exif, and Save
                    ' would write PNG data in its place.
                    image.Save(saveFile.FileName, Drawing.Imaging.ImageFormat.Jpeg)
                Case "GIF (.gif)"
                    image.Save(saveFile.FileName, Drawing.Imaging.ImageFormat.Gif)
                Case "ICO (.ico)"
                    ' GDI+ has no icon encoder, so the icon file is assembled by SaveAsIcon.
                    SaveAsIcon(image, saveFile.FileName)
                Case "JPG (.jpg)"
                    image.Save(saveFile.FileName, Drawing.Imaging.ImageFormat.Jpeg)
                Case "PNG (.png)"
                    image.Save(saveFile.FileName, Drawing.Imaging.ImageFormat.Png)
                Case "TIFF (.tiff)"
                    image.Save(saveFile.FileName, Drawing.Imaging.ImageFormat.Tiff)
            End Select
            imageFileLoc = saveFile.FileName
            msg = "Conversion successful!"
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            convResult = "Conversion Result:" + vbNewLine + vbNewLine +
                        "Image converted. Location:" + vbNewLine + imageFileLoc
        Catch ex As Exception
            msg = "Error converting image!"
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Error converting", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Returning from the Catch still runs the Finally, so the image is disposed on failure
            ' too.
            Return "Error converting"
        Finally
            ' Runs after a successful save and after the Catch return alike.
            image.Dispose()
        End Try

        Return convResult
    End Function
#End Region

    ''' <summary>
    ''' Writes the image as a single-entry icon file holding PNG data.
    ''' </summary>
    Public Shared Sub SaveAsIcon(ByVal Source As Drawing.Image, ByVal Path As String)
        ' The PNG is encoded first because its byte length has to go into the directory entry,
        ' which is written ahead of the data.
        Using PngData As New IO.MemoryStream()
            Source.Save(PngData, Drawing.Imaging.ImageFormat.Png)
            Using Output As New IO.FileStream(Path, IO.FileMode.Create), Writer As New IO.BinaryWriter(Output)
                ' The first three shorts form the six-byte icon header: a reserved zero, type 1
                ' for an icon, and an image count of 1.
                Writer.Write(CShort(0))
                Writer.Write(CShort(1))
                Writer.Write(CShort(1))
                ' Width and height are single bytes in which 0 means 256, so a 256-pixel side is
                ' written as 0 while, for example, 48 stays 48. Sides above 256 also become 0.
                Writer.Write(CByte(If(Source.Width >= 256, 0, Source.Width)))
                Writer.Write(CByte(If(Source.Height >= 256, 0, Source.Height)))
                ' A palette count of 0 and a reserved zero byte, followed by 1 colour plane and 32
                ' bits per pixel.
                Writer.Write(CByte(0))
                Writer.Write(CByte(0))
                Writer.Write(CShort(1))
                Writer.Write(CShort(32))
                ' The byte size of the PNG data, then its offset. The offset 22 is the 6-byte
                ' header plus the single 16-byte directory entry, so the data follows immediately.
                Writer.Write(CInt(PngData.Length))
                Writer.Write(CInt(22))
                Writer.Write(PngData.ToArray())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Shows an open dialog whose filter holds a group covering all seven extensions, followed by
    ''' one entry per format. Returns the chosen path, or an empty string on cancel.
    ''' </summary>
    Public Shared Function OpenImage() As String
        Dim imageFilters As FB.FilterBuilder = New FB.FilterBuilder()
        Dim supportedImages As FB.FilterGroup = New FB.FilterGroup("Supported Image Files")
        supportedImages.Add(FB.FilterBuilder.Filters.Bitmap)
        supportedImages.Add("Exchangeable Image Files", "exif")
        supportedImages.Add(FB.FilterBuilder.Filters.GIF)
        supportedImages.Add("Windows Icon", "ico")
        supportedImages.Add(FB.FilterBuilder.Filters.JPEG)
        supportedImages.Add(FB.FilterBuilder.Filters.PNG)
        supportedImages.Add(FB.FilterBuilder.Filters.TIFF)
        imageFilters.Add(supportedImages)
        imageFilters.Add(FB.FilterBuilder.Filters.Bitmap)
        imageFilters.Add("Exchangeable Image Files", "exif")
        imageFilters.Add(FB.FilterBuilder.Filters.GIF)
        imageFilters.Add("Windows Icon", "ico")
        imageFilters.Add(FB.FilterBuilder.Filters.JPEG)
        imageFilters.Add(FB.FilterBuilder.Filters.PNG)
        imageFilters.Add(FB.FilterBuilder.Filters.TIFF)
        Dim openFile As System.Windows.Forms.OpenFileDialog = New OpenFileDialog() With {.AddExtension = True, .DefaultExt = ".bmp", .FileName = "", .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures, .Filter = imageFilters.ToString(), .Title = "Open Picture File"}
        If openFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return openFile.FileName
        Else
            Return ""
        End If
    End Function
End Class
