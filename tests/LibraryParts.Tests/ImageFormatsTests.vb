''' <summary>019: an image is saved in the format chosen, in the file the user names.</summary>
Public Class ImageFormatsTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "if-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly source As String = Path.Combine(folder, "picture.bmp")

    Public Sub New()
        Directory.CreateDirectory(folder)
        Using picture As New Drawing.Bitmap(3, 2)
            picture.Save(source, Drawing.Imaging.ImageFormat.Bmp)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ' A PNG file starts with the bytes 89 "PNG", a GIF file with "GIF8", a JPEG (EXIF) file with FF D8 FF;
    ' the picture keeps its 3 x 2 size.
    <Theory>
    <InlineData("PNG (.png)", "new.png", "89-50-4E-47")>
    <InlineData("EXIF (.exif)", "new.exif", "FF-D8-FF")>
    <InlineData("GIF (.gif)", "new.gif", "47-49-46-38")>
    Public Sub Convert_saves_the_picture_in_the_chosen_format(format As String, name As String, signature As String)
        Dim target As String = Path.Combine(folder, name)
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = ImageFormatsCPL.ImageFormats.Convert(source, format), target)
        Assert.Equal("Conversion Result:" & vbNewLine & vbNewLine & "Image converted. Location:" & vbNewLine & target, result)
        Assert.Equal("Information", boxes.Last())
        Assert.Equal(signature, BitConverter.ToString(File.ReadAllBytes(target), 0, signature.Length \ 3 + 1))
        Using saved = Drawing.Image.FromFile(target)
            Assert.Equal(New Drawing.Size(3, 2), saved.Size)
        End Using
    End Sub

    ' An icon file holds a header (no. 0, type 1, one entry of 3 x 2) and, from byte 22, the picture as PNG data.
    <Fact>
    Public Sub Convert_writes_an_icon_file_around_the_picture()
        Dim target As String = Path.Combine(folder, "new.ico")
        Dim result As String = Nothing
        Dialogs.Answer(DialogResult.OK, Sub() result = ImageFormatsCPL.ImageFormats.Convert(source, "ICO (.ico)"), target)
        Dim bytes As Byte() = File.ReadAllBytes(target)
        Assert.Equal("00-00-01-00-01-00-03-02", BitConverter.ToString(bytes, 0, 8))
        Using saved = Drawing.Image.FromStream(New MemoryStream(bytes, 22, bytes.Length - 22))
            Assert.Equal(New Drawing.Size(3, 2), saved.Size)
        End Using
    End Sub

    <Theory>
    <InlineData("", "No input file")>
    <InlineData("missing.bmp", "Error, please choose a different input file")>
    Public Sub Convert_refuses_a_missing_input(name As String, expected As String)
        Dim input As String = If(name = "", "", Path.Combine(folder, name))
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = ImageFormatsCPL.ImageFormats.Convert(input, "PNG (.png)"))
        Assert.Equal(expected, result)
        Assert.Equal({"Error converting"}, boxes)
    End Sub
End Class
