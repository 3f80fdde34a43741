' Builds the localized submenus of a SharpShell context-menu extension. Each public function
' returns a new ToolStripMenuItem whose caption and entries follow the Language setting, and whose
' entries depend on the current selection in SelectedItemPaths, on DriveType and on the
' IsFileIncluded, IsFolderIncluded and IsAudioIncluded checks. Most entries are added as Add(text,
' image, handler), so a click goes straight to the named handler, while the Copy to and Move to
' entries instead store a folder path in their Tag. The functions keep no state of their own and
' can be called in any order, but all of them read the selection, so SelectedItemPaths must
' already be filled.
Imports System.Drawing.Imaging
Imports System.IO.File
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports SharpShell.Attributes
Imports SharpShell.SharpContextMenu
Imports System.IO
Imports SharpShell.SharpInfoTipHandler
Imports System.Drawing
Imports SharpShell
Imports IconLib
Imports System.Collections.ObjectModel

Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpContextMenu

#Region "  Files >> 00"

    ''' <summary>
    ''' Builds the Files &amp; Folders submenu: copy-name entries always, then optional entries that
    ''' depend on how many items are selected, whether they are files or folders, their extensions
    ''' and the drive type.
    ''' </summary>
    Public Function _00_Files() As ToolStripMenuItem
        Dim _mnuFiles As New ToolStripMenuItem
        With _mnuFiles

            ' There is no Case Else, so a Language other than English or Persian returns an item
            ' with no text, no image and no entries.
            Select Case Language
                Case Languages.English
                    ' A doubled ampersand shows as one literal & in a ToolStrip caption, because a
                    ' single & would mark the next letter as a mnemonic.
                    .Text = "Files && Folders"
                    .Image = My.Resources.File_16px
                    With .DropDownItems

                        .Add("Copy Name(s)",
                         My.Resources.name01, AddressOf _CopyNames)

                        .Add("Copy Full Name(s) [Including Extension]",
                             My.Resources.name_ex_01, AddressOf _CopyName_Ext)

                        .Add("Copy Full Name(s) [Including Path && Extension]",
                             My.Resources.name_ex_path_01, AddressOf _CopyFull)

                        .Add("Copy Custom List", My.Resources.custom, AddressOf _CustomCopyList)
                        ' A plain "-" passed to Add becomes a ToolStripSeparator rather than a
                        ' clickable item.
                        .Add("-")
                        .Add("Copy Name(s) to Notepad",
                         My.Resources.name01, AddressOf _CopyNamesN)

                        .Add("Copy Full Name(s) [Including Extension] to Notepad",
                             My.Resources.name_ex_01, AddressOf _CopyName_ExtN)

                        .Add("Copy Full Name(s) [Including Path && Extension] to Notepad",
                             My.Resources.name_ex_path_01, AddressOf _CopyFullN)

                        ' Matching is offered only for exactly two items with no folder among
                        ' them, so First and Last are the two distinct files.
                        If SelectedItemPaths.Count = 2 AndAlso Not IsFolderIncluded() Then
                            ' FileInfo.Extension includes the leading dot, for example ".mp3", and
                            ' is empty for a file that has no extension.
                            Dim _Ext01 As String =
                                    FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).Extension
                            Dim _Ext02 As String =
                                    FileIO.FileSystem.GetFileInfo(SelectedItemPaths.Last).Extension

                            ' The match entry is never shown for items on a CD_DVD drive, even
                            ' when the extensions differ.
                            If Not (DriveType() = DriveTypes.CD_DVD) Then
                                ' Extensions are compared without regard to case. For "song.mp3"
                                ' and "song.lrc", ".mp3" differs from ".lrc", so the entry
                                ' appears. For "a.JPG" and "b.jpg", both become ".jpg", so it does
                                ' not.
                                If _Ext01.ToLower <> _Ext02.ToLower Then
                                    .Add("-")
                                    .Add("Match the file names",
                                         My.Resources.Diff_Files_16px,
                                         AddressOf _MatchName)
                                End If
                            End If

                        End If

                        ' The checksum entry needs at least a positive IsFileIncluded result, and
                        ' there is no limit on how many items are selected.
                        If IsFileIncluded() Then
                            .Add("-")
                            .Add("Calculate File Checksum", My.Resources.Variable_16px, AddressOf _CheckSum)
                        End If

                        ' Split / Merge appears only when the selection is exactly one item and
                        ' IsFileIncluded holds.
                        If IsFileIncluded() AndAlso SelectedItemPaths.Count = 1 Then
                            .Add("Split / Merge Selected File",
                             My.Resources.Split_Files_16px,
                             AddressOf _SplitMerge)

                        End If
                    End With

                ' Same captions and conditions as the English branch, but this list stops after
                ' the match entry and has no checksum or split / merge items.
                Case Languages.Persian
                    .Text = "فایل ها و پوشه ها"
                    .Image = My.Resources.File_16px
                    With .DropDownItems

                        .Add("کپی نام ها",
                         My.Resources.name01, AddressOf _CopyNames)

                        .Add("کپی نام ها + پسوند",
                             My.Resources.name_ex_01, AddressOf _CopyName_Ext)

                        .Add("کپی نام ها + پسوند و مسیر کامل",
                             My.Resources.name_ex_path_01, AddressOf _CopyFull)

                        .Add("کپی سفارشی نام ها", My.Resources.custom, AddressOf _CustomCopyList)

                        .Add("-")
                        .Add("کپی نام ها در نوت پد",
                         My.Resources.name01, AddressOf _CopyNamesN)

                        .Add("کپی نام ها + پسوند در نوت پد",
                             My.Resources.name_ex_01, AddressOf _CopyName_ExtN)

                        .Add("کپی نام ها + پسوند و مسیر کامل در نوت پد",
                             My.Resources.name_ex_path_01, AddressOf _CopyFullN)

                        If SelectedItemPaths.Count = 2 AndAlso Not IsFolderIncluded() Then
                            Dim _Ext01 As String =
                                    FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).Extension
                            Dim _Ext02 As String =
                                    FileIO.FileSystem.GetFileInfo(SelectedItemPaths.Last).Extension

                            If Not (DriveType() = DriveTypes.CD_DVD) Then
                                If _Ext01.ToLower <> _Ext02.ToLower Then
                                    .Add("-")
                                    .Add("یکی کردن نام ها",
                                         My.Resources.Diff_Files_16px,
                                         AddressOf _MatchName)
                                End If
                            End If

                        End If

                    End With

            End Select
        End With

        Return _mnuFiles
    End Function

    ''' <summary>
    ''' Builds the Folder Tools submenu. Folder Print is always present, and the other entries
    ''' depend on how many items are selected.
    ''' </summary>
    Public Function _00_Folder() As ToolStripMenuItem
        Dim _mnuFolder As New ToolStripMenuItem
        With _mnuFolder

            ' This uses If/Else rather than Select Case, so any Language other than English gets
            ' the Persian captions.
            If Language = Languages.English Then
                _mnuFolder.Text = "Folder Tools"
                _mnuFolder.Image = My.Resources.LiveFolder_16px

                With _mnuFolder.DropDownItems

                    .Add("Folder Print",
                         My.Resources.Print_16px, AddressOf _FolderPrint)

                    ' Unpack Items is added only in the English branch and only when exactly one
                    ' item is selected.
                    If SelectedItemPaths.Count = 1 Then .Add("Unpack Items",
                         My.Resources.Open_Box_16px, AddressOf _UnPackItems)

                    ' This and the next line add the same structure-copy entry for a count of one
                    ' or zero, so a selection of two or more items shows only Folder Print.
                    If SelectedItemPaths.Count = 1 Then .Add("Copy Folder Structure to...",
                                                             My.Resources.Tree_Structure_16px, AddressOf _CopyFolderStructure)

                    If SelectedItemPaths.Count = 0 Then .Add("Copy Folder Structure to...",
                                                             My.Resources.Tree_Structure_16px, AddressOf _CopyFolderStructure)

                End With

            Else

                _mnuFolder.Text = "ابزار پوشه ها"
                _mnuFolder.Image = My.Resources.LiveFolder_16px

                With _mnuFolder.DropDownItems

                    .Add("چاپ پوشه",
                             My.Resources.Print_16px, AddressOf _FolderPrint)

                    ' The Persian list has no Unpack Items entry. Otherwise it uses the same count
                    ' rules as the English branch.
                    If SelectedItemPaths.Count = 1 Then .Add("کپی ساختار پوشه به...",
                         My.Resources.Tree_Structure_16px, AddressOf _CopyFolderStructure)

                    If SelectedItemPaths.Count = 0 Then .Add("کپی ساختار پوشه به...",
                         My.Resources.Tree_Structure_16px, AddressOf _CopyFolderStructure)


                End With
            End If

        End With

        Return _mnuFolder
    End Function
#End Region


#Region "  Copy To ... / Move To ..."

    ''' <summary>
    ''' Lists the sibling folders of the first selected item as entries whose Tag holds the full
    ''' target path. This function assigns no click handler to those entries.
    ''' </summary>
    Public Function _01_CopyTo() As ToolStripMenuItem
        ' Copy of the selection, used only to leave selected folders out of the target list. The
        ' list grows past its initial capacity of zero as items are added.
        Dim _Locations As New List(Of String)(capacity:=0)
        _Locations.AddRange(SelectedItemPaths)

        Dim _mnuMain As New ToolStripMenuItem
        With _mnuMain
            Select Case Language
                Case Languages.English
                    .Text = "Copy to  ..."

                Case Languages.Persian
                    .Text = "کپی به ..."

            End Select
            ' The image is set outside the Select Case, so it is present even when Language
            ' matches neither case.
            .Image = My.Resources.LiveFolder_16px
            With .DropDownItems

                Dim _GetDirectory As ReadOnlyCollection(Of String)
                ' Only the first selected item decides which folder is listed. An empty selection
                ' makes First throw, and a path that no longer exists makes GetAttributes throw.
                Dim _ItemAttributes As FileAttributes =
                    File.GetAttributes(SelectedItemPaths.First)

                ' For a selected folder, targets are the subfolders of its parent, which are the
                ' folder and its siblings. For example, C:\Work\Docs yields every folder in
                ' C:\Work except Docs.
                If _ItemAttributes.HasFlag(FileAttributes.Directory) Then
                    Dim _ParentDir As DirectoryInfo =
                        FileIO.FileSystem.GetDirectoryInfo(SelectedItemPaths.First).Parent
                    ' A drive root such as C:\ has no parent, so the list is empty and the submenu
                    ' has no entries.
                    If _ParentDir Is Nothing Then
                        _GetDirectory = New ReadOnlyCollection(Of String)(New List(Of String))
                    Else
                        Dim _Parent As String = _ParentDir.FullName
                        _GetDirectory =
                            FileIO.FileSystem.GetDirectories(_Parent)
                    End If
                Else
                    ' For a selected file, targets are the subfolders of the folder that contains
                    ' it. C:\Work\a.txt yields the folders inside C:\Work.
                    Dim _Parent As String =
                        FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).DirectoryName
                    _GetDirectory = FileIO.FileSystem.GetDirectories(_Parent)
                End If


                ' Entries keep the order in which GetDirectories returns the paths.
                For _i = 0 To _GetDirectory.Count - 1
                    ' Contains uses exact, case-sensitive string equality on full paths. A
                    ' selected path that differs only in letter case or a trailing separator is
                    ' therefore still listed.
                    If Not _Locations.Contains(_GetDirectory(_i)) Then
                        Dim _Location As New ToolStripMenuItem
                        With _Location
                            ' The caption is only the last path segment, so the full path needed
                            ' to act on the entry lives in Tag.
                            .Text = FileIO.FileSystem.GetName(_GetDirectory(_i))
                            .Image = My.Resources.Open_16px
                            .Tag = _GetDirectory(_i)
                        End With
                        .Add(_Location)
                    End If
                Next
            End With
        End With

        Return _mnuMain
    End Function
    ''' <summary>
    ''' Lists targets exactly as _01_CopyTo does, with the same rules for folders, files and roots.
    ''' Only the caption differs, so a change to the listing logic has to be made in both functions.
    ''' </summary>
    Public Function _01_MoveTo() As ToolStripMenuItem
        Dim _Locations As New List(Of String)(capacity:=0)
        _Locations.AddRange(SelectedItemPaths)

        Dim _mnuMain As New ToolStripMenuItem
        With _mnuMain
            Select Case Language
                Case Languages.English
                    .Text = "Move to ..."

                Case Languages.Persian
                    .Text = "انتقال به ..."

            End Select
            .Image = My.Resources.LiveFolder_16px
            With .DropDownItems

                Dim _GetDirectory As ReadOnlyCollection(Of String)
                Dim _ItemAttributes As FileAttributes =
                    File.GetAttributes(SelectedItemPaths.First)

                ' Same branch as in _01_CopyTo: a folder yields its parent's subfolders, a file
                ' yields its own folder's subfolders, and a root yields nothing.
                If _ItemAttributes.HasFlag(FileAttributes.Directory) Then
                    Dim _ParentDir As DirectoryInfo =
                        FileIO.FileSystem.GetDirectoryInfo(SelectedItemPaths.First).Parent
                    If _ParentDir Is Nothing Then
                        _GetDirectory = New ReadOnlyCollection(Of String)(New List(Of String))
                    Else
                        Dim _Parent As String = _ParentDir.FullName
                        _GetDirectory =
                            FileIO.FileSystem.GetDirectories(_Parent)
                    End If
                Else
                    Dim _Parent As String =
                        FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).DirectoryName
                    _GetDirectory = FileIO.FileSystem.GetDirectories(_Parent)
                End If


                For _i = 0 To _GetDirectory.Count - 1
                    ' Selected folders are skipped here by the same exact-string comparison.
                    If Not _Locations.Contains(_GetDirectory(_i)) Then
                        Dim _Location As New ToolStripMenuItem
                        With _Location
                            .Text = FileIO.FileSystem.GetName(_GetDirectory(_i))
                            .Image = My.Resources.Open_16px
                            .Tag = _GetDirectory(_i)
                        End With
                        .Add(_Location)
                    End If
                Next
            End With
        End With

        Return _mnuMain
    End Function
#End Region

#Region "  Audio Files >> 02"


    ''' <summary>
    ''' Builds the Audio Files submenu. The tag editor depends on the drive type, and the quick
    ''' playlist entry depends on the selection only in the English branch.
    ''' </summary>
    Public Function _02_AudioFiles() As ToolStripMenuItem
        Dim _mnuMusic As New ToolStripMenuItem
        With _mnuMusic
            If Language = Languages.English Then
                .Text = "Audio Files"
                .Image = My.Resources.AudioFile_16px

                With .DropDownItems

                    ' The tag editor is hidden for CD_DVD drives. The remaining entries are added
                    ' whatever the drive type.
                    If Not (DriveType() = DriveTypes.CD_DVD) Then

                        .Add("Change File Tags (mp3 && m4a files)",
                             My.Resources.AudioFile_16px, AddressOf _TagEditor)

                    End If

                    .Add("Classify by Tag", My.Resources.Folder_Tree_16px, AddressOf _ClassifyMusic)

                    ' In English, the quick playlist entry needs both IsFileIncluded and
                    ' IsAudioIncluded to return True.
                    If IsFileIncluded() AndAlso IsAudioIncluded() Then
                        .Add("Quick Playlist Creator", My.Resources.Video_Playlist_16px, AddressOf _CreatePlaylist)
                    End If

                    .Add("Advanced Playlist Creator", My.Resources.Video_Playlist_16px, AddressOf _CreatePlayListAdvanced)

                    .Add("Search for Audio Files", My.Resources.Search_16px, AddressOf _ScanForAudio)

                End With

            Else

                .Text = "فایل های صوتی"
                .Image = My.Resources.AudioFile_16px

                With .DropDownItems

                    If Not (DriveType() = DriveTypes.CD_DVD) Then

                        .Add("mp3 ویرایش مشخصات فایل های",
                             My.Resources.AudioFile_16px, AddressOf _TagEditor)

                    End If

                    .Add("طبقه بندی موزیک ها", My.Resources.Folder_Tree_16px, AddressOf _ClassifyMusic)

                    ' The Persian quick playlist entry has no selection check, so it is always
                    ' shown.
                    .Add("ایجاد لیست پخش سریع", My.Resources.Video_Playlist_16px, AddressOf _CreatePlaylist)

                    .Add("ایجاد لیست پخش حرفه ای", My.Resources.Video_Playlist_16px, AddressOf _CreatePlayListAdvanced)

                    .Add("جستجو برای فایل های صوتی", My.Resources.Search_16px, AddressOf _ScanForAudio)

                End With

            End If
        End With

        Return _mnuMusic
    End Function

#End Region

#Region "  Video Files >> 03"
    ''' <summary>
    ''' Builds the Video Files submenu, which holds a single search entry. Its caption is chosen by
    ''' the same If/Else, so any non-English Language gets Persian text.
    ''' </summary>
    Public Function _03_VideoFiles() As ToolStripMenuItem
        Dim _mnuVideos As New ToolStripMenuItem
        With _mnuVideos

            If Language = Languages.English Then
                .Text = "Video Files"
            Else
                .Text = "فایل های ویدئویی"
            End If
            ' The image is shared by both languages, so it is set once, outside the language test.
            .Image = My.Resources.VideoFile_16px
            With .DropDownItems

                If Language = Languages.English Then

                    .Add("Search for Videos", My.Resources.Search_16px, AddressOf _ScanForVideos)

                Else

                    .Add("جستجو برای فایل های ویدئویی", My.Resources.Search_16px, AddressOf _ScanForVideos)

                End If

            End With
        End With

        Return _mnuVideos
    End Function
#End Region

#Region "  Image Files >> 04"


    ''' <summary>
    ''' Builds the Images submenu: resize always, clipboard paste entries when the clipboard holds
    ''' an image and the drive is not CD_DVD, and two folder entries for a single-folder selection.
    ''' </summary>
    Public Function _04_ImageFiles() As ToolStripMenuItem
        Dim _mnuImages As New ToolStripMenuItem
        With _mnuImages

            Select Case Language
                Case Languages.English
                    .Text = "Images"
                    .Image = My.Resources.ImageFile_16px

                    ' Add the menu items.
                    With .DropDownItems

                        .Add("Advanced Resize", My.Resources.Resize_16px, AddressOf _AdvancedResize)

                        If Not (DriveType() = DriveTypes.CD_DVD) Then

                            ' Both paste entries depend on Clipboard.ContainsImage at the moment
                            ' the menu is built. The check is not repeated when an entry is
                            ' clicked.
                            If Clipboard.ContainsImage Then
                                ' AndAlso checks Count = 1 first, so ElementAtOrDefault(0) is
                                ' non-null before any extension test. The non-short-circuit Or
                                ' then evaluates all seven tests. Example: "Photo.JPEG" lowercases
                                ' to "photo.jpeg", which ends with ".jpeg", so the paste entry
                                ' appears; "x.webp" matches none of the tests.
                                If SelectedItemPaths.Count = 1 AndAlso
                                    (SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".jpg") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".png") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".jpeg") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".tif") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".tiff") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".bmp") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".gif")) Then

                                    .Add("Paste Image (Clipboard)",
                                         My.Resources.Paste_16px, AddressOf _PasteImage)
                                End If

                                ' Paste as New Image is added whenever the clipboard holds an
                                ' image, whatever is selected.
                                .Add("Paste as New Image (Clipboard)",
                                 My.Resources.Paste_Special_16px, AddressOf _PasteNewImage)
                            End If
                        End If

                        ' The date classification and the image search on the following lines use
                        ' the same condition: exactly one selected item and a True result from
                        ' IsFolderIncluded.
                        If IsFolderIncluded() AndAlso SelectedItemPaths.Count = 1 Then .Add("Classify Images by Date", My.Resources.ImageFile_16px, AddressOf _SortByDate)

                        If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() Then
                            .Add("Search for Images",
                                 My.Resources.Search_16px, AddressOf _ScanForImages)
                        End If

                    End With
                Case Languages.Persian
                    .Text = "تصاویر / عکس ها"
                    .Image = My.Resources.ImageFile_16px

                    ' Add the menu items.
                    With .DropDownItems

                        .Add("تغییر اندازه حرفه ای", My.Resources.Resize_16px, AddressOf _AdvancedResize)

                        If Not (DriveType() = DriveTypes.CD_DVD) Then

                            If Clipboard.ContainsImage Then
                                ' Same single-item extension test as the English branch, with the
                                ' same seven lowercase suffixes.
                                If SelectedItemPaths.Count = 1 AndAlso
                                    (SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".jpg") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".png") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".jpeg") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".tif") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".tiff") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".bmp") Or
                                     SelectedItemPaths.ElementAtOrDefault(0).ToLower.EndsWith(".gif")) Then

                                    .Add("جایگذاری تصویر در فایل انتخاب شده - از کیپ بورد ویندوز",
                                         My.Resources.Paste_16px, AddressOf _PasteImage)
                                End If

                                .Add("جایگذاری تصویر به عنوان فایل جدید - از کلیپ بورد ویندوز",
                                 My.Resources.Paste_Special_16px, AddressOf _PasteNewImage)
                            End If
                        End If

                        ' Same one-item IsFolderIncluded condition as in English, with Persian
                        ' captions.
                        If IsFolderIncluded() AndAlso SelectedItemPaths.Count = 1 Then .Add("طبقه بندی تصاویر بر اساس تاریخ", My.Resources.ImageFile_16px, AddressOf _SortByDate)

                        If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() Then
                            .Add("جستجو برای تصاویر",
                                 My.Resources.Search_16px, AddressOf _ScanForImages)
                        End If

                    End With
            End Select
        End With

        Return _mnuImages
    End Function
#End Region

#Region "  Engineering Files >> 05"

    ''' <summary>
    ''' Builds the Engineering Files submenu. Its captions are English whatever the Language. Its
    ''' two child entries are added with text only, so they have no image and no handler here.
    ''' </summary>
    Public Function _05_EngineeringFiles() As ToolStripMenuItem
        Dim _mnuEngineering As New ToolStripMenuItem
        With _mnuEngineering
            .Text = "Engineering Files"
            .Image = My.Resources.Engineering_16px

            With .DropDownItems
                .Add("Preview Drawing")
                .Add("Convert Drawing")
            End With
        End With

        Return _mnuEngineering
    End Function
#End Region

End Class
