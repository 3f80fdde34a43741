Imports System.Reflection
Imports Xunit

' The tests make WinForms controls and load resources, which Mono's WinForms does not take from
' several threads at once: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class AppTests
    ' The program's start: the application object passes its licence check, then makes the
    ' splash and the main window that My.Forms names.
    <Fact>
    Public Sub StartMakesSplashAndMainFormBehindLicenceCheck()
        Dim appType = GetType(ZallaVan.frmSettings).Assembly.GetType("My.MyApplication")
        Dim app = Activator.CreateInstance(appType, True)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        appType.GetMethod("OnCreateSplashScreen", flags).Invoke(app, Nothing)
        appType.GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim base = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Assert.IsType(Of ZallaVan.frmSplash)(base.GetProperty("SplashScreen", flags).GetValue(app))
        Assert.IsType(Of ZallaVan.frmSettings)(base.GetProperty("MainForm", flags).GetValue(app))
    End Sub
End Class
