' Paints a ListView with colours taken from the default DevExpress skin when the default look and
' feel uses the Skin style, and lets the base control draw when it does not. The constructor calls
' uGetDefaultSkin once to sample skin images into a ColorScheme, which OnDrawItem, OnDrawSubItem
' and OnDrawColumnHeader then read. Once a handle exists on Windows NT, a HeaderSubclass attaches
' to the header's native window. Its mouse messages, like the list's own in WndProc, set the
' shared HeaderPressed flag and invalidate the shared HeaderBounds area, so the header repaints
' with hover or pressed gradients. Column clicks go through SortByColumn, which toggles the
' ListViewItemSorter whose column and order also decide which header draws a sort arrow.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

#Region " Reorderable List View "

Partial Public NotInheritable Class OwnerDrawListView
    Inherits Windows.Forms.ListView

#Region " Structures "

    Partial Public NotInheritable Class NativeMethods
        ''' <summary>
        ''' Filled by GetWindowRect in the HeaderSubclass constructor; only its width and height are
        ''' used afterwards.
        ''' </summary>
        Public Shared HeaderRect As NativeRect

        ''' <summary>
        ''' Used once, in OnHandleCreated, to ask the list for the handle of its header window.
        ''' </summary>
        <System.Runtime.InteropServices.DllImport("user32.dll")> _
        Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As WindowMessage, ByVal wParam As Integer, ByVal lParam As IntPtr) As IntPtr
        End Function

        ''' <summary>
        ''' Writes the window's outer rectangle into lpRect by reference, in screen coordinates.
        ''' </summary>
        <System.Runtime.InteropServices.DllImport("user32.dll")> _
        Public Shared Function GetWindowRect(ByVal hWnd As IntPtr, ByRef lpRect As NativeRect) As Integer
        End Function

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The four Integers are filled in Left, Top, Right, Bottom order by GetWindowRect, so the
        ''' field order must stay as it is.
        ''' </summary>
        Public Structure NativeRect
            Public Left As Integer
            Public Top As Integer
            Public Right As Integer
            Public Bottom As Integer
        End Structure
    End Class

#End Region

