' Stand-in for DevExpress.Utils, DevExpress.LookAndFeel, DevExpress.Skins and DevExpress.UserSkins:
' only the members the program uses. Appearance, look and feel, skins and super tooltips hold what they are given and do no more.
Imports System.ComponentModel
Imports System.Reflection

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum ToolTipIconType
        None
        Information
        Hand
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatType
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Shared ReadOnly Property DefaultFont As Font = Control.DefaultFont
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class ImageCollection
        Inherits Component
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
            Style = LookAndFeelStyle.Skin
        End Sub

        Public Sub SetStyle(style As LookAndFeelStyle, useWindowsXPTheme As Boolean, useDefaultLookAndFeel As Boolean)
            Me.Style = style
            Me.UseWindowsXPTheme = useWindowsXPTheme
            Me.UseDefaultLookAndFeel = useDefaultLookAndFeel
        End Sub
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As UserLookAndFeel = UserLookAndFeel.Default
    End Class

    Public NotInheritable Class LookAndFeelHelper
        ''' <summary>
        ''' Empty in this stub. In DevExpress, this call makes the controls that follow the default
        ''' look and feel pick up its change.
        ''' </summary>
        Public Shared Sub ForceDefaultLookAndFeelChanged()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    Public Class SkinBorder
        Public Property Right As Color = SystemColors.ControlDark
    End Class

    Public Class SkinColor
        Public Property ForeColor As Color = SystemColors.ControlText
    End Class

    ' Plain images in the system colours: three header states (normal, hover, pressed), or the two sort arrows.
    Public Class SkinImage
        Private ReadOnly arrows As Boolean

        Friend Sub New(arrows As Boolean)
            Me.arrows = arrows
        End Sub

        Public Function GetImages() As DevExpress.Utils.ImageCollection
            Dim result As New DevExpress.Utils.ImageCollection
            If arrows Then
                For Each up In {True, False}
                    Dim bmp As New Bitmap(9, 5)
                    Using g = Graphics.FromImage(bmp)
                        g.FillPolygon(SystemBrushes.ControlDark, If(up, {New Point(0, 4), New Point(4, 0), New Point(8, 4)}, {New Point(0, 0), New Point(4, 4), New Point(8, 0)}))
                    End Using
                    result.Images.Add(bmp)
                Next
            Else
                For Each c In {SystemColors.Control, SystemColors.ControlLight, SystemColors.ControlDark}
                    Dim bmp As New Bitmap(21, 23)
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(c)
                        g.FillRectangle(SystemBrushes.ControlLightLight, 0, 0, 21, 2)
                    End Using
                    result.Images.Add(bmp)
                Next
            End If
            Return result
        End Function
    End Class

    Public Class SkinElement
        Friend Sub New(name As String)
            Image = New SkinImage(name = GridSkins.SkinSortShape)
        End Sub
        Public ReadOnly Property Border As New SkinBorder
        Public ReadOnly Property Color As New SkinColor
        Public ReadOnly Property Image As SkinImage
    End Class

    Public Class Skin
        Private ReadOnly elements As New Dictionary(Of String, SkinElement)

        Default Public ReadOnly Property Item(name As String) As SkinElement
            Get
                ' An unknown element name is created on first read here, so the indexer never
                ' gives Nothing. In DevExpress, a name the skin lacks gives Nothing.
                If Not elements.ContainsKey(name) Then elements(name) = New SkinElement(name)
                Return elements(name)
            End Get
        End Property

        Friend Shared Function [For](kind As String, lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel) As Skin
            Dim key = kind & "|" & lookAndFeel.SkinName
            SyncLock skins
                If Not skins.ContainsKey(key) Then skins(key) = New Skin
                Return skins(key)
            End SyncLock
        End Function
        Private Shared ReadOnly skins As New Dictionary(Of String, Skin)
    End Class

    Public NotInheritable Class CommonSkins
        Public Const SkinForm As String = "Form"
        Public Const SkinTextBorder As String = "TextBorder"
        Public Shared Function GetSkin(lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel) As Skin
            Return Skin.For("Common", lookAndFeel)
        End Function
    End Class

    Public NotInheritable Class GridSkins
        Public Const SkinHeader As String = "Header"
        Public Const SkinSortShape As String = "SortShape"
        Public Shared Function GetSkin(lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel) As Skin
            Return Skin.For("Grid", lookAndFeel)
        End Function
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager
        Public ReadOnly Property Assemblies As New List(Of Assembly)

        Public Sub RegisterAssembly(asm As Assembly)
            If Not Assemblies.Contains(asm) Then Assemblies.Add(asm)
        End Sub

        ''' <summary>
        ''' Empty here, so form title bars are not skinned, unlike DevExpress.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        ''' <summary>
        ''' Empty here. In DevExpress, this registers the bonus skins so their names can be passed
        ''' to SetSkinStyle.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

    Public NotInheritable Class OfficeSkins
        ''' <summary>
        ''' Empty here. In DevExpress, this registers the Office skins so their names can be used.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

    Public NotInheritable Class XtraThemes
    End Class
End Namespace
