Imports Xunit

''' <summary>
''' Each test opens the statement file that LibraryTests writes (two detail lines) in Document
''' windows, as MDIParent's File > Open does.
''' </summary>
Public Class DocumentTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own parent window and its
    ''' own temporary statement file.
    ''' </summary>
    Private ReadOnly Parent As New MDIParent
    Private ReadOnly FileName As String = LibraryTests.WriteStatementFile()

    Public Sub New()
        Parent.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Parent.Dispose()
    End Sub

    Private Function OpenDocument() As Document
        Parent.OpenFile(FileName)
        ' Opening makes the new child active, so the IsType check both confirms the child is a
        ' Document and returns it.
        Return Assert.IsType(Of Document)(Parent.ActiveMdiChild)
    End Function

    Private Shared Function RowText(ByVal Item As ListViewItem) As String
        ' Joins every cell of a row with tabs, the row shape that Copy and dragging are checked
        ' against below.
        Return String.Join(ControlChars.Tab, Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Cell) Cell.Text))
    End Function

    Private Shared Sub Raise(ByVal EventMethod As String, ByVal Target As Control, ByVal e As EventArgs)
        ' The On... event methods are Protected, so reflection calls them to simulate drag and
        ' mouse events without real input.
        GetType(Control).GetMethod(EventMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    <Fact>
    Public Sub OpenShowsOneRowPerDetailLineUnderTheDetailHeadingsAfterMakingABackup()
        Dim Child As Document = OpenDocument()

        Assert.Equal(FileName, Child.Text)
        Assert.Equal(CType(Child.StatementTransactionFile.ColumnNames("Detail"), ArrayList).Cast(Of String), Child.ListView.Columns.Cast(Of ColumnHeader).Select(Function(Column) Column.Text))
        Assert.Equal(2, Child.ListView.Items.Count)
        ' The list shows 22 columns for the record's 23 fields, so from column 19 on, column i
        ' shows field i+1: for DetailLine("A"), column 19 holds twelve U's (field 20), column 20
        ' twenty V's and column 21 four W's.
        Assert.Equal({"02", "BBB", "UUUUUUUUUUUU", "VVVVVVVVVVVVVVVVVVVV", "WWWW"}, {0, 1, 19, 20, 21}.Select(Function(i) Child.ListView.Items(0).SubItems(i).Text))
        ' Opening also leaves a ".backup" copy of the file beside it.
        Assert.Equal(IO.File.ReadAllText(FileName), IO.File.ReadAllText(FileName & ".backup"))
    End Sub

    <Fact>
    Public Sub SelectAllSelectsEveryRow()
        Dim Child As Document = OpenDocument()
        Parent.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal(2, Child.ListView.SelectedItems.Count)
    End Sub

    <Fact>
    Public Sub CopyPutsTheHeadingLineThenEachSelectedRowWithAllItsFieldsOnTheClipboard()
        Dim Child As Document = OpenDocument()
        ' The heading line ends with a tab before the line break.
        Dim Headings As String = String.Join(ControlChars.Tab, Child.ListView.Columns.Cast(Of ColumnHeader).Select(Function(Column) Column.Text)) & ControlChars.Tab & ControlChars.NewLine

        ' Nothing is selected yet, so Copy yields the heading line alone.
        Child.Copy()
        Assert.Equal(Headings, Clipboard.GetText())

        Child.ListView.Items(1).Selected = True
        Parent.CopyToolStripMenuItem.PerformClick()
        Assert.Equal(Headings & RowText(Child.ListView.Items(1)) & ControlChars.NewLine, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub PastingWhatCopyMadeIntoAnotherDocumentGivesTheSameRows()
        Dim Source As Document = OpenDocument()
        Source.SelectAll()
        Source.Copy()
        Dim Target As Document = OpenDocument()
        Parent.PasteToolStripMenuItem.PerformClick()

        ' Pasted rows follow the target's own two rows, hence four rows and the copies at indices
        ' 2 and 3.
        Assert.Equal(4, Target.ListView.Items.Count)
        Assert.Equal(RowText(Source.ListView.Items(0)), RowText(Target.ListView.Items(2)))
        Assert.Equal(RowText(Source.ListView.Items(1)), RowText(Target.ListView.Items(3)))
    End Sub

    <Fact>
    Public Sub FindSelectsTheNextMatchAfterTheSelectionWrapsToTheTopAndSaysWhenNothingMatches()
        Dim Child As Document = OpenDocument()
        Child.ListView.Items(0).Selected = True

        ' The search starts after the selected row 0, so "02", present in both rows, selects row
        ' 1.
        Assert.True(Child.Find("02"))
        Assert.Equal({1}, Child.ListView.SelectedIndices.Cast(Of Integer))
        ' "GGG" occurs only in row 0 (field 6 of DetailLine("A")), so the search from row 1 wraps
        ' to the top.
        Assert.True(Child.Find("GGG"))
        Assert.Equal({0}, Child.ListView.SelectedIndices.Cast(Of Integer))
        Assert.True(Child.Find("GGG"))
        Assert.Equal({0}, Child.ListView.SelectedIndices.Cast(Of Integer))
        ' No field of either line holds a Z: the second line's letters run only up to F.
        Assert.False(Child.Find("ZZZ"))

        Child.SelectAll()
        ' With every row selected, the match is still found and row 0 stays selected.
        Assert.True(Child.Find("GGG"))
        Assert.True(Child.ListView.Items(0).Selected)
    End Sub

    <Fact>
    Public Sub RowsDraggedOutOfOneDocumentAreAddedToTheOneTheyAreDroppedOn()
        Dim Source As Document = OpenDocument()
        ' With no row selected, the drag text is empty.
        Assert.Equal("", Source.GetItemText(Source.ListView))
        Source.SelectAll()
        Dim Dragged As String = Source.GetItemText(Source.ListView)
        ' Dragged rows are separated by a line feed alone, with none after the last row.
        Assert.Equal(RowText(Source.ListView.Items(0)) & ControlChars.Lf & RowText(Source.ListView.Items(1)), Dragged)

        Dim Target As Document = OpenDocument()
        ' The drag offers both Copy and Move; the assertion below shows that DragEnter picks Copy.
        Dim Drop As New DragEventArgs(New DataObject(DataFormats.Text, Dragged), 0, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
        Raise("OnDragEnter", Target.ListView, Drop)
        Assert.Equal(DragDropEffects.Copy, Drop.Effect)
        Raise("OnDragDrop", Target.ListView, Drop)

        Assert.Equal(4, Target.ListView.Items.Count)
        Assert.Equal(RowText(Source.ListView.Items(0)), RowText(Target.ListView.Items(2)))
        Assert.Equal(RowText(Source.ListView.Items(1)), RowText(Target.ListView.Items(3)))
    End Sub

    <Fact>
    Public Sub SaveAsCopiesTheOpenedFileToTheNewName()
        Dim Child As Document = OpenDocument()
        Child.FileSaveAsTxtFile(FileName & ".saved")
        Assert.Equal(IO.File.ReadAllText(FileName), IO.File.ReadAllText(FileName & ".saved"))
    End Sub

    <Fact>
    Public Sub TheListFillsTheResizedWindowAndARightClickShowsItsMenu()
        Dim Child As Document = OpenDocument()
        Child.Size = New Size(500, 400)
        ' The list fills the child's client area, which is smaller than the 500 by 400 window by
        ' its borders and caption.
        Assert.Equal(New Rectangle(0, 0, 492, 367), Child.ListView.Bounds)

        Raise("OnMouseUp", Child.ListView, New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0))
        Assert.True(Child.ListViewContextMenuStrip.Visible)
        ' Closing the menu keeps it from staying open after the test.
        Child.ListViewContextMenuStrip.Close()
    End Sub
End Class