#Region " Variables "

    ''' <summary>
    ''' Filled once by uGetDefaultSkin; each Top/Bottom pair is drawn as a vertical gradient from
    ''' the top colour to the bottom colour.
    ''' </summary>
    Private Structure ColorScheme
        Public HeaderTopColor As Color
        Public HeaderBottomColor As Color
        Public HoverTopColor As Color
        Public HoverBottomColor As Color
        Public PressedTopColor As Color
        Public PressedBottomColor As Color
        Public HeaderTextColor As Color

        Public HeaderFont As Font
        Public TextColor As Color
        Public TextFont As Font
        Public SeparatorColor As Color

        Public AscendingImage As Bitmap
        Public DescendingImage As Bitmap
    End Structure

    ''' <summary>
    ''' uSkin, uElementName and uSkinElement are reused as scratch by uGetDefaultSkin while it walks
    ''' through several skin elements.
    ''' </summary>
    Private uSkin As Skin
    Private uElementName As String
    Private uSkinElement As SkinElement
    ''' <summary>
    ''' The same instance is assigned to the base ListViewItemSorter, so Sort and the header arrow
    ''' always agree on column and order.
    ''' </summary>
    Private uListViewSorter As ListViewItemSorter
    ''' <summary>
    ''' Being Shared, these fields are common to every OwnerDrawListView, so the most recent
    ''' HeaderSubclass sets HeaderBounds for all instances.
    ''' </summary>
    Public Shared LastMousePosition As Point
    Public Shared HeaderBounds As Rectangle
    Public Shared HeaderPressed As Boolean

    ''' <summary>
    ''' Holds the header window handle returned by SendMessage.
    ''' </summary>
    Private ListViewPointer As IntPtr
    ''' <summary>
    ''' Holds the HeaderSubclass so the subclass object stays referenced for as long as the control
    ''' does.
    ''' </summary>
    Private ListViewNativeWindow As Object
    Private uListViewColors As ColorScheme

    Private uHoverHighlight As Boolean = False
    Private uAllowColumnReorder As Boolean = False
    ''' <summary>
    ''' Read only in the constructor.
    ''' </summary>
    Private uUseFullRowSelect As Boolean = True
    Private uShowSortArrows As Boolean = False
    ''' <summary>
    ''' Read by SortByColumn; when False a column click refreshes without reordering items.
    ''' </summary>
    Private uSortOnColumnClick As Boolean = True
    Private uDrawDividers As Boolean = False

#End Region

#Region " Constructor "

    Public Sub New()
        ' Double buffering and painting only in WM_PAINT cut flicker, because every item and
        ' header is drawn by hand.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()

        ' Without OwnerDraw the base ListView never raises the draw events, so none of the OnDraw
        ' overrides would run.
        OwnerDraw = True

        ' Must run before the first paint, because every draw method reads uListViewColors.
        uGetDefaultSkin()

        uListViewSorter = New ListViewItemSorter()

        ' From here on the base ListView orders items through uListViewSorter whenever Sort is
        ' called.
        ListViewItemSorter = uListViewSorter

        ' Because the flag is read only here, a later SetUseFullRowSelect call does not change
        ' FullRowSelect.
        If uUseFullRowSelect = True Then
            FullRowSelect = True
        End If

        ' Gives the control a 16 by 16 image list when none has been assigned, so items have an
        ' ImageList to index into.
        If SmallImageList Is Nothing Then
            SmallImageList = New ImageList() With {.ImageSize = New Size(16, 16)}
        End If
    End Sub

#End Region

#Region " Control Methods "

    ''' <summary>
    ''' Ctrl+A selects every item; other keys fall through untouched, and the event is not marked
    ''' handled.
    ''' </summary>
    Private Sub uListview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.A Then
                For Each uItem As ListViewItem In Items
                    uItem.Selected = True
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Samples colours rather than drawing skin images: (1,1) of each header image becomes the top
    ''' colour and its centre pixel the bottom colour. CInt rounds half to even, so a 21 by 11 image
    ''' samples (10,6). The header element must supply at least three images (normal, hover,
    ''' pressed) and the sort shape at least two, or the indexing throws.
    ''' </summary>
    Private Sub uGetDefaultSkin()
        uSkin = GridSkins.GetSkin(UserLookAndFeel.Default)
        uElementName = GridSkins.SkinHeader
        uSkinElement = uSkin(uElementName)

        ' Images 0, 1 and 2 are read as the normal, hover and pressed header backgrounds, in that
        ' order.
        Dim uImageCollection As ImageCollection = uSkinElement.Image.GetImages()

        ' Each image is copied into a Bitmap so GetPixel can be used, and the copy is disposed
        ' once its two pixels are read.
        Using bmpBackgroundNormal As Bitmap = New Bitmap(uImageCollection.Images(0))
            uListViewColors.HeaderTopColor = bmpBackgroundNormal.GetPixel(1, 1)
            uListViewColors.HeaderBottomColor = bmpBackgroundNormal.GetPixel(CInt(bmpBackgroundNormal.Width / 2), CInt(bmpBackgroundNormal.Height / 2))
        End Using

        Using bmpBackgroundHover As Bitmap = New Bitmap(uImageCollection.Images(1))
            uListViewColors.HoverTopColor = bmpBackgroundHover.GetPixel(1, 1)
            uListViewColors.HoverBottomColor = bmpBackgroundHover.GetPixel(CInt(bmpBackgroundHover.Width / 2), CInt(bmpBackgroundHover.Height / 2))
        End Using

        Using bmpBackgroundPressed As Bitmap = New Bitmap(uImageCollection.Images(2))
            uListViewColors.PressedTopColor = bmpBackgroundPressed.GetPixel(1, 1)
            uListViewColors.PressedBottomColor = bmpBackgroundPressed.GetPixel(CInt(bmpBackgroundPressed.Width / 2), CInt(bmpBackgroundPressed.Height / 2))
        End Using

        uListViewColors.HeaderFont = AppearanceObject.DefaultFont
        uListViewColors.HeaderTextColor = uSkinElement.Color.ForeColor

        ' The two sort shape images are kept for the control's lifetime rather than disposed,
        ' because every header paint draws them again.
        uElementName = GridSkins.SkinSortShape
        uSkinElement = uSkin(uElementName)
        uImageCollection = uSkinElement.Image.GetImages()

        uListViewColors.AscendingImage = New Bitmap(uImageCollection.Images(0))
        uListViewColors.DescendingImage = New Bitmap(uImageCollection.Images(1))

        ' Switches from grid skins to common skins for the separator and text colours.
        uSkin = CommonSkins.GetSkin(UserLookAndFeel.Default)

        uElementName = CommonSkins.SkinTextBorder
        uSkinElement = uSkin(uElementName)
        ' The right border colour of the text border element serves as the column delimiter,
        ' header underline and dotted selection border.
        uListViewColors.SeparatorColor = uSkinElement.Border.Right


        ' Item text uses the Form element's fore colour with the DevExpress default font.
        uElementName = CommonSkins.SkinForm
        uSkinElement = uSkin(uElementName)
        uListViewColors.TextFont = AppearanceObject.DefaultFont
        uListViewColors.TextColor = uSkinElement.Color.ForeColor
    End Sub

#End Region

#Region " Properties "

    Public Function GetHoverHighlight() As Boolean
        Return uHoverHighlight
    End Function

    ''' <summary>
    ''' Setters here only store the flag; none of them triggers a repaint.
    ''' </summary>
    Public Sub SetHoverHighlight(ByVal value As Boolean)
        uHoverHighlight = value
    End Sub

    Public Function GetAllowColumnReorder() As Boolean
        Return uAllowColumnReorder
    End Function

    ''' <summary>
    ''' Stores only the private flag; the base ListView.AllowColumnReorder property is a separate
    ''' setting.
    ''' </summary>
    Public Sub SetAllowColumnReorder(ByVal value As Boolean)
        uAllowColumnReorder = value
    End Sub

    Public Function GetUseFullRowSelect() As Boolean
        Return uUseFullRowSelect
    End Function

    Public Sub SetUseFullRowSelect(ByVal value As Boolean)
        uUseFullRowSelect = value
    End Sub

    Public Function GetShowSortArrows() As Boolean
        Return uShowSortArrows
    End Function

    Public Sub SetShowSortArrows(ByVal value As Boolean)
        uShowSortArrows = value
    End Sub

    Public Function GetSortOnColumnClick() As Boolean
        Return uSortOnColumnClick
    End Function

    Public Sub SetSortOnColumnClick(ByVal value As Boolean)
        uSortOnColumnClick = value
    End Sub

    Public Function GetDrawDividers() As Boolean
        Return uDrawDividers
    End Function

    Public Sub SetDrawDividers(ByVal value As Boolean)
        uDrawDividers = value
    End Sub

