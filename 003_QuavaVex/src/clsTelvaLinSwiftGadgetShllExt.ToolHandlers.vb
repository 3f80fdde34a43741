' Handles the commands of an Explorer context menu built on SharpShell's SharpContextMenu. Most
' handlers build a list of paths from SelectedItemPaths, or from FolderPath when nothing is
' selected. Some reduce those paths to names or drop folders, then pass the list to Command with a
' Sections value and sometimes an extra argument. After Command returns, many handlers dispose
' _MainContainer, and often _MainMenu as well. A second group starts Windows tools directly
' through Process.Start or RunPrc; most failures are appended to log.txt under
' mduPublicCodes.BasePath, while a few handlers discard them.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports SharpShell.Attributes
Imports SharpShell.SharpContextMenu
Imports System.Linq
Imports System.Security.Cryptography
Imports SharpShell.SharpPropertySheet
Imports IconLib
Imports System.Drawing
Imports Microsoft.VisualBasic.FileIO


Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpContextMenu

#Region "RFS"
#End Region

#Region "RFS"
#End Region

#Region "FSU"
    ''' <summary>
    ''' Works on one path only: the first selected item, or FolderPath when the selection is empty.
    ''' With several items selected, only the first one is sent. Unlike the copy handlers, it leaves
    ''' the menu objects undisposed.
    ''' </summary>
    Public Sub _TelvaLinNotePad()
        Try
            Dim _Items As New List(Of String) With {.Capacity = 0}
            If SelectedItemPaths.Count > 0 Then
                _Items.Add(SelectedItemPaths.First)
            Else
                _Items.Add(FolderPath)
            End If

            Command(_Items, "", Sections.TelvaLinNotePad)
        Catch ex As Exception
            ' Appends (the True argument) a block made of "======> ", the time as yyyy/MM/dd,
            ' three spaces and HH:mm:ss, a line break and the full exception text. Every logging
            ' catch below writes the same format.
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sends one entry per selected path, each converted by _getName, as Sections.CopyNames with an
    ''' empty second argument. An empty selection sends an empty list.
    ''' </summary>
    Private Sub _CopyNames()
        Dim _Items As New List(Of String) With {.Capacity = 0}

        ' The index runs from 0 to Count-1, so ElementAtOrDefault never falls back to Nothing
        ' here. With zero items the range is 0 To -1 and the loop body never runs.
        For i = 0 To SelectedItemPaths.Count - 1
            _Items.Add(_getName(SelectedItemPaths.ElementAtOrDefault(i)))
        Next

        Try
            Command(_Items, "", Sections.CopyNames)
            ' Disposal runs only after Command returns normally; if Command throws, both objects
            ' stay undisposed and the exception is logged.
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike _CopyNames, this uses FileSystem.GetName, which keeps the last path segment whole.
    ''' For example, "C:\Docs\report.txt" becomes "report.txt", and a folder path yields the
    ''' folder's name.
    ''' </summary>
    Private Sub _CopyName_Ext()
        Dim _Items As New List(Of String) With {.Capacity = 0}

        For i = 0 To SelectedItemPaths.Count - 1
            _Items.Add(My.Computer.FileSystem.GetName(SelectedItemPaths.ElementAtOrDefault(i)))
        Next

        Try
            Command(_Items, "", Sections.CopyNames)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sends every selected path unchanged, under the same CopyNames section as the two name
    ''' variants.
    ''' </summary>
    Private Sub _CopyFull()
        Dim _Items As New List(Of String) With {.Capacity = 0}

        For i = 0 To SelectedItemPaths.Count - 1
            _Items.Add(SelectedItemPaths.ElementAtOrDefault(i))
        Next

        Try
            Command(_Items, "", Sections.CopyNames)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' The three "N" handlers build the same lists as _CopyNames, _CopyName_Ext and _CopyFull. They
    ''' differ only in passing "notepad" as the second argument instead of "".
    ''' </summary>
    Private Sub _CopyNamesN()
        Dim _Items As New List(Of String) With {.Capacity = 0}

        For i = 0 To SelectedItemPaths.Count - 1
            _Items.Add(_getName(SelectedItemPaths.ElementAtOrDefault(i)))
        Next

        Try
            Command(_Items, "notepad", Sections.CopyNames)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same list as _CopyName_Ext (file names with extension), sent with "notepad" as the argument.
    ''' </summary>
    Private Sub _CopyName_ExtN()
        Dim _Items As New List(Of String) With {.Capacity = 0}

        For i = 0 To SelectedItemPaths.Count - 1
            _Items.Add(My.Computer.FileSystem.GetName(SelectedItemPaths.ElementAtOrDefault(i)))
        Next

        Try
            Command(_Items, "notepad", Sections.CopyNames)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same full-path list as _CopyFull, sent with "notepad" as the argument.
    ''' </summary>
    Private Sub _CopyFullN()
        Dim _Items As New List(Of String) With {.Capacity = 0}

        For i = 0 To SelectedItemPaths.Count - 1
            _Items.Add(SelectedItemPaths.ElementAtOrDefault(i))
        Next

        Try
            Command(_Items, "notepad", Sections.CopyNames)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Passes SelectedItemPaths itself rather than a copied list, and omits the second argument so
    ''' Command's default applies.
    ''' </summary>
    Private Sub _CustomCopyList()
        Try
            Command(SelectedItemPaths,, Sections.CustomNameCopy)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' sender is late-bound, so its Text is read at run time; a menu item whose text contains
    ''' "Simple" (case-sensitive) takes the first branch. There is no Try here, so any exception
    ''' reaches whoever raised the click.
    ''' </summary>
    Public Sub _NewFolder(sender As Object, e As EventArgs)
        If (sender.Text).Contains("Simple") Then
            If SelectedItemPaths.Count > 0 Then
                Command(SelectedItemPaths,, Sections.NewFolderSimple)
            Else
                Dim _SelectedItems As New List(Of String) With {.Capacity = 0}
                _SelectedItems.Add(FolderPath)
                Command(_SelectedItems,, Sections.NewFolderSimple)
            End If
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Else
            Dim _SelectedItems As New List(Of String) With {.Capacity = 0}
            ' Exactly one selected item is used as both the list entry and the argument; otherwise
            ' FolderPath is used. VB treats Nothing as equal to "", so a null FolderPath also
            ' skips Command. For a multi-item selection with no folder path, nothing is sent, but
            ' the menus are still disposed.
            If SelectedItemPaths.Count = 1 Then
                _SelectedItems.Add(SelectedItemPaths.First)
                Command(_SelectedItems, SelectedItemPaths.First, Sections.NewFolder)
            ElseIf FolderPath <> "" Then
                _SelectedItems.Add(FolderPath)
                Command(_SelectedItems, FolderPath, Sections.NewFolder)
            End If

            _MainContainer.Dispose()
            _MainMenu.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Sends the whole selection under DeleteOnReboot, with no fallback to FolderPath when the
    ''' selection is empty.
    ''' </summary>
    Public Sub _DeleteOnReboot(sender As Object, e As EventArgs)
        Try
            Command(SelectedItemPaths,, Sections.DeleteOnReboot)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the neighbouring handlers, the catch here is empty, so a failure leaves no entry in
    ''' log.txt.
    ''' </summary>
    Public Sub _RunCmd(sender As Object, e As EventArgs)
        Try
            Command(SelectedItemPaths,, Sections.OpenWithCommand)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "SK"
    ''' <summary>
    ''' Disposes only _MainContainer; _MainMenu is left as it is, and _CopyMoveTo and
    ''' _AdvancedResize do the same.
    ''' </summary>
    Private Sub _BasicRename()
        Try
            Command(SelectedItemPaths,, Sections.BasicRename)
            _MainContainer.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub

#End Region

#Region "RFS"
    Private Sub _Settings()
    End Sub
#End Region

#Region "FSU"
    Public Sub _CopyMoveTo()
        Try
            Command(SelectedItemPaths,, Sections.CopyToNewFolder)
            _MainContainer.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub

    ''' <summary>
    ''' sender.tag is resolved late and without regard to case, so the clicked item's Tag becomes
    ''' the argument under CopyToLibrary.
    ''' </summary>
    Public Sub _CopyToLib(sender As Object, e As EventArgs)
        Try
            Command(SelectedItemPaths, sender.tag, Sections.CopyToLibrary)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
#End Region

#Region "FSU"
    ''' <summary>
    ''' The clicked item's visible text becomes the single list entry sent under WindowsTools, so
    ''' renaming that menu item changes what is sent.
    ''' </summary>
    Public Sub _RunNotePad(sender As Object, e As EventArgs)
        Try
            Dim _Items As New List(Of String) With {.Capacity = 0}
            _Items.Add(sender.Text)

            Command(_Items,, Sections.WindowsTools)
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Bare executable names are given without a directory, so Windows resolves where the program
    ''' lives. A start failure is logged and nothing else happens.
    ''' </summary>
    Public Sub _RunWordPad()
        Try
            System.Diagnostics.Process.Start("wordpad.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunCommand()
        Try
            System.Diagnostics.Process.Start("cmd.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunPaint()
        Try
            System.Diagnostics.Process.Start("mspaint.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunCalculator()
        Try
            System.Diagnostics.Process.Start("calc.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Starts the tool through RunPrc with an explicit System32 directory, which gives it the WOW64
    ''' retry described at RunPrc.
    ''' </summary>
    Public Sub _RunSoundRecorder()
        RunPrc("SoundRecorder.exe", "C:\Windows\System32\", True)
    End Sub
    Public Sub _RunSnippingTools()
        RunPrc("SnippingTool.exe", "C:\Windows\System32\", True)
    End Sub
    Public Sub _RunRegistry()
        Try
            System.Diagnostics.Process.Start("regedit.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunOnscreenKeyboard()
        RunPrc("osk.exe", "C:\Windows\System32\", True)
    End Sub
    Public Sub _RunCharMap()
        Try
            System.Diagnostics.Process.Start("charmap.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunMagnifier()
        Try
            System.Diagnostics.Process.Start("magnify.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    ''' <summary>
    ''' Creates the Shell.Application COM object through late binding; its FileRun method opens the
    ''' Windows Run dialog.
    ''' </summary>
    Public Sub _RunRun()
        Try
            Dim _Shell = New Object
            _Shell = CreateObject("Shell.Application")
            _Shell.FileRun()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunDiskCleanUp()
        Try
            System.Diagnostics.Process.Start("cleanmgr.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub
    Public Sub _RunTaskManager()
        Try
            System.Diagnostics.Process.Start("taskmgr.exe")
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub

#End Region

#Region "RFS"
    ''' <summary>
    ''' Tries a plain start first. Only if that throws does it retry: on a 64-bit OS it turns off
    ''' WOW64 file-system redirection for the calling thread, so a 32-bit process reaches the real
    ''' System32 rather than SysWOW64. If turning redirection off returns False, no retry happens
    ''' and nothing is logged. On a 32-bit OS the retry repeats the same call, and only a failure of
    ''' that retry is logged.
    ''' </summary>
    Public Sub RunPrc(_File As String, _Path As String, Optional admin As Boolean = Nothing)
        Try
            System.Diagnostics.Process.Start(_Path & "\" & _File)
        Catch ex As Exception
            Try
                If Environment.Is64BitOperatingSystem Then
                    Dim OldValue As Long = Nothing
                    If Wow64DisableWow64FsRedirection(OldValue) Then
                        Try
                            System.Diagnostics.Process.Start(_Path & "\" & _File)
                        Finally
                            ' Redirection is restored in Finally even if Start throws, so later
                            ' file access on this thread still sees the redirected view.
                            Wow64EnableWow64FsRedirection(OldValue)
                        End Try
                    End If

                Else
                    System.Diagnostics.Process.Start(_Path & "\" & _File)
                End If

            Catch exc As Exception
                My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & exc.ToString & vbCrLf, True)
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' The clicked item's Tag is passed as the argument under ChangeAttribute. The target is the
    ''' selection, or the single FolderPath when nothing is selected.
    ''' </summary>
    Public Sub _ChangeAttribute(sender As Object, e As EventArgs)
        Try
            If SelectedItemPaths.Count > 0 Then
                Command(SelectedItemPaths, sender.Tag, Sections.ChangeAttribute)

            Else
                Dim _SelectedItems As New List(Of String) With {.Capacity = 0}
                _SelectedItems.Add(FolderPath)
                Command(_SelectedItems, sender.Tag, Sections.ChangeAttribute)
            End If

            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub

#End Region

#Region "FSU"
    ''' <summary>
    ''' Keeps only the paths for which IsFolder returns False. If every selected item is a folder,
    ''' an empty list is still sent. Errors are discarded without logging, and no menu objects are
    ''' disposed.
    ''' </summary>
    Public Sub _CheckSum()
        Try
            Dim _SelectedItems As New List(Of String) With {.Capacity = 0}
            For i = 0 To SelectedItemPaths.Count - 1
                If Not IsFolder(SelectedItemPaths.ElementAtOrDefault(i)) Then
                    _SelectedItems.Add(SelectedItemPaths.ElementAtOrDefault(i))
                End If
            Next

            Command(_SelectedItems, "", Sections.TelvaLinCalcChecksum)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selection into a new list before sending it under TelvaLinPack, so Command
    ''' receives a List rather than the shell's collection; _UnPackItems does the same for
    ''' TelvaLinUnpack.
    ''' </summary>
    Public Sub _PackItems()
        Try
            Dim _Items As New List(Of String) With {.Capacity = 0}
            _Items.AddRange(SelectedItemPaths.ToArray)

            Command(_Items,, Sections.TelvaLinPack)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub _UnPackItems()
        Try
            Dim _Items As New List(Of String) With {.Capacity = 0}
            _Items.AddRange(SelectedItemPaths.ToArray)

            Command(_Items,, Sections.TelvaLinUnpack)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "RFS"
    Private Sub _Preview()
    End Sub
#End Region

#Region "FSU"

    ''' <summary>
    ''' Sends the selection under ImageResize and then disposes only _MainContainer.
    ''' </summary>
    Public Sub _AdvancedResize()
        Try
            Command(SelectedItemPaths,, Sections.ImageResize)
            _MainContainer.Dispose()
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(mduPublicCodes.BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbCrLf & ex.ToString & vbCrLf, True)
        End Try
    End Sub

#End Region

End Class
