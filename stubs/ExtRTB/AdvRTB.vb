' Stand-in for ExtRTB.AdvRTB: a RichTextBox with the selection, list, spacing, script and printing members the program uses.
' What a Windows Forms RichTextBox can't show (justified text, numbered lists, line spacing) is kept as given.
Imports System.Drawing.Printing

Namespace ExtRTB
    Public Class AdvRTB
        Inherits RichTextBox

        ' Numbered from 1, as the callers set alignment by number.
        Public Enum RichTextAlign
            Left = 1
            Right
            Center
            Justify
        End Enum

        Public Class CharStyle
            Public Property Bold As Boolean
            Public Property Italic As Boolean
            Public Property Underline As Boolean
            Public Property Strikeout As Boolean
            Public Property Link As Boolean
        End Class

        Public Class ParaLineSpacing
            Public Enum LineSpacingStyle
                [Single]
                [Double]
                Exact
                MultipleLines
            End Enum
            Public Property SpacingStyle As LineSpacingStyle
            Public Property ExactSpacing As Integer
        End Class

        Public Class ParaListStyle
            Public Enum ListType
                None
                NoList = None
                Symbol
                Arabic
                Numbers = Arabic
            End Enum

            Public Enum ListStyle
                None
                NoBullet
            End Enum

            Public Property [Type] As ListType
            Public Property Style As ListStyle
            Public Property BulletCharCode As Short
            Public Property NumberingStart As Short
        End Class

        ''' <summary>
        ''' Also one value for the whole box: SelectionListType returns the last style set whatever
        ''' is selected, while the SelectionBullet it sets belongs to the selected paragraphs.
        ''' </summary>
        Private listStyle As New ParaListStyle
        ''' <summary>
        ''' One flag for the whole box: once Justify is set, SelectionAlignment reads Justify
        ''' wherever the selection moves until another alignment is set, unlike RichTextBox's own
        ''' SelectionAlignment, which reads the selected paragraph.
        ''' </summary>
        Private justified As Boolean
        Private printFrom As Integer

        Public Property PrinterSettings As PrinterSettings
        Public Property SelectionLineSpacing As ParaLineSpacing
        Public Property SelectionSpaceAfter As Integer
        Public Property SelectionSpaceBefore As Integer

        Public Shadows Property SelectionAlignment As RichTextAlign
            Get
                If justified Then Return RichTextAlign.Justify
                Select Case MyBase.SelectionAlignment
                    Case HorizontalAlignment.Right : Return RichTextAlign.Right
                    Case HorizontalAlignment.Center : Return RichTextAlign.Center
                    Case Else : Return RichTextAlign.Left
                End Select
            End Get
            Set(value As RichTextAlign)
                justified = value = RichTextAlign.Justify
                MyBase.SelectionAlignment = If(value = RichTextAlign.Right, HorizontalAlignment.Right, If(value = RichTextAlign.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End Set
        End Property

        Public Property SelectionCharStyle As CharStyle
            Get
                Dim style = If(SelectionFont Is Nothing, FontStyle.Regular, SelectionFont.Style)
                Return New CharStyle With {.Bold = style.HasFlag(FontStyle.Bold), .Italic = style.HasFlag(FontStyle.Italic),
                                           .Underline = style.HasFlag(FontStyle.Underline), .Strikeout = style.HasFlag(FontStyle.Strikeout)}
            End Get
            Set(value As CharStyle)
                ' Link is not read here and the getter always leaves it False, so setting it
                ' changes nothing.
                Dim style = If(value.Bold, FontStyle.Bold, 0) Or If(value.Italic, FontStyle.Italic, 0) Or
                            If(value.Underline, FontStyle.Underline, 0) Or If(value.Strikeout, FontStyle.Strikeout, 0)
                SelectionFont = New Font(If(SelectionFont, Font), CType(style, FontStyle))
            End Set
        End Property

        Public Property SelectionFont2 As Font
            Get
                Return If(SelectionFont, Font)
            End Get
            Set(value As Font)
                SelectionFont = value
            End Set
        End Property

        ' Any list shows as bullets, the only list a RichTextBox draws; the list style is kept as given.
        Public Property SelectionListType As ParaListStyle
            Get
                Return listStyle
            End Get
            Set(value As ParaListStyle)
                listStyle = value
                SelectionBullet = value.Type <> ParaListStyle.ListType.None
            End Set
        End Property

        Public Property SelectionSuperScript As Boolean
            Get
                Return SelectionCharOffset > 0
            End Get
            Set(value As Boolean)
                SelectionCharOffset = If(value, CInt(Font.Height / 3), 0)
            End Set
        End Property

        Public Property SelectionSubScript As Boolean
            Get
                Return SelectionCharOffset < 0
            End Get
            Set(value As Boolean)
                SelectionCharOffset = If(value, -CInt(Font.Height / 3), 0)
            End Set
        End Property

        ' Prints the text, page after page, in the box's font.
        Public ReadOnly Property PrintDocument As PrintDocument
            Get
                If document Is Nothing Then
                    document = New PrintDocument
                    AddHandler document.BeginPrint, Sub() printFrom = 0
                    AddHandler document.PrintPage, AddressOf PrintPage
                End If
                Return document
            End Get
        End Property
        Private document As PrintDocument

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim fitted, lines As Integer
            Dim rest = Text.Substring(printFrom)
            e.Graphics.MeasureString(rest, Font, e.MarginBounds.Size, StringFormat.GenericDefault, fitted, lines)
            e.Graphics.DrawString(rest.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
            printFrom += Math.Max(fitted, 1)
            e.HasMorePages = printFrom < TextLength
        End Sub
    End Class
End Namespace
