' Stand-in for the FB file-dialog filter builder, which no registry serves. It builds the Filter
' string of a file dialog ("Description (*.ext)|*.ext|...") from the formats it is given.
Namespace FB

    Public Class FilterBuilder
        ''' <summary>The predefined formats.</summary>
        Public Enum Filters
            AllFiles
            AllViewsBitmaps
            AllViewsBitmapsView
            AllViewsMetafilesView
            BasicFiles
            Bitmap
            GIF
            JPEG
            PNG
            TIFF
            RichTextFormat
            TextFiles
        End Enum

        Private ReadOnly entries As New List(Of String)

        Public Sub Add(ByVal filter As Filters)
            Add(Describe(filter), Extensions(filter))
        End Sub

        Public Sub Add(ByVal description As String, ByVal ParamArray extensions() As String)
            entries.Add(Entry(description, extensions))
        End Sub

        Public Sub Add(ByVal group As FilterGroup)
            entries.Add(group.ToString())
        End Sub

        ''' <summary>The first extension of a format, with its leading dot when withDot is True.</summary>
        Public Function GetFileExtension(ByVal filter As Filters, ByVal withDot As Boolean) As String
            Return If(withDot, ".", "") & Extensions(filter)(0)
        End Function

        Public Overrides Function ToString() As String
            Return String.Join("|", entries)
        End Function

        Friend Shared Function Entry(ByVal description As String, ByVal extensions As IEnumerable(Of String)) As String
            Dim patterns As String = String.Join(";", extensions.Select(Function(e) "*." & e))
            Return (description & " (" & patterns & ")").Trim() & "|" & patterns
        End Function

        Friend Shared Function Describe(ByVal filter As Filters) As String
            Select Case filter
                Case Filters.AllFiles : Return "All Files"
                Case Filters.AllViewsBitmaps : Return "All Pictures"
                Case Filters.AllViewsBitmapsView : Return "Bitmaps"
                Case Filters.AllViewsMetafilesView : Return "Metafiles"
                Case Filters.BasicFiles : Return "Basic Files"
                Case Filters.Bitmap : Return "Bitmap Files"
                Case Filters.GIF : Return "GIF Files"
                Case Filters.JPEG : Return "JPEG Files"
                Case Filters.PNG : Return "PNG Files"
                Case Filters.TIFF : Return "TIFF Files"
                Case Filters.RichTextFormat : Return "Rich Text Format"
                Case Else : Return "Text Files"
            End Select
        End Function

        Friend Shared Function Extensions(ByVal filter As Filters) As String()
            Select Case filter
                Case Filters.AllFiles : Return {"*"}
                Case Filters.AllViewsBitmaps : Return {"bmp", "gif", "jpg", "jpeg", "png", "tif", "tiff", "wmf", "emf"}
                Case Filters.AllViewsBitmapsView : Return {"bmp", "gif", "jpg", "jpeg", "png", "tif", "tiff"}
                Case Filters.AllViewsMetafilesView : Return {"wmf", "emf"}
                Case Filters.BasicFiles : Return {"bas"}
                Case Filters.Bitmap : Return {"bmp"}
                Case Filters.GIF : Return {"gif"}
                Case Filters.JPEG : Return {"jpg", "jpeg"}
                Case Filters.PNG : Return {"png"}
                Case Filters.TIFF : Return {"tiff", "tif"}
                Case Filters.RichTextFormat : Return {"rtf"}
                Case Else : Return {"txt"}
            End Select
        End Function
    End Class

    ''' <summary>Several formats offered as one entry of the dialog's list.</summary>
    Public Class FilterGroup
        Private ReadOnly name As String
        Private ReadOnly extensions As New List(Of String)

        Public Sub New(ByVal name As String)
            Me.name = name
        End Sub

        Public Sub Add(ByVal filter As FilterBuilder.Filters)
            extensions.AddRange(FilterBuilder.Extensions(filter))
        End Sub

        Public Sub Add(ByVal description As String, ByVal ParamArray extensions() As String)
            Me.extensions.AddRange(extensions)
        End Sub

        Public Overrides Function ToString() As String
            Return FilterBuilder.Entry(name, extensions)
        End Function
    End Class

End Namespace
