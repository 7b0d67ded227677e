' Stand-in for DevExpress.XtraTab and DevExpress.XtraNavBar: a tab control with its pages, and a navigation bar listing its groups' items as links.
' Only the members the program uses; appearance members hold what they are given.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    Public Enum TabOrientation
        [Default]
        Horizontal
        Vertical
    End Enum

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property HeaderAutoFill As DefaultBoolean
        Public Property HeaderOrientation As TabOrientation
        Public Property ShowTabHeader As DefaultBoolean
        Public Property TabPageWidth As Integer

        Public Property Images As ImageList
            Get
                Return ImageList
            End Get
            Set(value As ImageList)
                ImageList = value
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    ' A hidden page leaves its tab control and comes back at its place when shown again.
    Public Class XtraTabPage
        Inherits TabPage

        Public ReadOnly Property Appearance As New PageAppearance
        Public Property ShowCloseButton As DefaultBoolean
        Private hiddenFrom As TabControl
        Private hiddenAt As Integer

        Public Property PageVisible As Boolean
            Get
                Return hiddenFrom Is Nothing
            End Get
            Set(value As Boolean)
                Dim tabs = TryCast(Parent, TabControl)
                If Not value AndAlso hiddenFrom Is Nothing AndAlso tabs IsNot Nothing Then
                    hiddenFrom = tabs
                    hiddenAt = tabs.TabPages.IndexOf(Me)
                    tabs.TabPages.Remove(Me)
                ElseIf value AndAlso hiddenFrom IsNot Nothing Then
                    hiddenFrom.TabPages.Insert(Math.Min(hiddenAt, hiddenFrom.TabPages.Count), Me)
                    hiddenFrom = Nothing
                End If
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraNavBar
    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Name As String = ""
        Public Property SmallImage As Image
        Public Event LinkClicked As NavBarLinkEventHandler

        Friend Sub OnLinkClicked(link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As NavBarItem
    End Class

    Public Class NavBarGroup
        Inherits Component
        Public Property Caption As String = ""
        Public Property Expanded As Boolean
        Public Property Name As String = ""
        Public ReadOnly Property ItemLinks As New List(Of NavBarItemLink)
    End Class

    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

    Public Class NavBarControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public ReadOnly Property Groups As New List(Of NavBarGroup)
        Public ReadOnly Property Items As New List(Of NavBarItem)
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane
        Public Property ActiveGroup As NavBarGroup
        Public Property View As Object

        ' Each group shows as a caption followed by its items' links.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
            For Each group In Groups
                Controls.Add(New Label With {.Text = group.Caption, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
                For Each link In group.ItemLinks
                    Dim target = link
                    Dim label As New LinkLabel With {.Text = link.Item.Caption, .AutoSize = True, .Enabled = link.Item.Enabled}
                    AddHandler label.LinkClicked, Sub(sender, e) target.Item.OnLinkClicked(target)
                    Controls.Add(label)
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class SkinExplorerBarViewInfoRegistrator
    End Class
End Namespace
