Imports System.Windows.Forms

''' <summary>
''' A context menu that switches the view of the list view it is opened on. The views a caller
''' disables are hidden.
''' </summary>
Public Class clsListViewMenu
  ''' <summary>
  ''' The menu attached to list views. It stays empty when the constructor gets False, and then no
  ''' Opening handler is attached either.
  ''' </summary>
  Public ReadOnly ListViewMenu As New ContextMenuStrip
  ''' <summary>
  ''' These flags are read each time the menu opens, so a change takes effect at the next opening.
  ''' List and Details have no flag and always show.
  ''' </summary>
  Public DisableViewLargeIcons, DisableViewSmallIcons, DisableViewTiles As Boolean

  Public Sub New(ByVal viewItems As Boolean)
    If Not viewItems Then Return
    ' Five items in this order, each tagged with its View value so that both handlers work from
    ' the tag rather than the caption.
    For Each listView As View In New View() {View.LargeIcon, View.SmallIcon, View.List, View.Details, View.Tile}
      Dim item As New ToolStripMenuItem(listView.ToString()) With {.Tag = listView}
      AddHandler item.Click, AddressOf ViewItem_Click
      ListViewMenu.Items.Add(item)
    Next
    AddHandler ListViewMenu.Opening, AddressOf ListViewMenu_Opening
  End Sub

  Private Sub ListViewMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    For Each item As ToolStripMenuItem In ListViewMenu.Items
      Dim itemView As View = CType(item.Tag, View)
      item.Visible = Not ((itemView = View.LargeIcon AndAlso DisableViewLargeIcons) OrElse (itemView = View.SmallIcon AndAlso DisableViewSmallIcons) OrElse (itemView = View.Tile AndAlso DisableViewTiles))
      ' Ticks the item matching the current view of the control the menu opened on. The cast
      ' requires that control to be a ListView.
      item.Checked = CType(ListViewMenu.SourceControl, ListView).View = itemView
    Next
  End Sub

  Private Sub ViewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Sets the view of the list view the menu was opened on to the clicked item's tagged value.
    CType(ListViewMenu.SourceControl, ListView).View = CType(CType(sender, ToolStripMenuItem).Tag, View)
  End Sub
End Class
