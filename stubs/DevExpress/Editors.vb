' Stand-in for the DevExpress.XtraEditors controls: each builds on the nearest Windows Forms control, with only the members the program uses.
' Appearance, look and feel and tooltip members hold what they are given and do no more.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        MiddleCenter
        MiddleLeft
        MiddleRight
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
    End Class

    Public Class CheckButton
        Inherits CheckBox
        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        Private sizeMode As LabelAutoSizeMode

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return sizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                sizeMode = value
                ' Every mode except None turns on plain Windows Forms AutoSize, so Vertical grows
                ' the width on one line. In DevExpress, Vertical keeps the width, wraps the text
                ' and grows the height.
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property CaptionImage As Image
        Public Property CaptionImagePadding As Padding
        Public Property ShowCaption As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Private border As BorderStyles

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return border
            End Get
            Set(value As BorderStyles)
                border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraScrollableControl
        Inherits Panel
        Public Sub New()
            AutoScroll = True
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Private border As BorderStyles

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return border
            End Get
            Set(value As BorderStyles)
                border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property SortOrder As SortOrder
            Get
                Return If(Sorted, SortOrder.Ascending, SortOrder.None)
            End Get
            Set(value As SortOrder)
                Sorted = value <> SortOrder.None
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A text box whose EditValue is its text.
    Public Class TextEdit
        Inherits TextBox

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Me.New(New RepositoryItemTextEdit)
        End Sub

        Protected Sub New(properties As RepositoryItemTextEdit)
            Me.Properties = properties
            properties.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType

        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public Property IsModified As Boolean
            Get
                Return Modified
            End Get
            Set(value As Boolean)
                Modified = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemMemoEdit)
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    Public Class MemoExEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemMemoExEdit)
            ' The text is edited in place in this multiline box. The DevExpress MemoExEdit shows
            ' one line and edits the full text in a popup, so PopupFormSize and ShowIcon have no
            ' effect here.
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoExEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoExEdit)
            End Get
        End Property
    End Class

    ' A text box holding a number; Value and EditValue read the number in the text.
    Public Class CalcEdit
        Inherits TextEdit

        Public Sub New()
            ' No calculator drops down from this stub, unlike the DevExpress CalcEdit, and
            ' Properties.Precision and ShowDropDown are never applied to the text.
            MyBase.New(New RepositoryItemCalcEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property

        Public Overridable Property Value As Decimal
            Get
                Dim number As Decimal
                Decimal.TryParse(Text, number)
                Return number
            End Get
            Set(value As Decimal)
                Text = value.ToString()
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return ExtractParsedValue(New ConvertEditValueEventArgs(Text))
            End Get
            Set(value As Object)
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overridable Function ExtractParsedValue(e As ConvertEditValueEventArgs) As Object
            Dim number As Decimal
            If Decimal.TryParse(CStr(e.Value), number) Then Return number
            Return e.Value
        End Function
    End Class

    ' A button that picks a colour; EditValue holds the colour.
    Public Class ColorEdit
        Inherits Button

        Public ReadOnly Property Properties As New RepositoryItemColorEdit
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                Return BackColor
            End Get
            Set(value As Object)
                If TypeOf value Is Color Then BackColor = DirectCast(value, Color)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            ' A click opens the standard Windows colour dialog rather than the DevExpress popup
            ' palette, so ShowSystemColors, ShowWebColors and ColorAlignment change nothing.
            Using dialog As New ColorDialog With {.Color = BackColor}
                If dialog.ShowDialog(Me) = DialogResult.OK Then EditValue = dialog.Color
            End Using
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Event EditValueChanged As EventHandler
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            ' Properties.Buttons starts empty here, while a DevExpress combo box starts with one
            ' Combo button.
            Properties = New RepositoryItemComboBox(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                Return If(SelectedItem, CObj(Text))
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso Items.Contains(value) Then
                    SelectedItem = value
                Else
                    Text = If(value Is Nothing, "", value.ToString())
                End If
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If SelectedIndex < 0 Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ' Opening the list presses the editor's first button when it is not the plain drop-down button.
        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            If Properties.Buttons.Count > 0 AndAlso Properties.Buttons(0).Kind <> ButtonPredefines.Combo AndAlso Properties.Buttons(0).Kind <> ButtonPredefines.DropDown Then
                RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(Properties.Buttons(0)))
            End If
        End Sub
    End Class

    ' A numeric up-down whose Value stays within Properties.MinValue and MaxValue.
    Public Class SpinEdit
        Inherits NumericUpDown

        Public Sub New()
            Properties = New RepositoryItemSpinEdit With {.Owner = Me}
            Maximum = Decimal.MaxValue
            Minimum = Decimal.MinValue
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As ToolTipIconType

        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(value As Decimal)
                MyBase.Value = Math.Min(Maximum, Math.Max(Minimum, value))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = If(value Is Nothing, 0D, CDec(value))
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit With {.Owner = Me}
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
        Public Property SuperTip As SuperToolTip
        Public Property ToolTipIconType As ToolTipIconType

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso CBool(value)
            End Set
        End Property

        ' A radio-style edit unchecks the others of its group in the same container.
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso Properties.CheckStyle = CheckStyles.Radio AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckEdit)()
                    If other IsNot Me AndAlso other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class MarqueeProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Style = ProgressBarStyle.Marquee
            Properties = New RepositoryItemMarqueeProgressBar With {.Owner = Me}
        End Sub

        Public ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
        Public Property EditValue As Object
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As New RepositoryItemProgressBar
    End Class

    Public Class DateEdit
        Inherits DateTimePicker
        Public Property DateTime As Date
            Get
                Return Value
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property
    End Class

    Public Class TimeEdit
        Inherits DateTimePicker
        Public Sub New()
            Format = DateTimePickerFormat.Time
            ShowUpDown = True
        End Sub
        Public Property Time As Date
            Get
                Return Value
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property
    End Class

    Public Class PictureEdit
        Inherits PictureBox
    End Class
End Namespace
