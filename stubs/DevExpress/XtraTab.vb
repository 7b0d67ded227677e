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
        ''' <summary>
        ''' ShowTabHeader is only stored here, so the headers of visible pages always show; in
        ''' DevExpress, DefaultBoolean.False hides the tab headers.
        ''' </summary>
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

        ' All pages, hidden ones too; the Windows Forms tab control holds the visible ones.
        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub

        ' Shows a visible page at its place among the visible pages, or takes a hidden one out.
        Friend Sub Place(page As XtraTabPage)
            Dim shown = MyBase.TabPages
            If Not page.PageVisible OrElse page.Owner IsNot Me Then
                shown.Remove(page)
            ElseIf Not shown.Contains(page) Then
                Dim at = 0
                For Each other In TabPages
                    If other Is page Then Exit For
                    If other.PageVisible Then at += 1
                Next
                shown.Insert(at, page)
            End If
        End Sub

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

    Public Class XtraTabPageCollection
        Inherits Collections.ObjectModel.Collection(Of XtraTabPage)
        Private ReadOnly owner As XtraTabControl

        Friend Sub New(owner As XtraTabControl)
            Me.owner = owner
        End Sub

        Public Sub AddRange(pages As XtraTabPage())
            For Each page In pages
                Add(page)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.Owner = owner
            owner.Place(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim page = Me(index)
            page.Owner = Nothing
            owner.Place(page)
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub
    End Class

    ' A hidden page stays in its control's TabPages but leaves the Windows Forms tabs until shown again.
    Public Class XtraTabPage
        Inherits TabPage

        Public ReadOnly Property Appearance As New PageAppearance
        Public Property ShowCloseButton As DefaultBoolean
        Friend Owner As XtraTabControl
        Private visible As Boolean = True

        Public Property PageVisible As Boolean
            Get
                Return visible
            End Get
            Set(value As Boolean)
                visible = value
                If Owner IsNot Nothing Then Owner.Place(Me)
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
            ' The captions and links are built once, when the control is created, so groups, links
            ' or Enabled changes made later never show here, unlike DevExpress. Expanded is
            ' ignored, so every group's links are listed.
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
