' Stand-in for the PrintableListView control, which no registry serves: a ListView that prints its
' Title, column headings and rows on PrintDocument pages, to the printer or in a preview.
Namespace PrintableListView
    Public Class PrintableListView
        Inherits ListView

        Private mRow As Integer
        ' Mono's printer graphics drop text that a layout rectangle clips, so cells are trimmed, not clipped.
        Private ReadOnly mCellFormat As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip) With {.Trimming = StringTrimming.EllipsisCharacter}

        Public Property Title As String = ""
        ''' <summary>
        ''' Scales the columns so that together they fill the page's width.
        ''' </summary>
        Public Property FitToPage As Boolean

        Public Sub Print()
            Using Document As PrintDocument = CreateDocument()
                Document.Print()
            End Using
        End Sub

        Public Sub PrintPreview()
            Using Document As PrintDocument = CreateDocument(), Dialog As New PrintPreviewDialog
                Dialog.Document = Document
                Dialog.ShowDialog()
            End Using
        End Sub

        Private Function CreateDocument() As PrintDocument
            Dim Document As New PrintDocument
            Document.DocumentName = Title
            AddHandler Document.BeginPrint, Sub() mRow = 0
            AddHandler Document.PrintPage, AddressOf PrintPage
            Return Document
        End Function

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim Area As Rectangle = e.MarginBounds
            Dim LineHeight As Single = Font.GetHeight(e.Graphics) + 4
            Dim Scale As Single = 1
            Dim TotalWidth As Integer = 0
            For Each Column As ColumnHeader In Columns
                TotalWidth += Column.Width
            Next
            If FitToPage AndAlso TotalWidth > 0 Then Scale = CSng(Area.Width / TotalWidth)

            Dim Top As Single = Area.Top
            Using TitleFont As New Font(Font, FontStyle.Bold)
                e.Graphics.DrawString(Title, TitleFont, Brushes.Black, Area.Left, Top)
                Top += LineHeight * 2
                Dim Headings As New List(Of String)
                For Each Column As ColumnHeader In Columns
                    Headings.Add(Column.Text)
                Next
                DrawRow(e.Graphics, TitleFont, Headings, Area.Left, Top, LineHeight, Scale)
            End Using
            Top += LineHeight

            Do While mRow < Items.Count AndAlso Top + LineHeight <= Area.Bottom
                Dim Cells As New List(Of String)
                For Each Cell As ListViewItem.ListViewSubItem In Items(mRow).SubItems
                    Cells.Add(Cell.Text)
                Next
                DrawRow(e.Graphics, Font, Cells, Area.Left, Top, LineHeight, Scale)
                Top += LineHeight
                mRow += 1
            Loop
            e.HasMorePages = mRow < Items.Count
        End Sub

        Private Sub DrawRow(ByVal Graphics As Graphics, ByVal RowFont As Font, ByVal Cells As List(Of String), ByVal Left As Single, ByVal Top As Single, ByVal LineHeight As Single, ByVal Scale As Single)
            For i As Integer = 0 To Math.Min(Cells.Count, Columns.Count) - 1
                Dim Width As Single = Columns(i).Width * Scale
                Graphics.DrawString(Cells(i), RowFont, Brushes.Black, New RectangleF(Left, Top, Width, LineHeight), mCellFormat)
                Left += Width
            Next
        End Sub
    End Class
End Namespace
