Imports System.Drawing.Printing
Imports ListViewMethods

''' <summary>The helper libraries: list sorting (011), recent-file list (013), folders and text (016).</summary>
Public Class HelperPartsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a folder of its own in the temp folder, as xUnit builds a new instance for
    ''' every test, and the GUID in the name keeps runs apart.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "lp-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The folder is deleted with everything under it, and then stray files whose names begin
        ' with the folder's name are deleted too.
        Directory.Delete(folder, True)
        ' A path written with "\" on a system that keeps it in the name lands beside the folder.
        For Each f In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(folder) & "*")
            File.Delete(f)
        Next
    End Sub

    ' The first click on a column sorts it from small to large, numbers by value (9 before 10);
    ' the second click on the same column turns the order round. Text goes letter by letter and a
    ' text that begins another comes first.
    <Theory>
    <InlineData("10,9,100", "9,10,100", "100,10,9")>
    <InlineData("b,ab,a,abc", "a,ab,abc,b", "b,abc,ab,a")>
    Public Sub ListView_column_click_sorts_and_second_click_reverses(items As String, first As String, second As String)
        Dim list As New ListView
        list.Columns.Add("Value")
        For Each item In items.Split(","c)
            list.Items.Add(item)
        Next
        ' Reading Handle creates the list's native window before the sort runs on it.
        Dim handle = list.Handle
        ' Column 0 is the only column, and each click is a new ColumnClickEventArgs for it, so
        ' "10,9,100" becomes "9,10,100" and then "100,10,9".
        ListViewSorter.SortListViewColumn(list, New ColumnClickEventArgs(0))
        Assert.Equal(first, Texts(list))
        ListViewSorter.SortListViewColumn(list, New ColumnClickEventArgs(0))
        Assert.Equal(second, Texts(list))
    End Sub

    ''' <summary>
    ''' Adds nothing to ListView, so only its type differs from a plain list.
    ''' </summary>
    Private Class OtherListView
        Inherits ListView
    End Class

    <Fact>
    Public Sub ListView_sorting_refuses_a_derived_control()
        Dim list As New OtherListView
        list.Columns.Add("Value")
        list.Items.Add("b")
        list.Items.Add("a")
        Dim handle = list.Handle
        ' The sorter shows one box titled "Error", which is answered OK; the items stay in the
        ' order they were added, "b,a".
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() ListViewSorter.SortListViewColumn(list, New ColumnClickEventArgs(0)))
        Assert.Equal({"Error"}, boxes)
        Assert.Equal("b,a", Texts(list))
    End Sub

    ''' <summary>
    ''' Joins the item texts in display order with commas, the same form as the InlineData strings.
    ''' </summary>
    Private Shared Function Texts(list As ListView) As String
        Return String.Join(",", list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Function

    ''' <summary>
    ''' The limit is the most entries kept, and the list is stored in this test's folder. The
    ''' handler does nothing, but SavedList's test at 142 shows that saving without one throws.
    ''' </summary>
    Private Function NewRecentList(limit As Integer) As RecentFileList.RecentFileList
        Return New RecentFileList.RecentFileList(limit) With {.AppDataFolder = folder, .MenuItemName = New ToolStripMenuItem("Recent"), .ClickEventHandler = Sub(s, e) Return}
    End Function

    Private Function SavedList() As String
        ' The path is joined with "\" rather than Path.Combine; Recent.txt holds one path per
        ' line, oldest first.
        Return String.Join(",", File.ReadAllLines(folder & "\Recent.txt"))
    End Function

    <Fact>
    Public Sub RecentFiles_keep_the_newest_up_to_the_limit_and_list_them_newest_first()
        Dim recent = NewRecentList(3)
        ' With a limit of 3, the list goes a, then a,b, then a,b,c; b again changes nothing, and d
        ' drops a.
        For Each path In {"a.ucf", "b.ucf", "c.ucf", "b.ucf", "d.ucf"}
            recent.SaveRecentFile(path, "")
        Next
        ' b saved again keeps its place; d pushes out the oldest, a.
        Assert.Equal("b.ucf,c.ucf,d.ucf", SavedList())
        ' Saving e with "d.ucf" as the second argument leaves only c and e, so b and d both drop
        ' out of the file.
        recent.SaveRecentFile("e.ucf", "d.ucf")
        Assert.Equal("c.ucf,e.ucf", SavedList())

        ' A second list reading the same folder shows the file loads back. Its menu lists the
        ' newest first (e, then c), ends with "Clear All Items" and is enabled.
        Dim other = NewRecentList(3)
        other.LoadRecentFiles()
        Dim items = other.MenuItemName.DropDownItems.Cast(Of ToolStripItem)().ToList()
        Assert.Equal({"e.ucf", "c.ucf"}, items.Take(2).Select(Function(i) CStr(i.Tag)))
        Assert.Equal("Clear All Items", items.Last().Text)
        Assert.True(other.MenuItemName.Enabled)
    End Sub

    <Fact>
    Public Sub RecentFiles_clear_deletes_the_list_and_empties_the_menu()
        Dim recent = NewRecentList(6)
        recent.SaveRecentFile("a.ucf", "")
        ' The last menu item is "Clear All Items", as the test before shows.
        Dim clear = recent.MenuItemName.DropDownItems.Cast(Of ToolStripItem)().Last()
        ' Two boxes open, and both are answered Yes; afterwards the file is gone and the menu is
        ' empty and disabled.
        Dim boxes = Dialogs.Answer(DialogResult.Yes, Sub() clear.PerformClick())
        Assert.Equal({"Recent File List", "Recent File List"}, boxes)
        Assert.False(File.Exists(folder & "\Recent.txt"))
        Assert.Equal(0, recent.MenuItemName.DropDownItems.Count)
        Assert.False(recent.MenuItemName.Enabled)
    End Sub

    <Fact>
    Public Sub RecentFiles_save_needs_a_click_handler()
        Dim recent = NewRecentList(6)
        recent.ClickEventHandler = Nothing
        Assert.Throws(Of NullReferenceException)(Sub() recent.SaveRecentFile("a.ucf", ""))
    End Sub

    <Theory>
    <InlineData("file", True, False)>
    <InlineData("folder", False, True)>
    <InlineData("missing", False, False)>
    Public Sub FileExists_and_DirectoryExists_tell_files_from_folders(kind As String, isFile As Boolean, isFolder As Boolean)
        ' The file and the folder are both made on every run, and "missing" names neither, so each
        ' case checks one kind against both functions.
        File.WriteAllText(Path.Combine(folder, "file"), "x")
        Directory.CreateDirectory(Path.Combine(folder, "folder"))
        Dim target As String = Path.Combine(folder, kind)
        Assert.Equal(isFile, FileFunctions.FileExists(target))
        Assert.Equal(isFolder, FileFunctions.DirectoryExists(target))
    End Sub

    <Fact>
    Public Sub ListAllFolders_lists_the_subfolders_or_returns_false()
        Directory.CreateDirectory(Path.Combine(folder, "one"))
        Directory.CreateDirectory(Path.Combine(folder, "two", "inner"))
        Dim box As New ListBox
        ' Only the direct subfolders are listed, so "inner" is left out. The order is not relied
        ' on, hence OrderBy. A RichTextBox works as well, and a folder that does not exist gives
        ' False.
        Assert.True(FileFunctions.ListAllFolders(folder, box))
        Assert.Equal({Path.Combine(folder, "one"), Path.Combine(folder, "two")}, box.Items.Cast(Of String)().OrderBy(Function(s) s))
        Dim rich As New RichTextBox
        Assert.True(FileFunctions.ListAllFolders(Path.Combine(folder, "two"), rich))
        Assert.Equal(Path.Combine(folder, "two", "inner"), rich.Text.Trim())
        Assert.False(FileFunctions.ListAllFolders(Path.Combine(folder, "missing"), box))
    End Sub

    <Fact>
    Public Sub PrintText_refuses_empty_text()
        Assert.Throws(Of ArgumentException)(Sub() FileFunctions.Text.PrintText("", "Empty", False))
    End Sub

    ''' <summary>Prints pages on a bitmap, as no printer is to be had here.</summary>
    Private Class PageCounter
        Inherits FileFunctions.Text.TextPrint

        Public Sub New(text As String)
            MyBase.New(text)
        End Sub

        ''' <summary>
        ''' Calls OnBeginPrint once and then OnPrintPage until a page sets HasMorePages to False.
        ''' The count stops at 100 so that a page that never ends cannot loop for ever.
        ''' </summary>
        Public Function PrintedPages() As Integer
            Dim pages As Integer = 0
            Using picture As New Drawing.Bitmap(400, 300), graphics = Drawing.Graphics.FromImage(picture)
                OnBeginPrint(New PrintEventArgs())
                Dim page As PrintPageEventArgs
                Do
                    ' The page has a 400 x 300 bounds and a 360 x 260 margin area. It is built
                    ' anew each time because HasMorePages is read from that page's own arguments.
                    page = New PrintPageEventArgs(graphics, New Drawing.Rectangle(20, 20, 360, 260), New Drawing.Rectangle(0, 0, 400, 300), Nothing)
                    OnPrintPage(page)
                    pages += 1
                Loop While page.HasMorePages AndAlso pages < 100
            End Using
            Return pages
        End Function
    End Class

    ' 100 lines of 10-point text at about 15 pixels a line need about 1500 pixels, and a page whose
    ' margins are 260 pixels high holds about 17 lines, so six pages or so; one line fits on one page.
    <Theory>
    <InlineData(100, 4, 10)>
    <InlineData(1, 1, 1)>
    Public Sub TextPrint_prints_the_text_over_as_many_pages_as_it_needs(lines As Integer, least As Integer, most As Integer)
        ' The lines are joined with vbNewLine, and the wide range from 4 to 10 allows for how
        ' fonts measure on different systems.
        Dim text As String = String.Join(vbNewLine, Enumerable.Range(1, lines).Select(Function(i) "Line " & i))
        Assert.InRange(New PageCounter(text).PrintedPages(), least, most)
    End Sub
End Class
