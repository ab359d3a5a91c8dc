Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ViewerTests
    <Fact>
    Public Sub OkWithWrongDetailsKeepsTheDialogOpenAndStoresThemEncrypted()
        ' The test writes to the process-wide default settings, which later tests in this process
        ' will see.
        Dim Settings As FileViewer.My.MySettings = FileViewer.My.MySettings.Default
        Dim Application As FileViewer.My.MyApplication = FileViewer.My.MyProject.Application
        Using Dialog As New Registration
            Dialog.Show()
            Dialog.LicenseNameTextBox.Text = "A Name"
            Dialog.OrderIDTextBox.Text = "Order 1"
            Dialog.LicenseCodeTextBox.Text = "Code 1"
            ' Wrong details leave the dialog open without an OK result, yet they are already
            ' saved.
            Dialog.OK_Button.PerformClick()

            Assert.NotEqual(DialogResult.OK, Dialog.DialogResult)
            Assert.True(Dialog.Visible)
        End Using
        ' Decrypt turns each stored setting back into what was typed, and the check below shows
        ' the stored code is not the plain text.
        Assert.Equal({"A Name", "Order 1", "Code 1"}, {Application.Decrypt(Settings.RegName), Application.Decrypt(Settings.OrderID), Application.Decrypt(Settings.RegCode)})
        Assert.DoesNotContain("Code 1", Settings.RegCode)
    End Sub

    <Fact>
    Public Sub LeavingAWrongLicenceCodeFlagsItAndABlankOneClearsTheFlag()
        Using Dialog As New Registration
            Dialog.Show()
            Dialog.LicenseCodeTextBox.Text = "wrong"
            ' ValidateChildren raises the text box's validation without moving focus.
            Dialog.ValidateChildren()
            Assert.NotEqual("", Dialog.ErrorProvider1.GetError(Dialog.LicenseCodeTextBox))

            ' A code of only a space counts as blank and clears the error.
            Dialog.LicenseCodeTextBox.Text = " "
            Dialog.ValidateChildren()
            Assert.Equal("", Dialog.ErrorProvider1.GetError(Dialog.LicenseCodeTextBox))
        End Using
    End Sub

    <Fact>
    Public Sub TheFormsMenuOpensThePeopleListWithItsSevenColumns()
        Using Parent As New MDIParent
            Parent.Show()
            Parent.Form1ToolStripMenuItem.PerformClick()

            Assert.IsType(Of Form1)(Parent.ActiveMdiChild)
            ' The first control of the child is taken to be its list.
            Assert.Equal(7, CType(Parent.ActiveMdiChild.Controls(0), ListView).Columns.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EachClickOfButton1Appends101NewGuids()
        Using GuidForm As New Form2
            GuidForm.Show()
            ' The existing line and its break must survive the click.
            GuidForm.TextBox1.Text = "kept" & vbCrLf
            GuidForm.Button1.PerformClick()

            ' RemoveEmptyEntries drops blank lines, so only the kept line and the new GUIDs
            ' remain.
            Dim Lines() As String = GuidForm.TextBox1.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal("kept", Lines(0))
            ' Each new line must parse as a GUID, and all 101 must differ.
            Assert.Equal(101, Lines.Skip(1).Select(Function(Line) Guid.Parse(Line)).Distinct().Count())
        End Using
    End Sub
End Class
