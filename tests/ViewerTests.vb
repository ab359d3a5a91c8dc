Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ViewerTests
    <Fact>
    Public Sub OkWithWrongDetailsKeepsTheDialogOpenAndStoresThemEncrypted()
        Dim Settings As FileViewer.My.MySettings = FileViewer.My.MySettings.Default
        Dim Application As FileViewer.My.MyApplication = FileViewer.My.MyProject.Application
        Using Dialog As New Registration
            Dialog.Show()
            Dialog.LicenseNameTextBox.Text = "A Name"
            Dialog.OrderIDTextBox.Text = "Order 1"
            Dialog.LicenseCodeTextBox.Text = "Code 1"
            Dialog.OK_Button.PerformClick()

            Assert.NotEqual(DialogResult.OK, Dialog.DialogResult)
            Assert.True(Dialog.Visible)
        End Using
        Assert.Equal({"A Name", "Order 1", "Code 1"}, {Application.Decrypt(Settings.RegName), Application.Decrypt(Settings.OrderID), Application.Decrypt(Settings.RegCode)})
        Assert.DoesNotContain("Code 1", Settings.RegCode)
    End Sub

    <Fact>
    Public Sub LeavingAWrongLicenceCodeFlagsItAndABlankOneClearsTheFlag()
        Using Dialog As New Registration
            Dialog.Show()
            Dialog.LicenseCodeTextBox.Text = "wrong"
            Dialog.ValidateChildren()
            Assert.NotEqual("", Dialog.ErrorProvider1.GetError(Dialog.LicenseCodeTextBox))

            Dialog.LicenseCodeTextBox.Text = " "
            Dialog.ValidateChildren()
            Assert.Equal("", Dialog.ErrorProvider1.GetError(Dialog.LicenseCodeTextBox))
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAStatementFileShowsADocumentWithOneRowPerDetailLine()
        Using Parent As New MDIParent
            Parent.Show()
            Dim FileName As String = LibraryTests.WriteStatementFile()
            Parent.OpenFile(FileName)

            Dim Child As Document = Assert.IsType(Of Document)(Parent.ActiveMdiChild)
            Assert.Equal(FileName, Child.Text)
            Assert.Equal(2, Child.ListView.Items.Count)
        End Using
    End Sub
End Class
