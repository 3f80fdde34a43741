' Configures the Windows Forms application host. It runs as a single instance with Windows
' authentication, shows frmSplash during startup, and uses frmSettings as the main form.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Friend Class MyApplication

        Shared Sub New()
            ' This runs once before any instance is built; Validate throws a LicenseException when
            ' no valid license is granted for MyApplication, which stops startup.
            LicenseManager.Validate(GetType(MyApplication))
        End Sub

        Public Sub New()
            MyBase.New(AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.frmSettings
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = My.Forms.frmSplash
        End Sub

    End Class
End Namespace
