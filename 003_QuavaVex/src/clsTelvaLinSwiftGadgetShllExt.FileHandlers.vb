' These handlers run the items of a SharpShell context menu. Each one builds a list of paths from
' the Explorer selection (SelectedItemPaths) or, with nothing selected, from the open folder
' (FolderPath). Some handlers filter that list by file attributes or by extension. Each then
' passes the list, an extra string argument and a Sections value to Command, and most afterwards
' dispose _MainContainer and often _MainMenu. The Is… helpers in the validation region check the
' selection by extension or attribute so handlers can choose a branch. Failures are appended to
' log.txt under BasePath in some handlers, silently discarded in others, and not caught at all in
' the rest.
Imports System.Windows.Forms
Imports SharpShell.Attributes
Imports SharpShell.SharpContextMenu
Imports SharpShell.Interop
Imports SharpShell.SharpPropertyHandler
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpShell.SharpContextMenu.SharpContextMenu

    ''' <summary>
    ''' The path comes from the clicked item's Tag, read through late binding on sender, so the menu
    ''' item must carry a folder or file path in its Tag before this runs.
    ''' </summary>
    Public Sub _RunDirFile(sender As Object, e As EventArgs)

        Dim _Files As New List(Of String)(0)

        _Files.Add(sender.tag)

        Try

            Command(_Files, "", Sections.OpenFolder)

            _MainContainer.Dispose()

            _MainMenu.Dispose()

        Catch ex As Exception

            ' Appends one entry per failure: a "======> " line with a "yyyy/MM/dd   HH:mm:ss"
            ' timestamp, then the full exception text, with the append flag so earlier entries are
            ' kept.
            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try

    End Sub

    ''' <summary>
    ''' Every error is logged, and then the menus are not disposed.
    ''' </summary>
    Public Sub _MatchName()

        ' The selection is copied into a fresh list before it reaches Command, so Command receives
        ' a List rather than the selection object itself.
        Try

            Dim _Files As New List(Of String)(0)

            _Files.AddRange(SelectedItemPaths)

            Command(_Files, "", Sections.SwichName)

            _MainContainer.Dispose()

            _MainMenu.Dispose()

        Catch ex As Exception

            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try

    End Sub

    ''' <summary>
    ''' Acts only when exactly one item is selected; otherwise nothing runs and no menu is disposed.
    ''' Nothing here is caught, so an exception from Command propagates.
    ''' </summary>
    Public Sub _SplitMerge()

        Dim _files As New List(Of String)(0)

        _files.AddRange(SelectedItemPaths)

        If SelectedItemPaths.Count = 1 Then

            Command(_files, "", Sections.SplitMerge)

            _MainContainer.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' A single selected item, whether file or folder, becomes the target; zero or several selected
    ''' items fall back to the open folder. The mode string is "Admin" when the clicked item's text
    ''' contains "Admin", and empty otherwise.
    ''' </summary>
    Public Sub _OpenCommanPrompt(sender As Object, e As EventArgs)

        Dim _Files As New List(Of String)(0)

        'File Path Or Directory Path

        If SelectedItemPaths.Count = 1 Then

            _Files.Add(SelectedItemPaths.First)

        Else

            _Files.Add(FolderPath)

        End If

        'if select admin option

        If sender.Text.contains("Admin") Then

            Command(_Files, "Admin", Sections.CommandPrompt)

        Else

            Command(_Files, "", Sections.CommandPrompt)

        End If

        ' Both menus are disposed whichever branch ran, and no Try guards this handler.
        _MainContainer.Dispose()

        _MainMenu.Dispose()

    End Sub

    ''' <summary>
    ''' Follows the same target and Admin rules as _OpenCommanPrompt, but with Sections.PowerShell.
    ''' </summary>
    Public Sub _OpenPowerShell(sender As Object, e As EventArgs)

        Dim _Files As New List(Of String)(0)

        'Files Path Or Folder Path

        If SelectedItemPaths.Count = 1 Then

            ' single file or folder was selected.

            _Files.Add(SelectedItemPaths.First)

        Else

            _Files.Add(FolderPath)

            ' no file selected or multiple files was selected.

        End If

        ' String.Contains is case-sensitive, so an item text such as "Run as admin" would take the
        ' non-Admin branch.
        If sender.Text.Contains("Admin") Then

            Command(_Files, "Admin", Sections.PowerShell)

        Else

            Command(_Files, "", Sections.PowerShell)

        End If

        _MainContainer.Dispose()

        _MainMenu.Dispose()

    End Sub

    ''' <summary>
    ''' Only the open folder is passed, and any selection is ignored; only _MainContainer is
    ''' disposed afterwards.
    ''' </summary>
    Private Sub _PasteAsTextFile(sender As Object, e As EventArgs)

        Try

            Dim _Files As New List(Of String)(0)

            _Files.Add(FolderPath)

            Command(_Files, "", Sections.PasteText)

            _MainContainer.Dispose()

        Catch ex As Exception

            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try

    End Sub

    ''' <summary>
    ''' The extra string passed to Command is a folder. It is the first collected file's directory
    ''' when audio files are selected, the selected folder when one folder with no audio files is
    ''' selected, and the open folder when nothing is selected.
    ''' </summary>
    Public Sub _ClassifyMusic()

        Dim SelectedFiles As New List(Of String)(0)

        ' This list of four extensions filters folder contents only. Directly selected files are
        ' judged by IsAudioFile's longer list, so a selected .flac file is kept, but a .flac file
        ' inside a selected folder is not.
        Dim ValidExt As New List(Of String)(0)

        ValidExt.Add(".mp3")

        ValidExt.Add(".wma")

        ValidExt.Add(".wav")

        ValidExt.Add(".m4a")

        If SelectedItemPaths.Count >= 1 Then

            ' If at least one selected file has an audio extension, both selected folders and
            ' selected audio files are gathered. Other selected files are dropped.
            If IsAudioIncluded() Then

                For i As Integer = 0 To SelectedItemPaths.Count - 1

                    If _getAttributes(SelectedItemPaths(i)).HasFlag(FileAttributes.Directory) Then

                        Dim Files = _GetFileList(SelectedItemPaths(i), ValidExt)

                        SelectedFiles.AddRange(Files)

                    Else

                        If IsAudioFile(SelectedItemPaths(i)) Then

                            SelectedFiles.Add(SelectedItemPaths(i))

                        End If

                    End If

                Next

                ' SelectedFiles(0) exists here because IsAudioIncluded found an audio file that
                ' the loop also adds. If a folder came earlier in the selection, its files come
                ' first, so the destination is taken from that folder's file instead.
                Command(SelectedFiles, FileIO.FileSystem.GetFileInfo(SelectedFiles(0)).DirectoryName, Sections.ClassifyByMuicTag)

                _MainContainer.Dispose()

            Else

                ' Count is at least one in this branch, so First is safe even though And does not
                ' short-circuit. For example, two folders with no audio files land in the balloon
                ' branch.
                If SelectedItemPaths.Count = 1 And File.GetAttributes(SelectedItemPaths.First).HasFlag(FileAttributes.Directory) Then

                    Dim Files = _GetFileList(SelectedItemPaths.First, ValidExt)

                    Command(Files, SelectedItemPaths.First, Sections.ClassifyByMuicTag)

                    _MainContainer.Dispose()

                Else

                    ' Any Language value other than English shows the Persian message.
                    If Language = Languages.English Then

                        ShowBalloon("To classify the music please select audio files," & vbNewLine & "or one folder and then try again.")

                    Else

                        ShowBalloon("جهت طبقه بندی فایل های صوتی، فایل ها را به صورت" & vbNewLine & "مستقیم انتخاب نموده و یا فقط یک پوشه" & vbNewLine & "را انتخاب نمائید.")

                    End If

                End If

            End If

        Else

            ' With an empty selection, the open folder's matching files are used and the folder
            ' itself is the destination.
            Dim Files = _GetFileList(FolderPath, ValidExt)

            Command(Files, FolderPath, Sections.ClassifyByMuicTag)

            _MainContainer.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' The header string goes first, so Command receives it at index 0 followed by the audio paths
    ''' in selection order. Folders are skipped because IsAudioFile's FileExists test is False for
    ''' directories.
    ''' </summary>
    Private Sub _CreatePlaylist()

        Dim _SelectedFiles As New List(Of String)

        _SelectedFiles.Add("#EXTM3U8")

        For i As Integer = 0 To SelectedItemPaths.Count - 1

            If IsAudioFile(SelectedItemPaths(i)) Then

                _SelectedFiles.Add(SelectedItemPaths(i))

            End If

        Next

        Command(_SelectedFiles, _
                "", Sections.SimplePlaylist)

        _MainContainer.Dispose()

    End Sub

    Private Sub _TagEditor()

        Dim Selectedfiles As New List(Of String)(0)
        ' A selected folder contributes only its top-level .mp3 and .m4a files. A selected file is
        ' kept only if its lowercased name ends in one of those extensions, and every other
        ' selected item is ignored.
        For index As Integer = 0 To SelectedItemPaths.Count - 1
            If File.GetAttributes(SelectedItemPaths(index)).HasFlag(FileAttributes.Directory) Then
                Selectedfiles.AddRange(FileIO.FileSystem.GetFiles(SelectedItemPaths(index), FileIO.SearchOption.SearchTopLevelOnly, "*.mp3", "*.m4a"))
            ElseIf SelectedItemPaths(index).ToLower.EndsWith(".mp3") Or SelectedItemPaths(index).ToLower.EndsWith(".m4a") Then
                Selectedfiles.Add(SelectedItemPaths(index))
            End If
        Next

        ' Command is still called if nothing matched, with an empty list. A missing selected path
        ' makes File.GetAttributes throw, and that exception is not caught here.
        Command(Selectedfiles, "", Sections.TagEditor)
        _MainContainer.Dispose()

    End Sub

    ''' <summary>
    ''' No paths are gathered; Command gets an empty list and an empty string.
    ''' </summary>
    Public Sub _CreatePlayListAdvanced()

        Try

            Command(New List(Of String), "", Sections.AdvancedPlayList)

            _MainContainer.Dispose()

        Catch ex As Exception

            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try

    End Sub

    Public Sub _SortImagesBySize()

        Try

            ' The inner Catch swallows failures from listing, Command and disposal. Only an
            ' exception from the later _MainContainer.Dispose reaches the outer log.
            Try

                Dim _ValidExt As New List(Of String)

                With _ValidExt

                    .AddRange(New String() _
                         {".bmp", ".tif", ".tiff", ".jpeg", ".jpg", ".png", ".gif"})

                End With

                ' Because the count is exactly one, the single selected item must be the folder.
                ' Several items, or a lone file, match neither branch, and nothing is sent.
                If IsFolderIncluded() AndAlso SelectedItemPaths.Count = 1 Then

                    Dim _Selected = _GetFileList(SelectedItemPaths.First, _ValidExt)

                    Command(_Selected, SelectedItemPaths.First, Sections.SortByImageSize)

                    _MainContainer.Dispose() : _MainMenu.Dispose()

                ElseIf SelectedItemPaths.Count = 0 And FolderPath <> "" Then

                    Dim _Selected = _GetFileList(FolderPath, _ValidExt)

                    Command(_Selected, FolderPath, Sections.SortByImageSize)

                    _MainContainer.Dispose() : _MainMenu.Dispose()

                End If
            Catch ex As Exception

            End Try

            ' This runs after either branch, and also when neither matched, so _MainContainer is
            ' disposed whenever the method is invoked.
            _MainContainer.Dispose()

        Catch ex As Exception

            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try

    End Sub

    ''' <summary>
    ''' The selection is ignored. All top-level files of the open folder, of any extension, are sent
    ''' with the folder as destination.
    ''' </summary>
    Public Sub _SortImagesByExt()
        Try
            Dim _Root = FileIO.FileSystem.GetFiles(FolderPath, FileIO.SearchOption.SearchTopLevelOnly, "*.*")

            Dim _Selected As New List(Of String)(0)

            _Selected.AddRange(_Root)

            Command(_Selected, FolderPath, Sections.SortByExtension)

            _MainContainer.Dispose()

        Catch ex As Exception
            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same rules as _SortImagesBySize.
    ''' </summary>
    Public Sub _SortByDate()

        Try

            Dim _ValidExt As New List(Of String)

            With _ValidExt

                .AddRange(New String() _
                     {".bmp", ".tif", ".tiff", ".jpeg", ".jpg", ".png", ".gif"})

            End With

            ' Same selection rules as above, but errors from listing or Command skip disposal and
            ' go straight to the log.
            If IsFolderIncluded() AndAlso SelectedItemPaths.Count = 1 Then

                Dim _Selected = _GetFileList(SelectedItemPaths.First, _ValidExt)

                Command(_Selected, SelectedItemPaths.First, Sections.SortByImageDate)

                _MainContainer.Dispose() : _MainMenu.Dispose()

            ElseIf SelectedItemPaths.Count = 0 And FolderPath <> "" Then

                Dim _Selected = _GetFileList(FolderPath, _ValidExt)

                Command(_Selected, FolderPath, Sections.SortByImageDate)

                _MainContainer.Dispose() : _MainMenu.Dispose()

            End If

        Catch ex As Exception

            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try


    End Sub

#Region "Validating Files : Private Function"

    ''' <summary>
    ''' Returns True at the first selected item lacking the Directory attribute and False for an
    ''' empty selection. File.GetAttributes throws for a path that no longer exists.
    ''' </summary>
    Private Function IsFileIncluded() As Boolean
        For index As Integer = 0 To SelectedItemPaths.Count - 1
            Dim Attributes As FileAttributes = File.GetAttributes(SelectedItemPaths(index))
            If Not Attributes.HasFlag(FileAttributes.Directory) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Mirror of IsFileIncluded: it returns True at the first selected directory.
    ''' </summary>
    Private Function IsFolderIncluded() As Boolean
        For index As Integer = 0 To SelectedItemPaths.Count - 1

            Dim Attributes As FileAttributes = File.GetAttributes(SelectedItemPaths(index))

            If Attributes.HasFlag(FileAttributes.Directory) Then
                Return True
            End If

        Next
        Return False
    End Function

    ''' <summary>
    ''' File.GetAttributes throws if _Path does not exist, so callers get an exception rather than
    ''' False.
    ''' </summary>
    Public Function IsFolder(_Path As String) As Boolean
        Dim Attributes As FileAttributes = File.GetAttributes(_Path)

        If Attributes.HasFlag(FileAttributes.Directory) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' FileExists is False for directories, so selected folders never count. The extension is
    ''' compared lowercased with its dot, so "Song.MP3" gives ".mp3" and matches, while a file with
    ''' no extension gives "" and does not.
    ''' </summary>
    Private Function IsAudioIncluded() As Boolean

        Dim ValidExt = {".mp3", ".wma", ".m4a", ".wav", ".aac", ".flac", ".m4b", ".ogg", ".oga", ".ra", ".rm"}

        For index As Integer = 0 To SelectedItemPaths.Count - 1

            If FileIO.FileSystem.FileExists(SelectedItemPaths(index)) Then

                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths(index)).Extension.ToLower

                If ValidExt.Contains(_Ext) Then
                    Return True
                End If

            End If

        Next

        Return False
    End Function

    ''' <summary>
    ''' The loop only repeats the same test on _path, so the result depends on _path alone, except
    ''' that an empty selection skips the loop and yields False.
    ''' </summary>
    Private Function IsAudioFile(_path As String) As Boolean
        Dim ValidExt = {".mp3", ".wma", ".m4a", ".wav", ".aac", ".flac", ".m4b", ".ogg", ".oga", ".ra", ".rm"}
        For index As Integer = 0 To SelectedItemPaths.Count - 1
            If FileIO.FileSystem.FileExists(_path) Then
                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(_path).Extension.ToLower
                If ValidExt.Contains(_Ext) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Same pattern as IsAudioFile: the answer depends only on _path and is False whenever
    ''' SelectedItemPaths is empty.
    ''' </summary>
    Private Function IsArchiveFile(_path As String) As Boolean
        Dim ValidExt = {".zip", ".rar", ".7zp", ".bzip2", ".gzip", ".tar", ".lzip", ".xz"}
        For index As Integer = 0 To SelectedItemPaths.Count - 1
            If FileIO.FileSystem.FileExists(_path) Then
                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(_path).Extension.ToLower
                If ValidExt.Contains(_Ext) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' True as soon as one existing selected file carries an extension from this list; folders and
    ''' missing paths are passed over.
    ''' </summary>
    Private Function IsArchiveIncluded() As Boolean
        Dim ValidExt = {".zip", ".rar", ".7zp", ".bzip2", ".gzip", ".tar", ".lzip", ".xz"}
        For index As Integer = 0 To SelectedItemPaths.Count - 1
            If FileIO.FileSystem.FileExists(SelectedItemPaths(index)) Then
                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths(index)).Extension.ToLower
                If ValidExt.Contains(_Ext) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Same scan as IsAudioIncluded, with a list of video extensions.
    ''' </summary>
    Private Function IsVideoIncluded() As Boolean

        Dim ValidExt = {".mp4", ".wmv", ".mpg", ".vob", ".avi", ".m4p", ".flv", ".mkv", ".m4v", ".mpeg", ".mpe", ".mpv",
                        ".m2v", ".3gp"}

        For index As Integer = 0 To SelectedItemPaths.Count - 1

            If FileIO.FileSystem.FileExists(SelectedItemPaths(index)) Then

                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths(index)).Extension.ToLower

                If ValidExt.Contains(_Ext) Then
                    Return True
                End If

            End If

        Next

        Return False
    End Function

    ''' <summary>
    ''' Its extension set matches the one the image-sorting handlers use to filter folders.
    ''' </summary>
    Private Function IsImageIncluded() As Boolean

        Dim ValidExt = {".jpeg", ".jpg", ".tiff", ".tif", ".bmp", ".gif", ".png"}

        For index As Integer = 0 To SelectedItemPaths.Count - 1

            If FileIO.FileSystem.FileExists(SelectedItemPaths(index)) Then

                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths(index)).Extension.ToLower

                If ValidExt.Contains(_Ext) Then
                    Return True
                End If

            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' Unlike the other per-path checks, this has no loop over the selection, so it works with an
    ''' empty selection.
    ''' </summary>
    Private Function IsImageFile(_Path As String) As Boolean

        Dim ValidExt = {".jpeg", ".jpg", ".tiff", ".tif", ".bmp", ".gif", ".png"}

        If FileIO.FileSystem.FileExists(_Path) Then

            Dim _Ext As String = FileIO.FileSystem.GetFileInfo(_Path).Extension.ToLower

            If ValidExt.Contains(_Ext) Then
                Return True
            End If

        End If

        Return False

    End Function

    ''' <summary>
    ''' True when any existing selected file ends in .dwg, .dxf or .dwf, compared
    ''' case-insensitively.
    ''' </summary>
    Private Function IsEngIncluded() As Boolean

        Dim ValidExt = {".dwg", ".dxf", ".dwf"}

        For index As Integer = 0 To SelectedItemPaths.Count - 1

            If FileIO.FileSystem.FileExists(SelectedItemPaths(index)) Then

                Dim _Ext As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths(index)).Extension.ToLower

                If ValidExt.Contains(_Ext) Then
                    Return True
                End If

            End If

        Next

        Return False

    End Function

#End Region

    Public Sub _SimpleZip()

        Try

            ' Only the first selected item sets the target directory. For a folder it is the
            ' folder's parent (a drive root has none, so the root itself is used), and for a file
            ' it is the file's own folder, so the archive lands beside the selection.
            If File.GetAttributes(SelectedItemPaths.First).HasFlag(FileAttributes.Directory) Then

                Dim _Dir = FileIO.FileSystem.GetDirectoryInfo(SelectedItemPaths.First)

                Command(SelectedItemPaths, If(_Dir.Parent Is Nothing, _Dir.FullName, _Dir.Parent.FullName), Sections.CreateZipFile)

            Else

                Command(SelectedItemPaths, FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).DirectoryName, Sections.CreateZipFile)

            End If

            _MainContainer.Dispose()

            _MainMenu.Dispose()

        Catch ex As Exception

            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)

        End Try

    End Sub


    ''' <summary>
    ''' Chooses the destination folder the same way as _SimpleZip. Exceptions are discarded without
    ''' logging, and an empty selection makes First throw into that silent Catch.
    ''' </summary>
    Public Sub _AdvancedZip()

        Try

            If File.GetAttributes(SelectedItemPaths.First).HasFlag(FileAttributes.Directory) Then

                Dim _Dir = FileIO.FileSystem.GetDirectoryInfo(SelectedItemPaths.First)

                Command(SelectedItemPaths, If(_Dir.Parent Is Nothing, _Dir.FullName, _Dir.Parent.FullName), Sections.CreateAdvacnedZip)

            Else

                Command(SelectedItemPaths, FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).DirectoryName, Sections.CreateAdvacnedZip)

            End If

            _MainContainer.Dispose()

            _MainMenu.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' No destination is passed and no menu is disposed; errors are dropped without logging.
    ''' </summary>
    Public Sub _SimpleExtract()

        Try

            Command(SelectedItemPaths, "", Sections.ExtractFile)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same as _SimpleExtract except for the Sections value.
    ''' </summary>
    Public Sub _ExtractSubDir()

        Try

            Command(SelectedItemPaths, "", Sections.ExtractSeparateFolders)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends exactly the same arguments as _SimpleExtract, Sections.ExtractFile included.
    ''' </summary>
    Public Sub _ExtractTo()

        Try

            Command(SelectedItemPaths, "", Sections.ExtractFile)

        Catch ex As Exception

        End Try

    End Sub

