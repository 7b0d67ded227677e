' Stand-in for DevExpress.XtraEditors.Controls, .Mask and .Repository: only the members the program uses.
' The repository items pass the settings that change behaviour on to the editor that owns them; the rest are plain properties.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        DropDown
        Combo
        Redo
        Undo
        OK
        Delete
        Clear
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
    End Enum

    Public Enum CheckStyles
        Standard
        Radio
    End Enum

    Public Enum ProgressViewStyle
        Solid
        Broken
    End Enum

    Public Enum ShowDropDown
        SingleClick
        DoubleClick
        Never
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' This stub ignores the width, isLeft, imageLocation, shortcut, appearance and
        ''' enableImageTransparency arguments, which DevExpress keeps on the button as its Width,
        ''' IsLeft, ImageLocation, Shortcut and Appearance.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = caption
            Me.Enabled = enabled
            Me.Visible = visible
            Me.Image = image
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Image As Image
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ConvertEditValueEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Handled As Boolean
    End Class

    ' The items of a ComboBoxEdit: the list of the combo box itself.
    Public Class ComboBoxItemCollection
        Private ReadOnly list As ComboBox.ObjectCollection

        Friend Sub New(list As ComboBox.ObjectCollection)
            Me.list = list
        End Sub

        Public Function Add(item As Object) As Integer
            Return list.Add(item)
        End Function

        Public Sub AddRange(items As ICollection)
            For Each entry In items
                list.Add(entry)
            Next
        End Sub

        Public Sub Clear()
            list.Clear()
        End Sub

        Public Function Contains(item As Object) As Boolean
            Return list.Contains(item)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Simple
        Regular
        RegEx
        Numeric
        DateTime
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property BeepOnError As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Implements ISupportInitialize

        Friend Owner As Control
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property BorderStyle As BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        ''' <summary>
        ''' The mask is only stored here and never checks or limits what is typed, while a
        ''' DevExpress mask restricts input to the pattern in EditMask.
        ''' </summary>
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean

        ''' <summary>
        ''' Every setting that reaches the control goes through this owner. With no text box as
        ''' owner, writes to ReadOnly, MaxLength and HideSelection are dropped, and reads give
        ''' False, 0 and True. A DevExpress repository item keeps its own values instead.
        ''' </summary>
        Private ReadOnly Property Box As TextBoxBase
            Get
                Return TryCast(Owner, TextBoxBase)
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Box IsNot Nothing AndAlso Box.ReadOnly
            End Get
            Set(value As Boolean)
                If Box IsNot Nothing Then Box.ReadOnly = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return If(Box Is Nothing, 0, Box.MaxLength)
            End Get
            Set(value As Integer)
                ' A limit of zero or less becomes 32767 here, so setting 0 reads back as 32767. In
                ' DevExpress, zero means the length is not limited and reads back as zero.
                If Box IsNot Nothing Then Box.MaxLength = If(value <= 0, 32767, value)
            End Set
        End Property

        Public Property HideSelection As Boolean
            Get
                Return Box Is Nothing OrElse Box.HideSelection
            End Get
            Set(value As Boolean)
                If Box IsNot Nothing Then Box.HideSelection = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Public Property ScrollBars As ScrollBars
            Get
                Return If(TypeOf Owner Is TextBox, DirectCast(Owner, TextBox).ScrollBars, System.Windows.Forms.ScrollBars.None)
            End Get
            Set(value As ScrollBars)
                If TypeOf Owner Is TextBox Then DirectCast(Owner, TextBox).ScrollBars = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Private editStyle As TextEditStyles

        ' A combo box that hides or disables its text editor only lists its items.
        Public Property TextEditStyle As TextEditStyles
            Get
                Return editStyle
            End Get
            Set(value As TextEditStyles)
                editStyle = value
                If TypeOf Owner Is ComboBox Then DirectCast(Owner, ComboBox).DropDownStyle = If(value = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Friend Sub New(owner As ComboBox)
            Me.Owner = owner
            Items = New ComboBoxItemCollection(owner.Items)
        End Sub

        Public ReadOnly Property Items As ComboBoxItemCollection

        Public Property Sorted As Boolean
            Get
                Return DirectCast(Owner, ComboBox).Sorted
            End Get
            Set(value As Boolean)
                DirectCast(Owner, ComboBox).Sorted = value
            End Set
        End Property

        Public Property DropDownRows As Integer
            Get
                Return DirectCast(Owner, ComboBox).MaxDropDownItems
            End Get
            Set(value As Integer)
                DirectCast(Owner, ComboBox).MaxDropDownItems = value
            End Set
        End Property
    End Class

    ' Bounds of a SpinEdit; both at zero (the default) leave the value unbounded.
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Private minimum, maximum As Decimal

        Public Property MinValue As Decimal
            Get
                Return minimum
            End Get
            Set(value As Decimal)
                minimum = value
                ApplyBounds()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return maximum
            End Get
            Set(value As Decimal)
                maximum = value
                ApplyBounds()
            End Set
        End Property

        Private Sub ApplyBounds()
            Dim spin = DirectCast(Owner, NumericUpDown)
            Dim unbounded = minimum = 0 AndAlso maximum = 0
            spin.Maximum = If(unbounded, Decimal.MaxValue, Math.Max(minimum, maximum))
            spin.Minimum = If(unbounded, Decimal.MinValue, minimum)
        End Sub
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
        Public Property Precision As Integer = 6
        Public Property ShowDropDown As ShowDropDown
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemButtonEdit
        Public Property ColorAlignment As HorzAlignment
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowWebColors As Boolean = True
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemButtonEdit
        Public Property PopupFormSize As Size
        Public Property ShowIcon As Boolean = True
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property CheckStyle As CheckStyles
        Public Property RadioGroupIndex As Integer = -1

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    ' Stopping a marquee bar halts its animation.
    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem

        Public Property ProgressViewStyle As ProgressViewStyle
        Public Property ShowTitle As Boolean

        Public Property Stopped As Boolean
            Get
                Return DirectCast(Owner, ProgressBar).Style <> ProgressBarStyle.Marquee
            End Get
            Set(value As Boolean)
                DirectCast(Owner, ProgressBar).Style = If(value, ProgressBarStyle.Blocks, ProgressBarStyle.Marquee)
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class
End Namespace
