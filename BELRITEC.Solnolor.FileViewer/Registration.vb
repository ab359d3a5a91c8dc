''' <summary>
''' Registration dialog that saves an entered license code, license name and order ID, encrypted, to
''' the user settings, and closes with OK only when the stored code passes the application's license
''' check. The code box is checked again on validation so that a bad code shows an error icon early.
''' </summary>
Public Class Registration

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' All three settings are overwritten before the check, so a rejected entry still replaces
        ' earlier values.
        My.Settings.RegCode = My.Application.Encrypt(LicenseCodeTextBox.Text)
        My.Settings.RegName = My.Application.Encrypt(LicenseNameTextBox.Text)
        My.Settings.OrderID = My.Application.Encrypt(OrderIDTextBox.Text)

        ' On failure the dialog stays open without a message here.
        If My.Application.CheckLicense(My.Settings.RegCode) Then

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PurchaseOnlineButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseOnlineButton.Click
        System.Diagnostics.Process.Start(My.Application.getProductBuyNowURL)
    End Sub

    Private Sub LicenseCodeTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles LicenseCodeTextBox.Validated


        ' Whitespace-only input counts as empty and clears the error instead of flagging it.
        If Trim(LicenseCodeTextBox.Text).Length > 0 Then
            If My.Application.CheckLicense(Me.LicenseCodeTextBox.Text) Then
                ErrorProvider1.Clear()
            Else
                Me.ErrorProvider1.SetError(Me.LicenseCodeTextBox, "Incorrect License Code has been entered. Please make sure all information entered is correct such as License Name, Order ID and License Code.")

            End If
        Else
            ErrorProvider1.Clear()

        End If


    End Sub

    Private Sub Registration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub HelpLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
        System.Diagnostics.Process.Start(My.Application.getRegHelpLink)

    End Sub
End Class
