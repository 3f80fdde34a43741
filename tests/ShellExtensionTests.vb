Imports System.IO
Imports System.Text
Imports QuavaVex
Imports Xunit

' These tests change XDG_CONFIG_HOME (Mono's AppData) for the whole process, so they run alone.
<CollectionDefinition("ShellExtension", DisableParallelization:=True)>
Public Class ShellExtensionCollection
End Class

' The context-menu extension as Explorer drives it through the SharpShell stand-in: the host gives
' a selection or a folder background, asks for the menu (CanShowMenu, then CreateMenu) and clicks
' its entry. AppData points at a fresh temp folder; swgde is any program started under that name.
<Collection("ShellExtension")>
Public Class ShellExtensionTests
    Implements IDisposable

    Private ReadOnly _Root As String = Path.Combine(Path.GetTempPath(), "ShellExtensionTests-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly _OldConfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
    Private ReadOnly _Files As String()
    Private _Swgde As Process

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(_Root, "files"))
        _Files = {Path.Combine(_Root, "files", "a.txt"), Path.Combine(_Root, "files", "b.txt")}
        For Each f In _Files
            File.WriteAllText(f, "x")
        Next
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(_Root, "config"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If _Swgde IsNot Nothing Then _Swgde.Kill() : _Swgde.WaitForExit()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", _OldConfig)
        Directory.Delete(_Root, True)
    End Sub

    Private Shared Function DataFile(name As String) As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TelvaLin (Modern Software Technology)", "TelvaLin Swift Gadget", name)
    End Function

    Private Function Written(name As String) As String
        Return If(File.Exists(DataFile(name)), File.ReadAllText(DataFile(name)), Nothing)
    End Function

    Private Shared Function AskForMenu(selection As String(), folder As String) As ContextMenuStrip
        Dim extension As New clsTelvaLinSwiftGadgetShllExt
        extension.Initialize(selection, folder)
        Return extension.QueryContextMenu()
    End Function

    Private Sub StartSwgde()
        Dim exe = Path.Combine(_Root, "swgde")
        File.Copy("/bin/sleep", exe)
        _Swgde = Process.Start(New ProcessStartInfo(exe, "100") With {.UseShellExecute = False})
        Assert.True(Threading.SpinWait.SpinUntil(Function() Process.GetProcessesByName("swgde").Any(), 5000))
    End Sub

    Private Shared Function Decoded(cmd As String) As String
        Return Encoding.Unicode.GetString(Convert.FromBase64String(cmd))
    End Function

    <Fact>
    Public Sub MenuOffersOneEntryAndWritesCursorPosition()
        Dim menu = AskForMenu(_Files, "")

        Assert.Equal({"TelvaLin Swift Gadget"}, menu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal(Control.MousePosition.X & ";" & Control.MousePosition.Y, Written("pnt.dll"))
    End Sub

    <Fact>
    Public Sub ClickWithSwgdeRunningHandsSelectionOver()
        StartSwgde()
        Dim menu = AskForMenu(_Files, "")
        menu.Items(0).PerformClick()

        Assert.Equal(_Files, Written("List.dll").Split({vbNewLine}, StringSplitOptions.None))
        Assert.Equal("", Written("Path.dll"))
        Assert.Equal(New TelvaLinSecurity().EncryptTextU(53, 2), Written("Cmd.dll"))
        Assert.Equal("53;2", Decoded(Written("Cmd.dll")))

        ' A List.dll that can't be written (a folder stands in its place) ends the click after a
        ' few tries, and no Cmd.dll is left for swgde to act on.
        File.Delete(DataFile("List.dll"))
        Directory.CreateDirectory(DataFile("List.dll"))
        Assert.True(Task.Run(Sub() menu.Items(0).PerformClick()).Wait(10000))
        Assert.Null(Written("Cmd.dll"))
    End Sub

    <Fact>
    Public Sub BackgroundClickHandsFolderOverAsCode54()
        StartSwgde()
        Dim folder = Path.GetDirectoryName(_Files(0))
        AskForMenu({}, folder).Items(0).PerformClick()

        Assert.Equal(folder, Written("List.dll"))
        Assert.Equal("54;1", Decoded(Written("Cmd.dll")))
    End Sub

    ' The click asks with a modal MessageBox; a timer on the same thread answers "No" by clicking
    ' that button (under Mono the box is a Form listed in Application.OpenForms).
    <Fact>
    Public Sub ClickWithoutSwgdeAsksToRestartAndNoWritesNothing()
        Assert.Empty(Process.GetProcessesByName("swgde"))
        Dim menu = AskForMenu(_Files, "")
        Dim asked As String = Nothing
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).ToList()
                    Dim no = box.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "No")
                    If no Is Nothing Then Continue For
                    answer.Stop()
                    asked = box.Text
                    no.PerformClick()
                Next
            End Sub
        answer.Start()
        menu.Items(0).PerformClick()

        Assert.Equal("TelvaLin Swift Gadget", asked)
        Assert.True(menu.IsDisposed)
        Assert.Null(Written("List.dll"))
        Assert.Null(Written("Path.dll"))
        Assert.Null(Written("Cmd.dll"))
    End Sub
End Class