#Region "Metro Public Functions"

    ''' <summary>
    ''' A single selected item is listed as a folder: its top-level subfolders come first, then its
    ''' files. A single selected file makes GetDirectories throw, and nothing here catches it.
    ''' </summary>
    Private Sub _ScanForHidden()

        Dim _Paths As New List(Of String)(0)

        If SelectedItemPaths.Count = 1 Then

            Dim _Dirs = FileIO.FileSystem.GetDirectories(SelectedItemPaths.First)

            Dim _Fls = FileIO.FileSystem.GetFiles(SelectedItemPaths.First)

            _Paths.AddRange(_Dirs)

            _Paths.AddRange(_Fls)

        ElseIf SelectedItemPaths.Count = 0 And FolderPath <> "" Then

            Dim _Dirs = FileIO.FileSystem.GetDirectories(FolderPath)

            Dim _Fls = FileIO.FileSystem.GetFiles(FolderPath)

            _Paths.AddRange(_Dirs)

            _Paths.AddRange(_Fls)

        End If

        ' With two or more items selected, neither branch runs and Command receives an empty list.
        Command(_Paths, "", Sections.ScanForHidden)

        _MainContainer.Dispose()

    End Sub

    ''' <summary>
    ''' The selection is passed as is; failures are discarded and no menu is disposed.
    ''' </summary>
    Public Sub _OpenWithNotePad()

        Try

            Command(SelectedItemPaths, "", Sections.OpenWithNotePad)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same handling as _OpenWithNotePad, but with Sections.TelvaLinEditor.
    ''' </summary>
    Public Sub _OpenWithEditor()

        Try

            Command(SelectedItemPaths, "", Sections.TelvaLinEditor)

        Catch ex As Exception

        End Try


    End Sub

#End Region

End Class
