''' <summary>
''' Form whose Load handler is empty, so it runs no startup code of its own.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
