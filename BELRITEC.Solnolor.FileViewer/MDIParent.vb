''' <summary>
''' Hosts the statement viewer's child windows and routes the menu commands to them. File &gt; Open
''' reads a file name from a dialog and passes it to OpenFile, which shows it in a new Document
''' child. Save As, Print, Print Preview, Select All, Copy, Paste and Find act only on the active
''' child, and only when that child is a Document. The Forms menu opens Form1 and Form2 as further
''' children.
''' </summary>
Public Class MDIParent

    ''' <summary>
    ''' The active child window when it is a Document, else Nothing, so that a command with no
    ''' Document open does nothing.
    ''' </summary>
    Private ReadOnly Property ActiveDocument() As Document
        Get
            Return TryCast(Me.ActiveMdiChild, Document)
        End Get
    End Property

    ''' <summary>
    ''' Shows the statement file in a new Document window titled with the file name.
    ''' </summary>
    Public Sub OpenFile(ByVal FileName As String)
        Dim ChildForm As New Document
        ' MdiParent is set before Show, so the window opens inside this one rather than as a
        ' top-level window.
        ChildForm.MdiParent = Me
        ChildForm.Text = FileName
        ' Each window gets its own new ExportStatementTransactionsFile, so two windows on the same
        ' file share no file object.
        ChildForm.Show(New BELRITEC.SolnoLor.ExportStatementTransactions.ExportStatementTransactionsFile, FileName)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Using Dialog As New OpenFileDialog
            ' Cancelling the dialog opens nothing.
            If Dialog.ShowDialog(Me) = DialogResult.OK Then OpenFile(Dialog.FileName)
        End Using
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' The check comes before the dialog, so no save dialog appears while no Document is
        ' active.
        If ActiveDocument Is Nothing Then Exit Sub
        Using Dialog As New SaveFileDialog
            If Dialog.ShowDialog(Me) = DialogResult.OK Then ActiveDocument.FileSaveAsTxtFile(Dialog.FileName)
        End Using
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        If ActiveDocument IsNot Nothing Then ActiveDocument.Print()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        If ActiveDocument IsNot Nothing Then ActiveDocument.PrintPreview()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If ActiveDocument IsNot Nothing Then ActiveDocument.SelectAll()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If ActiveDocument IsNot Nothing Then ActiveDocument.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If ActiveDocument IsNot Nothing Then ActiveDocument.Paste()
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        If ActiveDocument Is Nothing Then Exit Sub
        ' InputBox returns an empty string on Cancel, so the length test below treats Cancel like
        ' empty input and shows no message.
        Dim SearchText As String = InputBox("Find what:", "Find")
        ' AndAlso skips Find for empty text; the message appears only when a non-empty search
        ' fails.
        If SearchText.Length > 0 AndAlso Not ActiveDocument.Find(SearchText) Then
            MsgBox("""" & SearchText & """ was not found.", MsgBoxStyle.Information, "Find")
        End If
    End Sub

    Private Sub Form1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form1ToolStripMenuItem.Click
        ' Form1 and Form2 are not Documents, so while one of them is active the Document commands
        ' above do nothing.
        Dim ChildForm As New Form1
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub Form2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form2ToolStripMenuItem.Click
        Dim ChildForm As New Form2
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub
End Class
