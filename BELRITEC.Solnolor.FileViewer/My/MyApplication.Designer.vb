Option Strict On
Option Explicit On

Imports System.Text
Imports System.Security.Cryptography

Namespace My

    Partial Friend Class MyApplication

        Private Const ProductID As String = "18873-3"
        Private Const RegHelpLink As String = ""
        Private Const ProductBuyNowURL As String = "http://www.regnow.com/softsell/nph-softsell.cgi?item=18873-3 "

        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            If Not My.Computer.Network.IsAvailable Then
                MsgBox("You have lost network connectivity", MsgBoxStyle.OkOnly)
            Else
                MsgBox("Network connectivity established", MsgBoxStyle.OkOnly)
            End If
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            My.Application.Log.WriteException(e.Exception, TraceEventType.Critical, "Application shut down at " & My.Computer.Clock.GmtTime.ToString())
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BELRITEC.Solnolor.FileViewer.MDIParent
        End Sub
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.DoRegistrationCheck()
            Me.SplashScreen = Global.BELRITEC.Solnolor.FileViewer.SplashScreen
        End Sub


        Public Sub DoRegistrationCheck()

            ' Validate current registration
            If My.Settings.RegCode.Length = 0 Or CheckLicense(My.Settings.RegCode) = False Then
                ' Show registration form if code is not stored or is invalid
                My.Forms.Registration.ShowDialog()
                If CheckLicense(My.Settings.RegCode) = False Then
                    ' User cancelled registration - exit app.
                    MessageBox.Show("The license details entered are not correct! Shutting down application.", "Product License Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    System.Windows.Forms.Application.Exit()
                    End
                End If
            End If
        End Sub

        Public Function CheckLicense(ByVal strLicenseCode As String) As Boolean

            If strLicenseCode.Length = 0 Then Return False

            Dim byToHash() As Byte
            Dim productSalt As New Guid("00000000-0000-0000-0000-000000000000")
            byToHash = (New UTF8Encoding).GetBytes(productSalt.ToString & Decrypt(My.Settings.RegName) & Decrypt(My.Settings.OrderID) & ProductID)
            Dim md5 As MD5 = New MD5CryptoServiceProvider
            Dim byHashed As Byte() = md5.ComputeHash(byToHash)
            Dim strLicense As String = Convert.ToBase64String(byHashed)

            If strLicense = Decrypt(My.Settings.RegCode) Then Return True
            Return False
        End Function

        Public Function Encrypt(ByVal plainText As String) As String
            Dim encryptionObject As New Cypher
            Return encryptionObject.Encrypt(plainText)
        End Function

        Public Function Decrypt(ByVal inputString As String) As String
            Dim decryptionObject As New Cypher
            Return decryptionObject.Decrypt(inputString)
        End Function

        Public Function getProductID() As String
            Return ProductID
        End Function

        Public Function getRegHelpLink() As String
            Return RegHelpLink
        End Function
        Public Function getProductBuyNowURL() As String
            Return ProductBuyNowURL
        End Function
    End Class


End Namespace
