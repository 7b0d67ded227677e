' Stand-in for ComponentFactory.Krypton.Toolkit: forms and controls built on the nearest Windows Forms classes, with only the members the program uses.
' Palettes, palette modes and styles hold what they are given and do no more.
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteMode
        [Global]
        Inherit
    End Enum

    Public Enum InputControlStyle
        Standalone
    End Enum

    Public Enum LabelStyle
        NormalControl
    End Enum

    Public Enum PaletteBackStyle
        ControlClient
        ControlGroupBox
    End Enum

    Public Enum PaletteBorderStyle
        ControlClient
        ControlGroupBox
    End Enum

    Public Interface IPalette
    End Interface

    ' A palette keeps the definition it imports.
    Public Class KryptonPalette
        Inherits Component
        Implements IPalette

        Public Property Definition As Byte()

        Public Sub Import(data As Byte())
            Definition = data
        End Sub
    End Class

    Public Class KryptonManager
        Inherits Component
        Public Property GlobalPalette As IPalette
    End Class

    Public Class KryptonForm
        Inherits Form
        ''' <summary>
        ''' TextExtra is only stored and never drawn; a Krypton form shows it in the caption bar
        ''' beside Text.
        ''' </summary>
        Public Property TextExtra As String = ""
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
        Public Property InputControlStyle As InputControlStyle
        Public Property PaletteMode As PaletteMode
    End Class

    Public Class KryptonRichTextBox
        Inherits RichTextBox
        Public Property InputControlStyle As InputControlStyle
        Public Property PaletteMode As PaletteMode
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel
        Public Property PaletteMode As PaletteMode
    End Class

    Public Class ShortTextState
        Public Property Font As Font
    End Class

    Public Class LabelState
        Public ReadOnly Property ShortText As New ShortTextState
    End Class

    ' The values a label shows: its text and image go to the label.
    Public Class LabelValues
        Private ReadOnly owner As Label

        Friend Sub New(owner As Label)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' ExtraText is only stored and never drawn; a Krypton label shows it next to Text.
        ''' </summary>
        Public Property ExtraText As String = ""

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return owner.Image
            End Get
            Set(value As Image)
                owner.Image = value
            End Set
        End Property
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public Sub New()
            Values = New LabelValues(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Values As LabelValues
        ''' <summary>
        ''' StateCommon.ShortText.Font is only stored and never applied, so the label keeps its own
        ''' Font; in Krypton it sets the font the label's text is drawn in.
        ''' </summary>
        Public ReadOnly Property StateCommon As New LabelState
        Public Property LabelStyle As LabelStyle
        Public Property PaletteMode As PaletteMode
    End Class

    ' A separating line along the longer side of the control.
    Public Class KryptonBorderEdge
        Inherits Control
        Public Property BorderStyle As PaletteBorderStyle
        Public Property PaletteMode As PaletteMode

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Width >= Height Then
                e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height \ 2, Width, Height \ 2)
            Else
                e.Graphics.DrawLine(SystemPens.ControlDark, Width \ 2, 0, Width \ 2, Height)
            End If
        End Sub
    End Class

    Public Class KryptonGroupPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A bordered group whose content goes in Panel.
    Public Class KryptonGroup
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Controls.Add(Panel)
        End Sub

        Public ReadOnly Property Panel As New KryptonGroupPanel With {.Dock = DockStyle.Fill}
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle
        Public Property PaletteMode As PaletteMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