#End Region

#Region " UI Methods "

    ''' <summary>
    ''' Runs each time the native handle is created, so a recreated handle gets a fresh
    ''' HeaderSubclass on the new header.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' The header is a native window of its own only on Windows.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        ' The list owns the header as a child window; this message returns that child's handle.
        ListViewPointer = NativeMethods.SendMessage(Handle, NativeMethods.WindowMessage.GETHEADER, 0, IntPtr.Zero)
        ' The HeaderSubclass constructor also measures the header and stores its size in the
        ' shared HeaderBounds.
        ListViewNativeWindow = New HeaderSubclass(ListViewPointer, Me)
    End Sub

    ''' <summary>
    ''' Paints one item in the skin colours; in Details view it paints only the selection
    ''' background, the icon and the selection border, and OnDrawSubItem paints the text.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawListViewItemEventArgs)
        If UserLookAndFeel.Default.Style = LookAndFeelStyle.Skin Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            'Main container for drawing content
            Dim uRectangle As Rectangle = e.Bounds
            ' Shrinking by one pixel keeps the later outline inside e.Bounds, since DrawRectangle
            ' covers Width+1 by Height+1 pixels.
            uRectangle.Height -= 1
            uRectangle.Width -= 1

            'Draw background selection
            If (e.State And ListViewItemStates.Selected) <> 0 Then
                'Draw background selection
                Using uLinear As New Drawing2D.LinearGradientBrush(e.Bounds, uListViewColors.HoverTopColor, uListViewColors.HoverBottomColor, Drawing2D.LinearGradientMode.Vertical)
                    ' The brush spans the full e.Bounds, but only the shrunken rectangle is
                    ' filled, so the last row and column of pixels are left for the neighbouring
                    ' item.
                    e.Graphics.FillRectangle(uLinear, uRectangle)
                End Using
            End If

            'Destination coordinate for Image Drawing
            If Not e.Item.ImageList Is Nothing AndAlso e.Item.ImageIndex > -1 Then
                ' With an image the rectangle takes the image size; without one it keeps the item
                ' size minus one pixel.
                uRectangle.Height = e.Item.ImageList.Images(e.Item.ImageIndex).Height
                uRectangle.Width = e.Item.ImageList.Images(e.Item.ImageIndex).Width
            End If

            If View = View.LargeIcon Then
                ' LargeIcon centres the image horizontally, 2 px below the top: bounds X=100,
                ' width 76, image 32 gives X = 100 + 22 = 122.
                uRectangle.X = CInt(e.Bounds.Location.X + ((e.Bounds.Width - uRectangle.Width) / 2))
                uRectangle.Y = e.Bounds.Location.Y + 2
            Else
                ' The other views put the image at the left edge, centred vertically: bounds Y=40,
                ' height 20, image 16 gives Y=42.
                uRectangle.X = e.Bounds.Location.X
                uRectangle.Y = CInt(e.Bounds.Location.Y + ((e.Bounds.Height - uRectangle.Height) / 2))
            End If

            'Draw Image
            If Not e.Item.ImageList Is Nothing AndAlso e.Item.ImageIndex > -1 Then
                e.Graphics.DrawImage(e.Item.ImageList.Images(e.Item.ImageIndex), uRectangle)
            End If

            ' Details view skips this text block, because OnDrawSubItem draws column 0 text as a
            ' subitem.
            If Not View = View.Details Then
                uRectangle = e.Bounds
                Using uStringFormat As New StringFormat

                    With uStringFormat
                        .Trimming = StringTrimming.EllipsisCharacter

                        If View = View.LargeIcon Then
                            .Alignment = StringAlignment.Center
                            .LineAlignment = StringAlignment.Near

                            uRectangle.X = e.Bounds.Location.X

                            If Not e.Item.ImageList Is Nothing AndAlso e.Item.ImageIndex > -1 Then
                                ' Text starts 4 px below the image top; the image sits at Y+2, so
                                ' this leaves a 2 px gap. Without an image the text starts at the
                                ' top of the bounds.
                                uRectangle.Y = e.Bounds.Location.Y + 4 + e.Item.ImageList.Images(e.Item.ImageIndex).Height
                            End If

                            ' Lets the label run down to the bottom of the item, trimmed with an
                            ' ellipsis if it is longer.
                            uRectangle.Height = e.Bounds.Bottom - uRectangle.Y
                        Else
                            .Alignment = StringAlignment.Near
                            .LineAlignment = StringAlignment.Center
                            .FormatFlags = StringFormatFlags.NoWrap

                            uRectangle.Y = e.Bounds.Location.Y

                            'Adjust if Image exist
                            If Not e.Item.ImageList Is Nothing AndAlso e.Item.ImageIndex > -1 Then
                                ' Small icon and list views move the text past the image plus 2
                                ' px: X=0, width 120, image 16 gives X=18, width 102.
                                uRectangle.X = e.Bounds.Location.X + 2 + e.Item.ImageList.Images(e.Item.ImageIndex).Width
                                uRectangle.Width = uRectangle.Width - 2 - e.Item.ImageList.Images(e.Item.ImageIndex).Width
                            End If
                        End If
                    End With

                    'Draw string
                    Using FontBrush As SolidBrush = New SolidBrush(uListViewColors.TextColor)
                        e.Graphics.DrawString(e.Item.Text, uListViewColors.TextFont, FontBrush, uRectangle, uStringFormat)
                    End Using
                End Using
            End If

            'Draw Selection Border
            If (e.State And ListViewItemStates.Selected) <> 0 Then
                ' The dotted border is drawn after the text so it stays visible over it.
                uRectangle = e.Bounds
                uRectangle.Height -= 1
                uRectangle.Width -= 1

                Using Borderpen As New System.Drawing.Pen(uListViewColors.SeparatorColor)
                    With Borderpen
                        .DashCap = Drawing2D.DashCap.Round
                        .DashStyle = Drawing2D.DashStyle.Dot
                    End With

                    e.Graphics.DrawRectangle(Borderpen, uRectangle)
                End Using
            End If

            ' Stops the base control from painting over the custom drawing; the non-skin branch
            ' hands everything back.
            e.DrawDefault = False
        Else
            e.DrawDefault = True
        End If
    End Sub

    ''' <summary>
    ''' Draws each Details view cell's text aligned to its column's TextAlign; any value other than
    ''' Center, Left or Right falls back to Near.
    ''' </summary>
    Protected Overrides Sub OnDrawSubItem(ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs)
        If UserLookAndFeel.Default.Style = LookAndFeelStyle.Skin Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            Dim uRectangle As Rectangle = e.Bounds

            Using uStringFormat As New StringFormat
                With uStringFormat
                    .LineAlignment = StringAlignment.Center
                    .FormatFlags = StringFormatFlags.NoWrap
                    .Trimming = StringTrimming.EllipsisCharacter

                    Select Case Me.Columns(e.ColumnIndex).TextAlign
                        Case HorizontalAlignment.Center
                            .Alignment = StringAlignment.Center
                        Case HorizontalAlignment.Left
                            .Alignment = StringAlignment.Near
                        Case HorizontalAlignment.Right
                            .Alignment = StringAlignment.Far
                        Case Else
                            .Alignment = StringAlignment.Near
                    End Select

                End With

                ' Only column 0 shares its cell with the item icon that OnDrawItem drew, so only
                ' its text is shifted right by the image width plus 2 px.
                If e.ColumnIndex = 0 Then
                    If Not e.Item.ImageList Is Nothing AndAlso e.Item.ImageIndex > -1 Then
                        uRectangle.X = e.Bounds.Location.X + 2 + e.Item.ImageList.Images(e.Item.ImageIndex).Width
                        uRectangle.Width = uRectangle.Width - 2 - e.Item.ImageList.Images(e.Item.ImageIndex).Width
                    End If

                    uRectangle.Y = e.Bounds.Location.Y
                End If

                'Draw string
                Using FontBrush As SolidBrush = New SolidBrush(uListViewColors.TextColor)
                    ' Only text is drawn here; the selection background comes from OnDrawItem.
                    e.Graphics.DrawString(e.SubItem.Text, uListViewColors.TextFont, FontBrush, uRectangle, uStringFormat)
                End Using
            End Using

            e.DrawDefault = False
        Else
            e.DrawDefault = True
        End If

    End Sub

    ''' <summary>
    ''' Picks a gradient per column: pressed colours if the cursor is over the column while
    ''' HeaderPressed is set, hover colours if it is only over it, and normal colours otherwise.
    ''' </summary>
    Protected Overrides Sub OnDrawColumnHeader(ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs)
        If UserLookAndFeel.Default.Style = LookAndFeelStyle.Skin Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            'Main Container
            Dim uRectangle As Rectangle
            Dim uIsHovered As Boolean
            Dim uBrightColor, uDarkerColor As Color

            ' The cursor is mapped into the list's client coordinates to compare it with the
            ' column bounds; the header occupies the top of that area.
            Dim uMouseRelativePosition As Point = PointToClient(MousePosition)
            uRectangle = e.Bounds
            uIsHovered = uRectangle.Contains(uMouseRelativePosition)

            If uIsHovered Then
                If HeaderPressed Then
                    uDarkerColor = uListViewColors.PressedTopColor
                    uBrightColor = uListViewColors.PressedBottomColor
                Else
                    uDarkerColor = uListViewColors.HoverTopColor
                    uBrightColor = uListViewColors.HoverBottomColor
                End If

            Else
                uDarkerColor = uListViewColors.HeaderTopColor
                uBrightColor = uListViewColors.HeaderBottomColor
            End If

            uRectangle = e.Bounds
            ' Grows the fill one pixel left and up and one pixel wider, so adjacent headers meet
            ' without gaps.
            uRectangle.X -= 1
            uRectangle.Y -= 1
            uRectangle.Width = uRectangle.Width + 1

            'Draw Background
            Using BackHeaderColor As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(uRectangle, uListViewColors.HeaderTopColor, uListViewColors.HeaderBottomColor, Drawing2D.LinearGradientMode.Vertical)
                ' The normal gradient is laid down first and the state gradient over it; for an
                ' unhovered column both use the same colours.
                e.Graphics.FillRectangle(BackHeaderColor, uRectangle)
            End Using
            Using HeaderHoverColor As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(uRectangle, uDarkerColor, uBrightColor, Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(HeaderHoverColor, uRectangle)
            End Using

            'Draw Text
            Using uStringFormat As New StringFormat
                With uStringFormat
                    .LineAlignment = StringAlignment.Center
                    .Trimming = StringTrimming.EllipsisCharacter

                    Select Case Me.Columns(e.ColumnIndex).TextAlign
                        Case HorizontalAlignment.Center
                            .Alignment = StringAlignment.Center
                        Case HorizontalAlignment.Left
                            .Alignment = StringAlignment.Near
                        Case HorizontalAlignment.Right
                            .Alignment = StringAlignment.Far
                        Case Else
                            .Alignment = StringAlignment.Near
                    End Select

                End With

                ' The text is inset by 2 px on every side inside the column bounds.
                uRectangle = e.Bounds
                uRectangle.X += 2
                uRectangle.Y += 2
                uRectangle.Width -= 4
                uRectangle.Height -= 4

                Using HeaderFont As SolidBrush = New SolidBrush(uListViewColors.HeaderTextColor)
                    e.Graphics.DrawString(Me.Columns(e.ColumnIndex).Text, uListViewColors.HeaderFont, HeaderFont, uRectangle, uStringFormat)
                End Using

            End Using

            'Draw Arrow graphics
            If e.ColumnIndex = uListViewSorter.GetColumnIndex() AndAlso Not uListViewColors.AscendingImage Is Nothing AndAlso Not uListViewColors.DescendingImage Is Nothing Then
                ' The arrow appears only on the sorter's column when both images exist; it is
                ' centred vertically, so a 24 px header and a 9 px image give CInt(7.5) = 8.
                uRectangle.Y = CInt((e.Bounds.Height - uListViewColors.AscendingImage.Height) / 2)
                uRectangle.Width = uListViewColors.AscendingImage.Width
                uRectangle.Height = uListViewColors.AscendingImage.Height

                ' The arrow goes on the side opposite the text, 5 px from the edge: on the right
                ' for Left or Center columns, on the left for Right columns.
                Select Case Me.Columns(e.ColumnIndex).TextAlign
                    Case HorizontalAlignment.Left, HorizontalAlignment.Center
                        uRectangle.X = e.Bounds.Right - uListViewColors.AscendingImage.Width - 5
                    Case HorizontalAlignment.Right
                        uRectangle.X = e.Bounds.Left + 5
                End Select

                ' With SortOrder.None no arrow is drawn.
                If uListViewSorter.GetSortOrder() = SortOrder.Ascending Then
                    e.Graphics.DrawImage(uListViewColors.AscendingImage, uRectangle)
                ElseIf uListViewSorter.GetSortOrder() = SortOrder.Descending Then
                    e.Graphics.DrawImage(uListViewColors.DescendingImage, uRectangle)
                End If
            End If

            'Draw Column Delimiter
            Using ColumnDelimiter As New Pen(uListViewColors.SeparatorColor)
                ' A vertical delimiter one pixel inside the right edge, inset 3 px at the top and
                ' 5 px at the bottom.
                e.Graphics.DrawLine(ColumnDelimiter, e.Bounds.Right - 1, e.Bounds.Top + 3, e.Bounds.Right - 1, e.Bounds.Bottom - 5)
            End Using


            Using br As New Pen(uListViewColors.SeparatorColor)
                ' A full-width underline one pixel above the header bottom, stretched one pixel
                ' past each side.
                e.Graphics.DrawLine(br, e.Bounds.Left - 1, e.Bounds.Bottom - 1, e.Bounds.Right + 1, e.Bounds.Bottom - 1)
            End Using
            e.DrawDefault = False
        Else
            e.DrawDefault = True
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.OnLostFocus(e)
        ' Repaints all items so their selection drawing is refreshed after focus leaves.
        Invalidate()
    End Sub

    Protected Overrides Sub OnColumnClick(ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' The base call raises ColumnClick for outside handlers before the items are reordered.
        MyBase.OnColumnClick(e)
        SortByColumn(e.Column)
        Refresh()
    End Sub

    ''' <summary>
    ''' Outside the designer, watches paint and mouse messages to resize the last column and repaint
    ''' the header; every message is then passed to the base.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef e As System.Windows.Forms.Message)
        If Not DesignMode Then
            Select Case e.Msg
                Case &HF
                    ' In Details view the last column is set to width -2, which makes the ListView
                    ' stretch it to fill the remaining width; this runs on every such message.
                    If [View] = View.Details AndAlso Columns.Count > 0 Then
                        SuspendLayout()
                        Columns(Columns.Count - 1).Width = -2
                        ResumeLayout(True)
                    End If

                Case &H2A3
                    ' These cases repaint only the HeaderBounds area, so the header redraws with
                    ' the current hover state.
                    Invalidate(HeaderBounds, True)

                Case &H200
                    Invalidate(HeaderBounds, True)

                Case &H201
                    ' HeaderPressed is set before invalidating so the repaint already uses the
                    ' pressed colours; the next case clears it.
                    HeaderPressed = True
                    Invalidate(HeaderBounds, True)

                Case &H202
                    HeaderPressed = False
                    Invalidate(HeaderBounds, True)

            End Select
        End If

        MyBase.WndProc(e)
    End Sub

#End Region

#Region " Sorting "

    ''' <summary>
    ''' Column indexes past the last column are ignored. Clicking the current sort column flips
    ''' Ascending to Descending and any other order to Ascending; clicking another column sorts it
    ''' Ascending. For example, column 2 ascending, then column 2 gives descending, then column 3
    ''' gives ascending.
    ''' </summary>
    Public Sub SortByColumn(ByVal Column As Integer)
        If Columns.Count - 1 < Column Then
            Exit Sub
        End If

        If uSortOnColumnClick Then
            If Column = uListViewSorter.GetColumnIndex() Then
                If uListViewSorter.GetSortOrder() = SortOrder.Ascending Then
                    uListViewSorter.SetSortOrder(SortOrder.Descending)
                Else
                    uListViewSorter.SetSortOrder(SortOrder.Ascending)
                End If
            Else
                uListViewSorter.SetColumnIndex(Column)
                uListViewSorter.SetSortOrder(SortOrder.Ascending)
            End If

            ' Sort reorders the items through uListViewSorter, which was assigned in the
            ' constructor.
            Me.Sort()
        End If

        ' The refresh runs even when sorting is off, so the header and arrow are always redrawn.
        Refresh()
    End Sub

#End Region

#Region " Inherit ListView Header "

    ''' <summary>
    ''' Attaches to the header's native window so that header mouse messages reach this code before
    ''' the header processes them.
    ''' </summary>
    Private NotInheritable Class HeaderSubclass
        Inherits NativeWindow

        Private HeaderListView As ListView

        Sub New(ByRef e As IntPtr, ByRef uListview As OwnerDrawListView)
            MyBase.New()
            ' From here the header's messages are routed through this object's WndProc.
            MyBase.AssignHandle(e)
            Me.HeaderListView = uListview

            ' GetWindowRect gives screen coordinates; only the size is kept and X and Y are
            ' zeroed, placing HeaderBounds at the list's top-left. For example, left 300, right
            ' 700, top 200, bottom 224 gives 400 by 24.
            NativeMethods.GetWindowRect(e, NativeMethods.HeaderRect)

            OwnerDrawListView.HeaderBounds.X = 0
            OwnerDrawListView.HeaderBounds.Y = 0
            OwnerDrawListView.HeaderBounds.Width = NativeMethods.HeaderRect.Right - NativeMethods.HeaderRect.Left
            OwnerDrawListView.HeaderBounds.Height = NativeMethods.HeaderRect.Bottom - NativeMethods.HeaderRect.Top
        End Sub

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Handles the same message cases as the list's WndProc, but invalidates the owning list
        ''' over HeaderBounds; every message still goes on to the base.
        ''' </summary>
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            Select Case m.Msg
                Case &H2A3
                    HeaderListView.Invalidate(HeaderBounds, True)

                Case &H200
                    HeaderListView.Invalidate(HeaderBounds, True)

                Case &H201
                    HeaderPressed = True
                    HeaderListView.Invalidate(HeaderBounds, True)

                Case &H202
                    HeaderPressed = False
                    HeaderListView.Invalidate(HeaderBounds, True)

            End Select

            MyBase.WndProc(m)
        End Sub

    End Class

#End Region

End Class

#End Region
