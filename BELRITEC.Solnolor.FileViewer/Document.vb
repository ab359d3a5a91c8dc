' Shows the detail records of an export statement transactions file as rows of a printable list
' view, and lets the user copy, paste, drag, find, print and save them. Show(file, name) backs up
' the file, builds the columns from the file's "Detail" column names, then opens the file; each
' AddedDetailRecord event from the held file object appends one row. Copy writes the selected rows
' as tab-separated lines under a header row, and Paste reads that layout back, skipping the
' header. A drag carries the selected rows as Tab and Lf separated text, which the drop handler
' splits back into rows.
Imports BELRITEC.SolnoLor.ExportStatementTransactions
Imports PrintableListView

Public Class Document
    ''' <summary>
    ''' Declared WithEvents so that the AddedDetailRecord handler follows whichever file object is
    ''' assigned here, whether by Show or by the property setter.
    ''' </summary>
    Private WithEvents mvarStatementTransactionFile As New BELRITEC.SolnoLor.ExportStatementTransactions.ExportStatementTransactionsFile

    ''' <summary>
    ''' Loads all settings and shows form
    ''' </summary>
    ''' <param name="StatementTransactionFile">pass StatementTransactionFile from  Page</param>
    ''' <remarks></remarks>
    Public Overloads Sub Show(ByVal StatementTransactionFile As ExportStatementTransactionsFile)

        MyBase.Show()

        mvarStatementTransactionFile = StatementTransactionFile

        ' Headers come from the "Detail" entry of ColumnNames, each 150 wide and centred. Their
        ' order must match the order in which the AddedDetailRecord handler adds cells, or values
        ' sit under the wrong headings.
        Dim ColNames As ArrayList = CType(mvarStatementTransactionFile.ColumnNames.Item("Detail"), ArrayList)

        For intC As Integer = 0 To ColNames.Count - 1

            ListView.Columns.Add(CType(ColNames.Item(intC), String), 150, HorizontalAlignment.Center)

        Next


    End Sub
    Public Overloads Sub Show(ByVal StatementTransactionFile As ExportStatementTransactionsFile, ByVal FileName As String)
        ' The backup is made before the file is opened, so "statement.txt" is first copied to
        ' "statement.txt.backup".
        CopyFileToFile(FileName)
        ' Show(file) must run before Open because it places the file in the WithEvents field, and
        ' the handler receives detail events only from the object held there.
        Show(StatementTransactionFile)
        StatementTransactionFile.Open(FileName)

        For Each L As ColumnHeader In ListView.Columns
            ' A width of -2 sizes each column to its header text, replacing the fixed 150 set by
            ' Show.
            L.Width = -2
        Next
    End Sub
    Public Sub CopyFileToFile(ByVal FileName As String)
        FileCopy(FileName, FileName & ".backup")
    End Sub

    Public Property StatementTransactionFile() As ExportStatementTransactionsFile
        Get
            Return mvarStatementTransactionFile
        End Get
        Set(ByVal value As ExportStatementTransactionsFile)
            ' Assigning here moves the WithEvents handlers to the new object; rows already in the
            ' list stay.
            mvarStatementTransactionFile = value
        End Set
    End Property

    Private Sub Document_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize, so the list follows the form's current Width and Height.
        ListView.SetBounds(0, 0, Me.Width - 8, Me.Height - 33)
    End Sub

    Private Sub mvarStatementTransactionFile_AddedDetailRecord(ByVal DetailRecord As BELRITEC.SolnoLor.ExportStatementTransactions.TransactionsDetailRecord) Handles mvarStatementTransactionFile.AddedDetailRecord

        ' Each record becomes one row of 22 cells: Code as the item text, followed by 21 subitems
        ' in the fixed order below.
        Dim List_Item As ListViewItem = ListView.Items.Add(DetailRecord.Code)
        With List_Item.SubItems

            .Add(DetailRecord.TransCode)
            .Add(DetailRecord.Amount)
            .Add(DetailRecord.Spare)
            .Add(DetailRecord.SerialNumber)
            .Add(DetailRecord.NumericParticulars)
            .Add(DetailRecord.NumericAnalysisCode)
            .Add(DetailRecord.OriginatingDate)
            .Add(DetailRecord.PostedDate)
            .Add(DetailRecord.DueDate)

            .Add(DetailRecord.OriginatingBank)
            .Add(DetailRecord.OriginatingBranch)
            .Add(DetailRecord.InputSource)
            .Add(DetailRecord.OtherPartyAccountBank)

            .Add(DetailRecord.OtherPartyAccountBranch)
            .Add(DetailRecord.OtherPartyAccountAccount)
            .Add(DetailRecord.Suffix)
            .Add(DetailRecord.Spare2)

            .Add(DetailRecord.AlphaParticulars)
            .Add(DetailRecord.AlphaReference)
            .Add(DetailRecord.OtherPartyName)
            .Add(DetailRecord.Blank)

        End With

    End Sub
    Public Sub Copy()
        ' Only selected rows are copied, and a header row always comes first, so with nothing
        ' selected the clipboard gets just the headers.
        CopyListViewSelectedItemsToClipboard(ListView)
    End Sub

    Private Sub CopyListViewToClipboard(ByVal lv As ListView)
        Dim sb As New System.Text.StringBuilder
        For RunningCount As Integer = 0 To lv.Columns.Count - 1
            sb.Append(lv.Columns(RunningCount).Text)
            sb.Append(ControlChars.Tab)
        Next
        sb.Append(ControlChars.NewLine)


        For RunningCount As Integer = 0 To lv.Items.Count - 1

            For rcount As Integer = 0 To lv.Columns.Count - 2
                sb.Append(lv.Items(RunningCount).SubItems(rcount).Text)
                sb.Append(ControlChars.Tab)
            Next
            sb.Append(ControlChars.NewLine)

        Next
        My.Computer.Clipboard.SetText(sb.ToString)
    End Sub
    ''' <summary>
    ''' Builds the layout that Paste expects: a header row with a trailing Tab, then one
    ''' CrLf-terminated row per selected item. For columns A,B and a selected row x,y the text is
    ''' "A" Tab "B" Tab CrLf "x" Tab "y" CrLf.
    ''' </summary>
    Private Sub CopyListViewSelectedItemsToClipboard(ByVal lv As ListView)
        Dim sb As New System.Text.StringBuilder
        For RunningCount As Integer = 0 To lv.Columns.Count - 1
            sb.Append(lv.Columns(RunningCount).Text)
            sb.Append(ControlChars.Tab)
        Next
        sb.Append(ControlChars.NewLine)

        For RunningCount As Integer = 0 To lv.SelectedItems.Count - 1

            ' Every column is copied, as in the header row.
            For rcount As Integer = 0 To lv.Columns.Count - 1
                ' Each selected item needs a subitem for every column, because indexing runs to
                ' Columns.Count - 1.
                sb.Append(lv.SelectedItems(RunningCount).SubItems(rcount).Text)
                sb.Append(ControlChars.Tab)
            Next
            ' strip last vbTab
            sb.Remove(sb.Length - 1, 1)
            sb.Append(ControlChars.NewLine)

        Next
        My.Computer.Clipboard.SetText(sb.ToString)
    End Sub
    Public Sub SelectAll()
        For I As Integer = 0 To ListView.Items.Count - 1
            ' Selecting every item lets Copy or a drag take the whole list.
            ListView.Items(I).Selected = True
        Next
    End Sub
    Public Sub Print()
        ' The form caption is copied to the print title on each call, so the printout uses the
        ' window's current name.
        ListView.Title = Me.Text
        ListView.Print()
    End Sub
    Public Sub PrintPreview()
        ListView.Title = Me.Text
        ListView.PrintPreview()
    End Sub
    Public Sub FileSaveAsTxtFile(ByVal FileName As String)
        ' Saving copies the file loaded from disk, not the list, so rows added by Paste or by a
        ' drop are left out. If FilePath is Nothing or blank after trimming, nothing is written.
        If Not StatementTransactionFile.FilePath Is Nothing Then

            If StatementTransactionFile.FilePath.Trim.Length > 0 Then

                FileCopy(StatementTransactionFile.FilePath, FileName)
            End If
        End If

    End Sub
    Public Function GetItemText(ByVal lv As ListView) As String
        Dim lvi As ListViewItem
        Dim z As Integer

        ' With no selection this returns an empty string, which the drag handler treats as nothing
        ' to drag.
        If lv.SelectedIndices.Count <= 0 Then
            GetItemText = ""
            Exit Function
        End If
        Dim ItemText As String

        'Now we start building the item with the subitems.
        'ItemText=Field1 Tab Field2 Tab Field3 Tab Field4 where Field1 is subitem 0 ...

        ItemText = ""

        ' Fields are joined by Tab and rows by Lf, so a "," or "|" in a field stays in that field.
        ' For example, rows {a,b} and {c,d} give "a" Tab "b" Lf "c" Tab "d".
        For Each lvi In lv.SelectedItems
            For z = 0 To lvi.SubItems.Count - 1
                ItemText = ItemText + lvi.SubItems(z).Text + ControlChars.Tab
            Next
            ItemText = ItemText.Substring(0, ItemText.Length - 1)
            ItemText = ItemText + ControlChars.Lf
            ' DoEvents lets the window process messages between rows while a large selection is
            ' joined.
            My.Application.DoEvents()
        Next

        ' The final Lf is removed because the drop handler adds a row for every Lf-separated part,
        ' and a trailing Lf would add an empty row.
        ItemText = ItemText.Substring(0, ItemText.Length - 1)
        Return ItemText

    End Function
    Private Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView.ItemDrag
        'Give us something to drag
        Dim s As String = GetItemText(ListView)
        If s = "" Then Exit Sub

        ' Nothing here removes the dragged rows afterwards, so dropping them back on this list
        ' adds copies.
        ListView.DoDragDrop(s, DragDropEffects.Copy Or DragDropEffects.Move)
    End Sub
    Dim ListViewMouseIsDown As Boolean = False
    Private Sub ListView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ListViewMouseIsDown = True
    End Sub

    Private Sub ListView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragEnter
        'Can we deal with this?
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragDrop
        'Add the dropped items.
        Dim DroppedText As String
        DroppedText = e.Data.GetData(DataFormats.Text).ToString

        Dim Rows() As String
        Dim Fields() As String
        Dim z As Long
        ' Reverses the GetItemText layout: each Lf-separated part becomes a row, and its
        ' Tab-separated fields become the cells. For example, "a" Tab "b" Lf "c" gives rows {a,b}
        ' and {c}.
        Rows = DroppedText.Split(ControlChars.Lf)
        For z = 0 To Rows.Length - 1
            Fields = Rows(z).Split(ControlChars.Tab)
            ListView.Items.Add(New ListViewItem(Fields, 0))
        Next z

    End Sub
    Public Sub Paste()

        'Paste from clipboard into Display 
        'Read Text from clipboard 
        Dim ClipBoardText As String = My.Computer.Clipboard.GetText
        ' The Replace below strips any Lf left at the start of a line's first field, so rows come
        ' out the same whether the split uses CrLf or only its Cr.
        Dim Lines() As String = ClipBoardText.Split(ControlChars.CrLf)
        'Vital - Loop Starts with row 1 to skip header row of listview (this statetement 
        'assumes header of listview and clipboard text to be same)  
        Dim Columns() As String 

        ' Index 0 is the header row and the last part is whatever follows the final CrLf, so both
        ' are skipped. "H" CrLf "x" CrLf "y" CrLf splits into four parts, and rows 1 and 2 (x and
        ' y) are added.
        For RowCount As Long = 1 To Lines.Length - 2
            'Get a row of Clipboard 
            Columns = Lines(RowCount).Split(ControlChars.Tab)
            'Loop through vbtabs and get colum values.
            Columns(0) = Replace(Columns(0), ControlChars.Lf, "")
            ListView.Items.Add(New ListViewItem(Columns, 0))

        Next
    End Sub
    Public Function Find(ByVal strSearchText As String) As Boolean

        Dim found As Boolean = False
        Dim lvi As ListViewItem

        Dim OldMultiSelect As Boolean
        OldMultiSelect = ListView.MultiSelect

        ' With MultiSelect off, selecting the match clears the earlier selection; the old setting
        ' is restored before returning.
        ListView.MultiSelect = False


        ' The search starts just after the last selected index, or at 0 when nothing is selected
        ' or the last item is selected. With 10 items and index 3 selected, it starts at 4.
        If ListView.SelectedIndices.Count > 0 Then
            If ListView.SelectedIndices(ListView.SelectedIndices.Count - 1) <> ListView.Items.Count() - 1 Then
                ' Passing True makes FindItemWithText check subitems too, matching text that
                ' begins with the search string.
                lvi = ListView.FindItemWithText(strSearchText, True, ListView.SelectedIndices(ListView.SelectedIndices.Count - 1) + 1)
            Else
                lvi = ListView.FindItemWithText(strSearchText, True, 0)
            End If
        Else
            lvi = ListView.FindItemWithText(strSearchText, True, 0)
        End If

        If Not lvi Is Nothing Then
            ' TopItem scrolls the match to the top of the visible list.
            ListView.TopItem = lvi
            lvi.Selected = True
            found = True
        Else
            ' A miss from the start index is retried from 0, so with index 3 selected a match in
            ' items 0 to 3 is still found.
            lvi = ListView.FindItemWithText(strSearchText, True, 0)
            If Not lvi Is Nothing Then
                ListView.TopItem = lvi
                lvi.Selected = True
                found = True
            End If
        End If
        ListView.MultiSelect = OldMultiSelect
        Return found

    End Function

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        SelectAll()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Paste()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Copy()
    End Sub

    Private Sub ListView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The context menu opens at the click point, given in ListView coordinates.
            ListView.ContextMenuStrip.Show(ListView, New Point(e.X, e.Y))
        End If
    End Sub

End Class
