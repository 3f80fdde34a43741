' Adds Explorer context-menu actions: resizing selected images, pasting images, extracting icons,
' scanning folders for media, changing folder view options, folder printing and copying folder
' structure. Most actions do little work in place. They build a list of paths or keywords and pass
' it to Command, which writes it as List.dll, with Path.dll and Cmd.dll, into a folder under the
' user's roaming application data. Handlers read the shared SelectedItemPaths and FolderPath, then
' dispose _MainContainer and often _MainMenu once they finish. Failures are usually appended to
' BasePath + "log.txt" with a timestamp rather than shown.
Imports SharpShell.SharpContextMenu
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO

Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpContextMenu

#Region " Context Menu Main Items "


    ''' <summary>
    ''' Menu click handler that resizes every selected file to the square size named in the clicked
    ''' item's text. Each file is handled on its own, so a failure on one file is logged and the
    ''' loop moves on to the next.
    ''' </summary>
    Private Sub _Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim _ToolStripMenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        For I As Integer = 0 To SelectedItemPaths.Count - 1
            Try

                ' The image is built from the raw bytes by _I_ImageFromByte, not loaded from the
                ' path directly.
                Dim _File As Byte() = FileSystem.ReadAllBytes(SelectedItemPaths(I))
                Dim _Path As String = FileSystem.GetFileInfo(SelectedItemPaths(I)).DirectoryName
                Dim _Name As String = FileSystem.GetFileInfo(SelectedItemPaths(I)).Name
                Dim Mybitmap As Image = _I_ImageFromByte(_File)
                Dim Myresized As Image = Nothing
                ' If the text matches no size, Myresized stays Nothing and Save throws. The
                ' Finally still disposes the source, and the outer Catch logs the error.
                Try

                    With _ToolStripMenuItem
                        If .Text = "16 x 16" Then
                            Myresized = ResizeImage(Mybitmap, New Size(16, 16), True)
                        ElseIf .Text = "20 x 20" Then
                            Myresized = ResizeImage(Mybitmap, New Size(20, 20), True)
                        ElseIf .Text = "22 x 22" Then
                            Myresized = ResizeImage(Mybitmap, New Size(22, 22), True)
                        ElseIf .Text = "24 x 24" Then
                            Myresized = ResizeImage(Mybitmap, New Size(24, 24), True)
                        ElseIf .Text = "32 x 32" Then
                            Myresized = ResizeImage(Mybitmap, New Size(32, 32), True)
                        ElseIf .Text = "48 x 48" Then
                            Myresized = ResizeImage(Mybitmap, New Size(48, 48), True)
                        ElseIf .Text = "64 x 64" Then
                            Myresized = ResizeImage(Mybitmap, New Size(64, 64), True)
                        ElseIf .Text = "72 x 72" Then
                            Myresized = ResizeImage(Mybitmap, New Size(72, 72), True)
                        ElseIf .Text = "80 x 80" Then
                            Myresized = ResizeImage(Mybitmap, New Size(80, 80), True)
                        ElseIf .Text = "96 x 96" Then
                            Myresized = ResizeImage(Mybitmap, New Size(96, 96), True)
                        ElseIf .Text = "128 x 128" Then
                            Myresized = ResizeImage(Mybitmap, New Size(128, 128), True)
                        ElseIf .Text = "256 x 256" Then
                            Myresized = ResizeImage(Mybitmap, New Size(256, 256), True)
                        ElseIf .Text = "512 x 512" Then
                            Myresized = ResizeImage(Mybitmap, New Size(512, 512), True)
                        ElseIf .Text = "1024 x 1024" Then
                            Myresized = ResizeImage(Mybitmap, New Size(1024, 1024), True)
                        End If
                    End With

                    ' The output goes next to the source. For example, "48 x 48" on C:\a\pic.png
                    ' gives C:\a\_48x48_pic.png, and any existing file of that name is replaced.
                    Myresized.Save(_Path + "\_" + _ToolStripMenuItem.Text.Replace(" ", "") + "_" + _Name)
                Finally
                    Mybitmap.Dispose()
                    If Myresized IsNot Nothing Then Myresized.Dispose()
                End Try

            Catch ex As Exception
                ' Errors are appended to log.txt under BasePath as a "======> " line with the date
                ' and time, followed by the full exception text.
                FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
            End Try
        Next
        ' Runs only after every file has been tried, so the menu container stays alive for the
        ' whole loop.
        _MainContainer.Dispose()

    End Sub

    ''' <summary>
    ''' Sends every selected path to Command under the PasteImage section with an empty path
    ''' argument. The cast expects SelectedItemPaths to be a List(Of String) at runtime.
    ''' </summary>
    Public Sub _PasteImage(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try


            Call Command(CType(SelectedItemPaths, List(Of String)), "", Sections.PasteImage)

        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
        End Try
        _MainContainer.Dispose()
        _MainMenu.Dispose()
    End Sub

    ''' <summary>
    ''' Same section as _PasteImage, but the only target is the folder currently open in Explorer.
    ''' An exception here is dropped without logging, and the menus are then not disposed.
    ''' </summary>
    Public Sub _PasteNewImage(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Dim _List As New List(Of String)(capacity:=0)
            _List.Add(FolderPath)
            Call Command(_List, "", Sections.PasteImage)
            _MainContainer.Dispose()
            _MainMenu.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps only selections ending in .dll, .exe, .ocx or .icl, compared in lower case. Command is
    ''' still called when none match, with an empty list.
    ''' </summary>
    Public Sub _ExtractIcon()

        Try

            Dim _List As New List(Of String)(capacity:=0)
            For I As Integer = 0 To SelectedItemPaths.Count - 1
                If SelectedItemPaths(I).ToLower.EndsWith(".dll") _
                    Or SelectedItemPaths(I).ToLower.EndsWith(".exe") _
                    Or SelectedItemPaths(I).ToLower.EndsWith(".ocx") _
                    Or SelectedItemPaths(I).ToLower.EndsWith(".icl") Then
                    _List.Add(SelectedItemPaths(I))
                End If
            Next
            Call Command(_List, "", Sections.ExtractIcon)
            _MainContainer.Dispose()

        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)

        End Try


    End Sub

    ''' <summary>
    ''' Throws if the path does not exist; _getName relies on that to fall into its Catch.
    ''' </summary>
    Public Function _getAttributes(ByVal _Path As String) As FileAttributes

        Return File.GetAttributes(_Path)


    End Function

    ''' <summary>
    ''' Returns a display name: folders keep their full name, while files lose their extension and
    ''' then every remaining dot. For example, "my.photo.jpg" becomes "my.photo" and then "myphoto".
    ''' Replace removes every copy of the extension text, so "a.jpg.jpg" becomes "a". Any error,
    ''' such as a missing path, yields "".
    ''' </summary>
    Public Function _getName(ByVal _Path As String)

        Try
            If _getAttributes(_Path).HasFlag(FileAttributes.Directory) Then
                Return FileSystem.GetName(_Path)
            Else
                Return If(FileSystem.GetFileInfo(_Path).Extension = "", FileSystem.GetName(_Path), FileSystem.GetName(_Path).Replace(FileSystem.GetFileInfo(_Path).Extension, "")).Replace(".", "")

            End If


        Catch ex As Exception
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Fills the user settings with default library, application, folder and file shortcuts and
    ''' their display labels. It then clears IsFirstTime and saves, so the defaults persist for
    ''' later sessions.
    ''' </summary>
    Public Sub _SetBasics()

        With My.Settings
            .Library_01 = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .ShowAs_1 = "Library No. 1 => Documents"
            .Library_02 = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .ShowAs_2 = "Library No. 2 => Pictures"
            .Library_03 = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            .ShowAs_3 = "Library No. 3 => Musics"
            .Library_04 = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
            .ShowAs_4 = "Library No. 4 => Videos"
            .App_01 = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Windows Media Player\wmplayer.exe"
            .App_S01 = "App No. 1 => Windows Media Player"
            .App_02 = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\notepad.exe"
            .App_S02 = "App No. 2 => Notepad"
            .App_03 = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Windows NT\Accessories\wordpad.exe"
            .App_S03 = "App No. 3 => Word pad"
            .Dir01 = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .Dir01S = "Folder No. 1 => Documents"
            .Dir02 = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Dir02S = "Folder No. 2 => Pictures"
            .Dir03 = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            .Dir03S = "Folder No. 3 => Musics"
            .Dir04 = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
            .Dir04S = "Folder No. 4 => Videos"
            .File01 = My.Application.Info.DirectoryPath + "\Help.chm"
            .File01S = "File No. 1 => TelvaLin Swift Gadget Tools Help"
            .File02 = My.Application.Info.DirectoryPath + "\readme.txt"
            .File02S = "File No. 2 => TelvaLin Swift Gadget Read me"
            .IsFirstTime = False
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Scan target rule: one selected item is used as the target, no selection falls back to the
    ''' open folder, and several selected items give no target at all.
    ''' </summary>
    Public Sub _ScanForAudio()

        Dim _Path As String = ""
        If SelectedItemPaths.Count = 1 Then
            _Path = SelectedItemPaths.First
        ElseIf SelectedItemPaths.Count = 0 Then
            _Path = FolderPath
        Else
            _Path = ""
        End If

        ' With several items selected, only a balloon in the current language is shown and nothing
        ' is sent to Command.
        If _Path = "" Then
            If Language = Languages.English Then
                ShowBalloon("Select a folder or scan a root directory.")
                Exit Sub
            Else
                ShowBalloon("پوشه ای را انتخاب کرده و یا مسیر جاری را جستجو نمائید.")
                Exit Sub
            End If
        End If

        Dim _List As New List(Of String)(capacity:=0)
        ' The list entry carries the path plus a " /a" switch, while the bare path goes in the
        ' separate path argument.
        _List.Add(_Path + " /a")
        Command(_List, _Path, Sections.TelvaLinAudioSearch)

    End Sub

    ''' <summary>
    ''' Same target rule as _ScanForAudio, sending the " /i" switch and the image search section.
    ''' </summary>
    Public Sub _ScanForImages()

        Dim _Path As String = ""
        If SelectedItemPaths.Count = 1 Then
            _Path = SelectedItemPaths.First
        ElseIf SelectedItemPaths.Count = 0 Then
            _Path = FolderPath
        Else
            _Path = ""
        End If

        If _Path = "" Then
            If Language = Languages.English Then
                ShowBalloon("Select a folder or scan a root directory.")
                Exit Sub
            Else
                ShowBalloon("پوشه ای را انتخاب کرده و یا مسیر جاری را جستجو نمائید.")
                Exit Sub
            End If
        End If

        Dim _List As New List(Of String)(capacity:=0)
        _List.Add(_Path + " /i")
        Command(_List, _Path, Sections.TelvaLinImageSearch)

    End Sub

    ''' <summary>
    ''' Same target rule as _ScanForAudio, sending the " /v" switch and the video search section.
    ''' </summary>
    Public Sub _ScanForVideos()

        Dim _Path As String = ""
        If SelectedItemPaths.Count = 1 Then
            _Path = SelectedItemPaths.First
        ElseIf SelectedItemPaths.Count = 0 Then
            _Path = FolderPath
        Else
            _Path = ""
        End If

        If _Path = "" Then
            If Language = Languages.English Then
                ShowBalloon("Select a folder or scan a root directory.")
                Exit Sub
            Else
                ShowBalloon("پوشه ای را انتخاب کرده و یا مسیر جاری را جستجو نمائید.")
                Exit Sub
            End If
        End If

        Dim _List As New List(Of String)(capacity:=0)
        _List.Add(_Path + " /v")
        Command(_List, _Path, Sections.TelvaLinVideoSearch)

    End Sub

    ''' <summary>
    ''' The menu item's Tag holds the new value for the Explorer option named HideFileExt. Tag is
    ''' read late-bound and converted to Integer, so a non-numeric Tag raises and is logged.
    ''' </summary>
    Public Sub ShowExt(sender As Object, e As System.EventArgs)

        Try
            _SetFolderViewOption("HideFileExt", CType(sender.Tag, Integer))
            _MainContainer.Dispose()
            _MainMenu.Dispose()


        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as ShowExt, for the AlwaysShowMenus option.
    ''' </summary>
    Public Sub ShowMnu(sender As Object, e As System.EventArgs)


        Try
            _SetFolderViewOption("AlwaysShowMenus", CType(sender.Tag, Integer))
            _MainContainer.Dispose()
            _MainMenu.Dispose()

        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
        End Try

    End Sub

    ''' <summary>
    ''' Maps Tag 0, 1 and 2 to the keywords ToNormal, ToHidden and ToSuperHidden under the
    ''' FolderOptions section. Any other Tag sends nothing, but the menus are still disposed.
    ''' </summary>
    Public Sub ShowHidden(sender As Object, e As System.EventArgs)

        Try
            Dim _List As New List(Of String)(capacity:=0)
            If sender.tag = 0 Then
                _List.Add("ToNormal")
                Call Command(_List, "", Sections.FolderOptions)
            ElseIf sender.tag = 1 Then
                _List.Add("ToHidden")
                Call Command(_List, "", Sections.FolderOptions)
            ElseIf sender.tag = 2 Then
                _List.Add("ToSuperHidden")
                Call Command(_List, "", Sections.FolderOptions)
            End If

            _MainContainer.Dispose()
            _MainMenu.Dispose()

        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
        End Try

    End Sub

    ''' <summary>
    ''' Reads a DWORD from the Explorer Advanced key of the current user. If the key is absent,
    ''' GetValue returns Nothing, which converts to 0. If only the value is missing, the default
    ''' _Val of 0 is returned.
    ''' </summary>
    Public Function _GetFolderViewOption(_Key As String) As Integer

        Dim _Val As Integer = 0
        _Val = CType(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", _Key, _Val), Integer)
        Return _Val

    End Function

    ''' <summary>
    ''' The registry is not written here. The option name goes as the single list entry, and the
    ''' value travels as a string in the path argument to Command. The result is always 0.
    ''' </summary>
    Public Function _SetFolderViewOption(_Key As String, _Val As Integer) As Integer

        Dim _Res As Integer = 0
        Try
            Dim _List As New List(Of String)(capacity:=0)
            _List.Add(_Key)
            Call Command(_List, CType(_Val, String), Sections.FolderOptions)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
        End Try


        Return _Res

    End Function

    ''' <summary>
    ''' Collects only the selected items that are folders, or the open folder when nothing is
    ''' selected. If the selection holds only files, an empty list is sent.
    ''' </summary>
    Public Sub _FolderPrint()

        Try
            Dim _List As New List(Of String)(capacity:=0)

            If SelectedItemPaths.Count > 0 Then
                For I As Integer = 0 To SelectedItemPaths.Count - 1

                    If IsFolder(SelectedItemPaths(I)) Then
                        _List.Add(SelectedItemPaths(I))
                    End If
                Next

            Else
                _List.Add(FolderPath)
            End If
            Command(_List, "", Sections.FolderPrint)
            _MainContainer.Dispose()
            _MainMenu.Dispose()

        Catch ex As Exception
            FileSystem.WriteAllText(BasePath + "log.txt", "======> " + Now.ToString("yyyy/MM/dd   HH:mm:ss") + vbCrLf + ex.ToString + vbCrLf, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same path selection as _FolderPrint, sent under the CopyStructure section. Exceptions here
    ''' are dropped without logging.
    ''' </summary>
    Public Sub _CopyFolderStructure()

        Try
            Dim _List As New List(Of String)(capacity:=0)

            If SelectedItemPaths.Count > 0 Then
                For I As Integer = 0 To SelectedItemPaths.Count - 1

                    If IsFolder(SelectedItemPaths(I)) Then
                        _List.Add(SelectedItemPaths(I))
                    End If
                Next

            Else
                _List.Add(FolderPath)
            End If
            Command(_List, "", Sections.CopyStructure)
            _MainContainer.Dispose()
            _MainMenu.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Values are explicit and skip 3 and 4, so any code that stores them as numbers must use these
    ''' exact values.
    ''' </summary>
    Public Enum PathTypes
        None = 0
        Drive = 1
        Folder = 2
        Network = 5
    End Enum

    Public Function PathType() As PathTypes


    End Function
    ''' <summary>
    ''' Values are implicit, running 0 to 4 in declaration order.
    ''' </summary>
    Public Enum DriveTypes
        None
        Normal
        Removable
        CD_DVD
        Network
    End Enum

    ''' <summary>
    ''' Classifies the drive of the first selected item, or of the open folder when nothing is
    ''' selected.
    ''' </summary>
    Public Function DriveType() As DriveTypes

        Try

            If SelectedItemPaths.Count > 0 Then
                ' A path starting with "\\" is treated as a network share without querying any
                ' drive.
                If SelectedItemPaths.First.StartsWith("\\") Then
                    Return DriveTypes.Network
                Else
                    ' Takes the first three characters as the root, for example "D:\Music\x.mp3"
                    ' gives "D:\", and asks DriveInfo for its type.
                    Dim _Drive As String = Mid(SelectedItemPaths.First, 1, 3)

                    Dim _DriveInfo As DriveInfo = FileSystem.GetDriveInfo(_Drive)
                    Select Case _DriveInfo.DriveType
                        Case IO.DriveType.CDRom
                            Return DriveTypes.CD_DVD
                        Case IO.DriveType.Fixed
                            Return DriveTypes.Normal
                        Case IO.DriveType.Network
                            Return DriveTypes.Network
                        Case IO.DriveType.Removable
                            Return DriveTypes.Removable
                        ' RAM disks, drives with no root directory and unknown drive types all
                        ' fall back to None.
                        Case Else
                            Return DriveTypes.None
                    End Select

                End If
            Else
                If FolderPath.StartsWith("\\") Then
                    Return DriveTypes.Network
                Else
                    Dim _Drive As String = Mid(FolderPath, 1, 3)
                    Dim _DriveInfo As DriveInfo = FileSystem.GetDriveInfo(_Drive)
                    Select Case _DriveInfo.DriveType
                        Case IO.DriveType.CDRom
                            Return DriveTypes.CD_DVD
                        Case IO.DriveType.Fixed
                            Return DriveTypes.Normal
                        Case IO.DriveType.Network
                            Return DriveTypes.Network
                        Case IO.DriveType.Removable
                            Return DriveTypes.Removable
                        Case Else
                            Return DriveTypes.None
                    End Select
                End If
            End If


        Catch ex As Exception
            ' Errors such as an invalid root or a too-short path also report None.
            Return DriveTypes.None
        End Try

    End Function

    ''' <summary>
    ''' Hands work to another component through files rather than arguments. It writes the list
    ''' joined by CRLF to List.dll and the path to Path.dll, then a value derived from the section
    ''' number and list count to Cmd.dll. When _Section is omitted, it defaults to 0.
    ''' </summary>
    Public Async Sub Command(ByVal _List As List(Of String), Optional ByVal _Path As String = "", Optional ByVal _Section As Sections = Nothing)

        Dim _Security As New TelvaLinSecurity

        ' The exchange folder is created on first use, so the writes below have somewhere to go.
        Dim _CmdPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\TelvaLin (Sample Vendor)\TelvaLin Swift Gadget\"
        If Not FileSystem.DirectoryExists(_CmdPath) Then
            IO.Directory.CreateDirectory(_CmdPath)
        End If
        Try
            ' Cmd.dll is deleted before List.dll and Path.dll are rewritten, and written again
            ' only after both. A fresh Cmd.dll therefore appears only once the other two files
            ' hold the new data.
            If FileSystem.FileExists(_CmdPath + "Cmd.dll") Then
                FileSystem.DeleteFile(_CmdPath + "Cmd.dll", UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        Try
            ' Each write replaces the file instead of appending, so only the most recent request
            ' is on disk.
            FileSystem.WriteAllText(_CmdPath + "List.dll", Join((_List.ToArray), vbCrLf), False)
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        Try
            FileSystem.WriteAllText(_CmdPath + "Path.dll", _Path, False)
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        ' The enum is converted to its underlying integer and passed, with the list count, to
        ' EncryptTextU. The returned text is what goes into Cmd.dll.
        Dim _Num As Integer = _Section
        Dim _Pass As String = _Security.EncryptTextU(_Num, _List.Count)
        ' Debug.WriteLine is only compiled into builds that define DEBUG.
        System.Diagnostics.Debug.WriteLine(Join((_List.ToArray), vbCrLf) & vbCrLf & _Num)
        ' Retries the Cmd.dll write until it succeeds, showing a message box after each failure,
        ' so this method does not return until Cmd.dll has been written.
        Do
            Try
                FileSystem.WriteAllText(_CmdPath + "Cmd.dll", _Pass, False)
                Exit Do
            Catch ex As System.Exception
                MsgBox(ex.Message)
            End Try
        Loop


    End Sub
#End Region


End Class
