' Adds one context-menu entry for files, folders, folder backgrounds and the desktop background,
' and hands the shell selection to a separate process through files in a per-user application-data
' folder. CreateMenu records the cursor position and then checks whether that process is running.
' If it is, a click on the entry runs OpenMenu, which writes the selected paths and an encoded
' command. If it is not, the click runs RunMe, which offers to restart the process with elevation.
' _PathList and _mdCode are filled by CreateMenu and read by OpenMenu, so a click uses the
' selection captured when the menu was built.
Imports System.Drawing.Imaging
Imports System.EventArgs
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports IconLib
Imports Microsoft.VisualBasic.FileIO
Imports SharpShell.Attributes
Imports SharpShell.SharpContextMenu
Imports SharpShell.SharpPropertySheet
<ComVisible(True)>
<COMServerAssociation(AssociationType.AllFiles)>
<COMServerAssociation(AssociationType.Directory)>
<COMServerAssociation(AssociationType.Class, "Directory\Background")>
<COMServerAssociation(AssociationType.Class, "DesktopBackground")>
Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpContextMenu
    ''' <summary>
    ''' The menu lives as long as this object and is returned by each CreateMenu call. The entry is
    ''' added only while the strip is still empty, so repeated builds never show it twice.
    ''' </summary>
    Private _MainMenu As New ContextMenuStrip
    Dim WithEvents _MainContainer As New ToolStripMenuItem
    Dim WithEvents mHook As New MouseHook
    Public _EnglishTitle As String = "TelvaLin Swift Gadget"
    Public _PersianTitle As String = "نرم افزار سیوفت گجت"

    <DllImport("kernel32", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True, EntryPoint:="Wow64DisableWow64FsRedirection")>
    Public Shared Function Wow64DisableWow64FsRedirection(ByRef oldvalue As Long) As Boolean

    End Function
    <DllImport("kernel32", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True, EntryPoint:="Wow64EnableWow64FsRedirection")>
    Public Shared Function Wow64EnableWow64FsRedirection(ByRef oldvalue As Long) As Boolean

    End Function
    ''' <summary>
    ''' Written by CreateMenu and read by OpenMenu. Because the click handler that calls OpenMenu is
    ''' attached only after CreateMenu has filled these two fields, they always hold the state from
    ''' the latest build.
    ''' </summary>
    Private _PathList As New List(Of String) With {.Capacity = 0}
    Private _mdCode As Integer = 0
    ''' <summary>
    ''' Builds the menu as a side effect and returns True for every selection. Whether the entry
    ''' appears therefore depends only on the shell associations declared on the class.
    ''' </summary>
    Protected Overrides Function CanShowMenu() As Boolean
        CreateMenu()
        Return True
    End Function
    Private Sub UpdateMenu()
    End Sub
    ''' <summary>
    ''' Returns the shared strip with one entry whose click action depends on whether the external
    ''' process is running. Any exception is shown in a message box and the method returns Nothing.
    ''' </summary>
    Protected Overrides Function CreateMenu() As ContextMenuStrip
        Try
            ' A fresh item is created on every build. Without it, each build would attach another
            ' Click handler to the old item, and one click would fire the action several times.
            _MainContainer = New ToolStripMenuItem
            _CheckPath()
            Language = Languages.English
            Lng()

            ' The same folder is rebuilt in OpenMenu; both methods must agree on it, since the
            ' other process reads the files written here.
            Dim swgPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TelvaLin (Modern Software Technology)\TelvaLin Swift Gadget\"

            If FileSystem.DirectoryExists(swgPath) = False Then Directory.CreateDirectory(swgPath)

            Try
                ' Stores the cursor position as "X;Y", for example "640;480" for a cursor at 640,
                ' 480, overwriting any earlier value. A failed write is ignored so that the menu
                ' is still built.
                FileSystem.WriteAllText(swgPath & "pnt.dll", CType(Control.MousePosition.X, String) & ";" & CType(Control.MousePosition.Y, String), False)
            Catch ex As Exception

            End Try

            ' When the process is running, the click forwards the selection to it. Otherwise the
            ' click offers to restart the process.
            If IsRunning() Then
                _MainContainer.Text = _EnglishTitle
                _MainContainer.Image = My.Resources.Gadgets
                AddHandler _MainContainer.Click, Sub()
                                                     OpenMenu()
                                                 End Sub
                If _MainMenu.Items.Count = 0 Then
                    _MainMenu.Items.Add(_MainContainer)
                End If

                ' The code is chosen from the selected items alone, before the folder path is
                ' appended. For a background click with nothing selected, _mdCode is 54 and _PathList
                ' holds one entry, the folder.
                _PathList.Clear()
                _PathList.AddRange(SelectedItemPaths)
                If _PathList.Count > 0 Then
                    _mdCode = 53
                Else
                    _mdCode = 54
                End If

                ' FolderPath is appended only when it is non-empty, so it counts toward
                ' _PathList.Count.
                If Not FolderPath = "" Then _PathList.Add(FolderPath)
            Else

                ' Both branches differ only in the title text. Language is set to English just
                ' above, so the Persian title is used only if Lng changes Language.
                If Language = Languages.Persian Then
                    _MainContainer.Text = _PersianTitle
                    _MainContainer.Image = My.Resources.Gadgets
                    AddHandler _MainContainer.Click, Sub()
                                                         RunMe()
                                                     End Sub
                Else
                    _MainContainer.Text = _EnglishTitle
                    _MainContainer.Image = My.Resources.Gadgets
                    AddHandler _MainContainer.Click, Sub()
                                                         RunMe()
                                                     End Sub
                End If

                If _MainMenu.Items.Count = 0 Then
                    _MainMenu.Items.Add(_MainContainer)
                End If
            End If

            Return _MainMenu
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Runs on the UI thread when the entry is clicked. It returns early, leaving the remaining
    ''' files as they were, once retries run out.
    ''' </summary>
    Private Sub OpenMenu()
        Dim security As New TelvaLinSecurity
        Dim swgPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TelvaLin (Modern Software Technology)\TelvaLin Swift Gadget\"

        If FileSystem.DirectoryExists(swgPath) = False Then Directory.CreateDirectory(swgPath)

        Dim dll As String
        Dim tries As Integer = 0
' Each file step jumps back to its own label on an exception, so the method only moves on once
' that step has succeeded. After ten failed tries in all, or a Cancel in the delete's error dialog,
' nothing more is written.
RetryDelete:
        ' Cmd.dll is deleted first and written last. Because of this order, whenever it exists
        ' again the List.dll and Path.dll beside it have already been rewritten by this same call.
        Try
            If FileSystem.FileExists(swgPath & "Cmd.dll") = True Then
                FileSystem.DeleteFile(swgPath & "Cmd.dll", UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
            End If
        Catch ex As Exception : If _TryAgain(tries, ex) Then GoTo RetryDelete Else Exit Sub
        End Try
RetryClrList:
        ' Writes one path per line. For two selected files this gives two lines; for a background
        ' click it gives the single folder path.
        Try : FileSystem.WriteAllText(swgPath & "List.dll", Join(_PathList.ToArray, vbNewLine), False) : Catch ex As Exception : If _TryAgain(tries, ex) Then GoTo RetryClrList Else Exit Sub
        End Try
RetryClrPath:
        ' Path.dll is truncated to empty on every click, so no path from an earlier run is left in
        ' it.
        Try : FileSystem.WriteAllText(swgPath & "Path.dll", "", False) : Catch ex As Exception : If _TryAgain(tries, ex) Then GoTo RetryClrPath Else Exit Sub
        End Try

        ' The command code and the number of paths are passed together. For two selected files the
        ' call receives 53 and 2.
        dll = security.EncryptTextU(_mdCode, _PathList.Count)
RetryCmdDLL:
        Try : FileSystem.WriteAllText(swgPath & "Cmd.dll", dll, False) : Catch ex As Exception : If _TryAgain(tries, ex) Then GoTo RetryCmdDLL Else Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Counts a failed OpenMenu file step. Unless it was the tenth, or the user cancelled, it waits a
    ''' tenth of a second and returns True, so the step is tried again.
    ''' </summary>
    Private Shared Function _TryAgain(ByRef tries As Integer, ex As Exception) As Boolean
        tries += 1
        ' The counter is shared by all four steps in OpenMenu. For example, three failed deletes
        ' followed by seven failed writes of List.dll reach ten, and nothing more is written.
        If tries >= 10 OrElse TypeOf ex Is OperationCanceledException Then Return False
        Threading.Thread.Sleep(100)
        Return True
    End Function
    ''' <summary>
    ''' Returns True when at least one process with either name exists. For example, zero normal and
    ''' one debug-host instance still counts as running.
    ''' </summary>
    Function IsRunning()
        Dim processes() As Process
        processes = Process.GetProcessesByName("swgde")
        Dim vshostProcesses() As Process
        vshostProcesses = Process.GetProcessesByName("swgde.vshost")

        If processes.Count = 0 And vshostProcesses.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Asks before restarting. A No answer leaves the process stopped, and in every case the menu
    ''' item and strip are disposed afterwards.
    ''' </summary>
    Sub RunMe()
        Dim dgr As DialogResult = MessageBox.Show("Software process Is stopped caused by you Or another software (using " & vbNewLine & "End process Or End task commands), To restart the software press ""Yes"" ," & vbNewLine & "otherwise press ""No"".", "TelvaLin Swift Gadget", MessageBoxButtons.YesNo)

        If dgr = DialogResult.Yes Then
            Dim mdProcess As New Process
            With mdProcess
                ' The executable is looked up in this assembly's own directory, and the working
                ' directory is set to match.
                .StartInfo.FileName = My.Application.Info.DirectoryPath & "\swgde.exe"
                .StartInfo.WorkingDirectory = My.Application.Info.DirectoryPath & "\"
                ' With the default shell-execute start, the runas verb requests elevation, which
                ' can raise a UAC prompt.
                .StartInfo.Verb = "runas"
                ' Declining the prompt makes Start fail with error 1223, and swgde stays stopped.
                Try : .Start() : Catch ex As System.ComponentModel.Win32Exception When ex.NativeErrorCode = 1223 : End Try
            End With
        End If


        _MainContainer.Dispose()
        _MainMenu.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a full submenu from the selection, its drive type and saved settings. Items are
    ''' appended in a fixed order, with separators only after groups that added something.
    ''' </summary>
    Private Sub MenuDirectory_en()

        Try
            ' In a single-line If, both statements after Then are conditional, so the settings are
            ' saved only on the first run, right after _SetBasics.
            If My.Settings.IsFirstTime = True Then _SetBasics() : My.Settings.Save()

            _MainContainer.Text = _EnglishTitle
            _MainContainer.Image = My.Resources.Gadgets
            With _MainContainer.DropDownItems

                If IsFileIncluded() Then
                    .Add("Open with NotePad", My.Resources.Booklet_16px, (AddressOf _OpenWithNotePad))
                End If

                If FileIO.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\1.dll") Then
                    If IsFileIncluded() = True And IsFolderIncluded() = False Then
                        .Add("Open with TelvaLin Editor", My.Resources.Editor_16px, (AddressOf _OpenWithEditor))
                    End If
                End If

                .Add("Open TelvaLin NotePad", My.Resources.Booklet_16px, (AddressOf _TelvaLinNotePad))

                If SelectedItemPaths.Count = 1 Then
                    ' The extension check is case-insensitive because the path is lowered first,
                    ' so "APP.EXE" also qualifies.
                    If IsFileIncluded() = True AndAlso SelectedItemPaths.First.ToLower.EndsWith(".exe") Then
                        .Add("Run App with Parameters", My.Resources.Run_Command_16px, (AddressOf _RunCmd))
                    End If
                End If

                ' CD/DVD drives get no new-folder items. The two new-folder entries share one
                ' handler and differ only in their text.
                Select Case DriveType()
                    Case Is = DriveTypes.CD_DVD
                    Case Else
                        If SelectedItemPaths.Count = 1 Then
                            If IsFolderIncluded() = True Then .Add("Simple New Folder", My.Resources.Add_Folder_16px, (AddressOf _NewFolder))
                        End If
                        If SelectedItemPaths.Count = 1 Then
                            If IsFolderIncluded() = True Then .Add("Advanced New Folder", My.Resources.Add_Folder_16px, (AddressOf _NewFolder))
                        End If
                End Select
                ' On a network drive, both the command-prompt item and Delete on Reboot are left
                ' out, because the inner select is nested in this Case Else. CD/DVD drives lose
                ' only Delete on Reboot.
                Select Case DriveType()
                    Case Is = DriveTypes.Network
                    Case Else
                        If SelectedItemPaths.Count = 1 Then
                            If IsFolderIncluded() = True Then
                                .Add(_16_CommandPrompt)
                            End If
                        End If
                        Select Case DriveType()
                            Case Is = DriveTypes.CD_DVD
                            Case Else
                                .Add("Delete on Reboot", My.Resources.Delete_File_16px, (AddressOf _DeleteOnReboot))
                        End Select
                End Select
                If Not DriveType() = DriveTypes.CD_DVD Then
                    If SelectedItemPaths.Count > 1 Then
                        .Add("Pack Selected Items", My.Resources.Box_16px, (AddressOf _PackItems))
                    End If
                End If

                .Add("-")
                ' Tracks whether any shortcut group was added, so the separator after the groups
                ' appears only when at least one of the three was shown.
                Dim _mdAdd As Boolean = False

                If _14_Shortcuts.DropDownItems.Count > 0 Then
                    .Add(_14_Shortcuts)
                    _mdAdd = True
                End If

                If _14_Shortcuts_Dir.DropDownItems.Count > 0 Then
                    .Add(_14_Shortcuts_Dir)
                    _mdAdd = True
                End If

                If _14_Shortcuts_Files.DropDownItems.Count > 0 Then
                    .Add(_14_Shortcuts_Files)
                    _mdAdd = True
                End If

                If _mdAdd Then .Add("-")

                Dim _Librariesv2 As New ToolStripMenuItem
                _Librariesv2.Text = "Transfer to Library"
                _Librariesv2.Image = My.Resources.Library_16px

                ' One handler covers all ten library checks. An exception at one slot skips every
                ' slot after it, but the slots already added are kept.
                Try
                    ' A library slot is offered only when its saved path is non-empty and the
                    ' folder still exists on disk.
                    If Not My.Settings.Library_01 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_01) Then

                            _Librariesv2.DropDownItems.Add(_07_Library_01)
                        End If
                    End If
                    If Not My.Settings.Library_02 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_02) Then
                            _Librariesv2.DropDownItems.Add(_08_Library_02)
                        End If
                    End If
                    If Not My.Settings.Library_03 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_03) Then
                            _Librariesv2.DropDownItems.Add(_09_Library_03)
                        End If
                    End If

                    If Not My.Settings.Library_04 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_04) Then
                            _Librariesv2.DropDownItems.Add(_10_Library_04)
                        End If
                    End If
                    If Not My.Settings.Library_05 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_05) Then
                            _Librariesv2.DropDownItems.Add(_11_Library_05)
                        End If
                    End If
                    If Not My.Settings.Library_06 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_06) Then
                            _Librariesv2.DropDownItems.Add(_12_Library_06)
                        End If
                    End If
                    If Not My.Settings.Library_07 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_07) Then
                            _Librariesv2.DropDownItems.Add(_13_Library_07)
                        End If
                    End If
                    If Not My.Settings.Library_08 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_08) Then
                            _Librariesv2.DropDownItems.Add(_14_Library_08)
                        End If
                    End If
                    If Not My.Settings.Library_09 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_09) Then
                            _Librariesv2.DropDownItems.Add(_15_Library_09)
                        End If
                    End If
                    If Not My.Settings.Library_10 = "" Then
                        If FileSystem.DirectoryExists(My.Settings.Library_10) Then
                            _Librariesv2.DropDownItems.Add(_16_Library_10)
                        End If
                    End If

                Catch ex As Exception

                End Try
                ' The library submenu and its separator are added only when at least one slot
                ' passed the checks.
                If _Librariesv2.DropDownItems.Count > 0 Then
                    .Add(_Librariesv2)
                    .Add("-")
                End If

                .Add(_00_Files)
                ' AndAlso binds more loosely than And, so this reads Count >= 1 AndAlso (folder
                ' included And no file included). Mixed selections therefore get no folder
                ' submenu.
                If SelectedItemPaths.Count >= 1 AndAlso IsFolderIncluded() = True And IsFileIncluded() = False Then
                    .Add(_00_Folder)
                End If

                If Not DriveType() = DriveTypes.CD_DVD Then
                    .Add(_06_Attribute)
                End If

                Try
                    .Add(_15_FolderViewOption)
                Catch ex As Exception

                End Try


                If SelectedItemPaths.Count = 1 Then
                    ' Only the first path is tested. A single selected directory gets the
                    ' hidden-item scan, and a single file does not.
                    If File.GetAttributes(SelectedItemPaths.First).HasFlag(FileAttributes.Directory) Then
                        .Add("Search For Hidden Items", My.Resources.Radar_16px, (AddressOf _ScanForHidden))
                    End If
                End If

                If Not DriveType() = DriveTypes.CD_DVD Then
                    If IsFileIncluded() = True Then
                        If IsFolderIncluded() = False Then
                            .Add("Batch File Rename Basic", My.Resources.Rename_16px, (AddressOf _BasicRename))
                            .Add("-")
                        End If
                    End If
                End If

                .Add("Copy/Move to New Folder", My.Resources.Folder_Tree_16px, (AddressOf _CopyMoveTo))
                .Add("-")
                Dim _ItemAdded As Boolean = False

                ' A single folder always gets the audio submenu. A file-only selection gets it
                ' only when it includes audio, and a mix of files and folders never does. The
                ' image branch below follows the same rule.
                If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() = True Then
                    .Add(_02_AudioFiles)
                    _ItemAdded = True
                ElseIf SelectedItemPaths.Count >= 1 AndAlso IsFolderIncluded() = False AndAlso IsAudioIncluded() Then
                    .Add(_02_AudioFiles)
                    _ItemAdded = True
                End If

                ' Video items are offered only for a single selected folder, never for selected
                ' files.
                If SelectedItemPaths.Count = 1 Then
                    If IsFolderIncluded() = True Then
                        .Add(_03_VideoFiles)
                        _ItemAdded = True
                    End If
                End If

                If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() = True Then
                    .Add(_04_ImageFiles)
                    _ItemAdded = True
                ElseIf SelectedItemPaths.Count >= 1 AndAlso IsFolderIncluded() = False AndAlso IsImageIncluded() Then
                    .Add(_04_ImageFiles)
                    _ItemAdded = True
                End If

                If _ItemAdded Then .Add("-")

                .Add(_13_WindowsTools)
                .Add("Settings", My.Resources.Settings_16px, (AddressOf _Settings))
            End With
            _MainMenu.Items.Add(_MainContainer)
        Catch ex As Exception
            ' Shows the code 147 followed by the exception, then disposes both menu objects, so
            ' nothing from this failed build is shown.
            MessageBox.Show(CStr(147) & vbNewLine & ex.ToString)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
            Exit Sub
        End Try
    End Sub
End Class
