''' <summary>
''' Each Button1 click appends new GUID strings to TextBox1, keeping the text already there.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both bounds are inclusive, so each click adds 101 CRLF-terminated lines.
        For i As Long = 0 To 100
            TextBox1.Text &= Guid.NewGuid.ToString & vbCrLf
        Next
    End Sub
End Class
