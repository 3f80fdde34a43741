' Builds the drop-down of the shell extension's single top-level context-menu item for
' directory-related clicks. MenuDirectory_pe handles selected files and folders with Persian
' labels, while RootDirectory_en and RootDirectory_pe handle the current-folder background with
' English or Persian labels. Each method first runs the first-time settings setup, then fills the
' shared _MainContainer drop-down. It chooses entries by the selection, the drive type, the
' clipboard and saved settings, and reuses prebuilt submenu fields such as the shortcut, folder
' and attribute menus. _MainContainer is attached to _MainMenu only as the last step, and on any
' exception both are disposed.
Imports System.IO
Imports SharpShell.SharpContextMenu
Imports QuavaVex.My.Resources

Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpContextMenu
    ''' <summary>
    ''' Fills the menu for selected items with Persian labels; entries are gated on what the
    ''' selection contains (files, folders, audio, images), its count and the drive type of the
    ''' selection.
    ''' </summary>
    Private Sub MenuDirectory_pe()
        Try
            ' Runs first-time setup and saves it before any My.Settings value, such as the library
            ' paths below, is read for this menu.
            If My.Settings.IsFirstTime = True Then
                _SetBasics()
                My.Settings.Save()
            End If
            _MainContainer.Text = _PersianTitle 'Get persian strings for Basic Gadgets 
            _MainContainer.Image = Gadgets
            ' SubItems is the live drop-down collection of _MainContainer, so every Add below
            ' lands directly in that menu, in call order.
            Dim SubItems As ToolStripItemCollection = _MainContainer.DropDownItems
            ' Open-with-Notepad appears whenever at least one selected item is a file, including
            ' mixed file and folder selections.
            If IsFileIncluded() = True Then
                SubItems.Add("گشودن با نوت پد", Booklet_16px, AddressOf _OpenWithNotePad)
            End If
            ' The editor entry appears only when a file named 1.dll exists in the application
            ' directory and a file is selected.
            If FileIO.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\1.dll") Then
                If IsFileIncluded() = True Then
                    SubItems.Add("گشودن با ویرایشگر نمونه افزار", Editor_16px, AddressOf _OpenWithEditor)
                End If
            End If
            SubItems.Add("گشودن نوت پد نمونه افزار", Booklet_16px, AddressOf _TelvaLinNotePad)
            ' Requires exactly one selected path ending in .exe; ToLower makes the match
            ' case-insensitive, so C:\Tools\App.EXE qualifies.
            If SelectedItemPaths.Count = 1 AndAlso IsFileIncluded() = True Then
                If SelectedItemPaths.First.ToLower.EndsWith(".exe") = True Then
                    SubItems.Add("اجرای برنامه با دستورات سفارشی", Run_Command_16px, AddressOf _RunCmd)
                End If
            End If
            ' The folder-creation entries are withheld on CD/DVD drives and need exactly one
            ' selected item that is a folder.
            If DriveType() <> DriveTypes.CD_DVD Then
                If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() Then
                    SubItems.Add("ایجاد سریع پوشه جدید", Add_Folder_16px, AddressOf _NewFolder)
                End If
                If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() Then
                    SubItems.Add("ایجاد پوشه ی جدید به صورت حرفه ای", Add_Folder_16px, AddressOf _NewFolder)
                End If
            End If
            ' The command prompt and delete-on-reboot entries are skipped on network drives, and
            ' delete-on-reboot is also skipped on CD/DVD drives.
            If DriveType() <> DriveTypes.Network Then
                If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() Then
                    SubItems.Add(_16_CommandPrompt)
                End If
                If DriveType() <> DriveTypes.CD_DVD Then
                    SubItems.Add("حذف آیتم ها پس از راه اندازی مجدد", Delete_File_16px, AddressOf _DeleteOnReboot)
                End If
            End If
            ' A "-" string is added as a separator, which closes the group of action entries
            ' above.
            SubItems.Add("-")
            ' Tracks whether any shortcut submenu was added, so a trailing separator appears only
            ' after real content; with all three submenus empty, no second separator follows the
            ' one above.
            Dim ShouldAddSep As Boolean = False
            If _14_Shortcuts.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts)
                ShouldAddSep = True
            End If

            If _14_Shortcuts_Dir.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts_Dir)
                ShouldAddSep = True
            End If

            If _14_Shortcuts_Files.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts_Files)
                ShouldAddSep = True
            End If

            If ShouldAddSep = True Then
                SubItems.Add("-")
            End If
            ' Built fresh on each call and shown only if at least one configured library folder
            ' qualifies.
            Dim LibDrop As New ToolStripMenuItem
            With LibDrop
                .Text = "انتقال به کتابخانه"
                .Image = Library_16px
            End With
            ' The ten library slots are checked in order; each is added only when its setting is
            ' non-empty and the directory exists. An exception stops the remaining checks but
            ' keeps slots already added, and menu building continues.
            Try
                If My.Settings.Library_01 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_01) = True Then LibDrop.DropDownItems.Add(_07_Library_01)
                If My.Settings.Library_02 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_02) = True Then LibDrop.DropDownItems.Add(_08_Library_02)
                If My.Settings.Library_03 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_03) = True Then LibDrop.DropDownItems.Add(_09_Library_03)
                If My.Settings.Library_04 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_04) = True Then LibDrop.DropDownItems.Add(_10_Library_04)
                If My.Settings.Library_05 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_05) = True Then LibDrop.DropDownItems.Add(_11_Library_05)
                If My.Settings.Library_06 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_06) = True Then LibDrop.DropDownItems.Add(_12_Library_06)
                If My.Settings.Library_07 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_07) = True Then LibDrop.DropDownItems.Add(_13_Library_07)

                If My.Settings.Library_08 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_08) = True Then LibDrop.DropDownItems.Add(_14_Library_08)

                If My.Settings.Library_09 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_09) = True Then LibDrop.DropDownItems.Add(_15_Library_09)
                If My.Settings.Library_10 <> "" Then If FileIO.FileSystem.DirectoryExists(My.Settings.Library_10) = True Then LibDrop.DropDownItems.Add(_16_Library_10)
            Catch ex As Exception
            End Try
            ' The library submenu and its separator are added together, so no separator is left
            ' behind when there are no libraries.
            If LibDrop.DropDownItems.Count > 0 Then
                SubItems.Add(LibDrop)
                SubItems.Add("-")
            End If
            SubItems.Add(_00_Files)
            ' The folder submenu is offered only when the selection holds folders and no files.
            If SelectedItemPaths.Count >= 1 AndAlso IsFolderIncluded() = True And IsFileIncluded() = False Then
                SubItems.Add(_00_Folder)
            End If
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add(_06_Attribute)
            End If

            ' A failure while adding the folder-view submenu is ignored, so the rest of the menu
            ' is still built without it.
            Try
                SubItems.Add(_15_FolderViewOption)
            Catch ex As Exception
            End Try
            ' File.GetAttributes distinguishes a folder from a file for the single selected path;
            ' if it throws, the outer Catch discards the whole menu.
            If SelectedItemPaths.Count = 1 Then
                If File.GetAttributes(SelectedItemPaths.First).HasFlag(FileAttributes.Directory) = True Then
                    SubItems.Add("جستجو برای آیتم های مخفی", Radar_16px, AddressOf _ScanForHidden)
                End If
            End If
            ' Batch rename appears only for file-only selections, not on CD/DVD drives, and brings
            ' its own separator.
            If DriveType() <> DriveTypes.CD_DVD Then
                If IsFileIncluded() = True AndAlso IsFolderIncluded() = False Then
                    SubItems.Add("تغییر نام گروهی فایل ها", Rename_16px, AddressOf _BasicRename)
                    SubItems.Add("-")
                End If
            End If
            SubItems.Add("کپی/انتقال به مسیر جدید", Folder_Tree_16px, AddressOf _CopyMoveTo)

            SubItems.Add("-")
            ' MediaAdded plays the same role as ShouldAddSep, so the media group gets a closing
            ' separator only if it received an entry.
            Dim MediaAdded As Boolean = False
            ' The audio submenu appears for a single selected folder, or for any file-only
            ' selection that contains audio; a mixed selection or several folders gets neither
            ' branch.
            If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() = True Then
                SubItems.Add(_02_AudioFiles)
                MediaAdded = True
            ElseIf SelectedItemPaths.Count >= 1 AndAlso IsFolderIncluded() = False AndAlso IsAudioIncluded() = True Then
                SubItems.Add(_02_AudioFiles)
                MediaAdded = True
            End If
            ' Unlike audio and images, the video submenu has no file-selection branch and appears
            ' only for a single selected folder.
            If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() = True Then
                SubItems.Add(_03_VideoFiles)
                MediaAdded = True
            End If
            If SelectedItemPaths.Count = 1 AndAlso IsFolderIncluded() = True Then
                SubItems.Add(_04_ImageFiles)
                MediaAdded = True
            ElseIf SelectedItemPaths.Count >= 1 AndAlso IsFolderIncluded() = False AndAlso IsImageIncluded() = True Then
                SubItems.Add(_04_ImageFiles)
                MediaAdded = True
            End If
            If MediaAdded = True Then
                SubItems.Add("-")
            End If
            SubItems.Add(_13_WindowsTools)
            SubItems.Add("تنظیمات", Settings_16px, AddressOf _Settings)
            ' Attaching the container last means a failure anywhere above never leaves a
            ' half-built item in the shown menu.
            _MainMenu.Items.Add(_MainContainer)
        Catch ex As Exception
            ' Here the error is shown in a message box, whereas the two root-directory methods
            ' append it to a log file instead.
            MessageBox.Show(147 & vbNewLine & ex.ToString)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the menu for a click on the background of the current folder with English labels;
    ''' there is no selection to inspect, so entries depend only on drive type, clipboard contents
    ''' and the shortcut submenus.
    ''' </summary>
    Private Sub RootDirectory_en()
        Try
            If My.Settings.IsFirstTime = True Then
                _SetBasics()
                My.Settings.Save()
            End If
            Dim SubItems As ToolStripItemCollection = _MainContainer.DropDownItems
            _MainContainer.Text = _EnglishTitle
            _MainContainer.Image = Gadgets
            ' Both folder-creation entries are offered only off CD/DVD drives.
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add("Simple New Folder", Add_Folder_16px, AddressOf _NewFolder)
                SubItems.Add("Advanced New Folder", Add_Folder_16px, AddressOf _NewFolder)
            End If
            SubItems.Add("Open TelvaLin NotePad", Booklet_16px, AddressOf _TelvaLinNotePad)
            If DriveType() <> DriveTypes.Network Then
                SubItems.Add(_16_CommandPrompt)
            End If
            SubItems.Add("-") 'Default Separator
            ' Each shortcut submenu is shown only if it has entries; unlike MenuDirectory_pe, the
            ' separator after this group is added unconditionally.
            If _14_Shortcuts.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts)
            End If

            If _14_Shortcuts_Dir.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts_Dir)
            End If

            If _14_Shortcuts_Files.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts_Files)
            End If
            SubItems.Add("-")
            ' Paste entries are offered only off CD/DVD drives and only for the clipboard formats
            ' actually present, and each brings its own separator.
            If DriveType() <> DriveTypes.CD_DVD Then
                If Clipboard.ContainsText = True Then
                    SubItems.Add("Paste as new Text File (Clipboard)", Paste_As_Text_16px, AddressOf _PasteAsTextFile)
                    SubItems.Add("-")
                End If
                If Clipboard.ContainsImage() = True Then
                    SubItems.Add("Paste as new Image File (Clipboard)", Paste_Special_16px, AddressOf _PasteNewImage)
                    SubItems.Add("-")
                End If
            End If
            ' The folder submenu is always shown here, since the target is the current folder
            ' itself.
            SubItems.Add(_00_Folder)
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add(_06_Attribute)
            End If
            Try
                SubItems.Add(_15_FolderViewOption)
            Catch ex As Exception
            End Try
            ' Groups the four scans of the current path under one submenu built on each call.
            Dim FolderGenerals As New ToolStripMenuItem
            With FolderGenerals
                .Text = "Search Current Path"
                .Image = Search_16px
                With .DropDownItems
                    .Add("Search For Hidden Items", Radar_16px, AddressOf _ScanForHidden)
                    .Add("Search for Audio Files", Search_16px, AddressOf _ScanForAudio)
                    .Add("Search for Video Files", Search_16px, AddressOf _ScanForVideos)
                    .Add("Search for Images", Search_16px, AddressOf _ScanForImages)
                End With
            End With
            SubItems.Add(FolderGenerals)
            SubItems.Add("-")
            SubItems.Add("Classify Images by Image Size", ImageFile_16px, AddressOf _SortImagesBySize)
            SubItems.Add("Classify Images by Date", ImageFile_16px, AddressOf _SortByDate)
            ' Classify-by-extension is withheld on CD/DVD drives, while the image and audio
            ' classifiers and the playlist creator are always listed.
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add("Classify by Extension", File_16px, AddressOf _SortImagesByExt)
            End If
            SubItems.Add("Classify Audio Files", AudioFile_16px, AddressOf _ClassifyMusic)
            SubItems.Add("Advanced Playlist Creator", Video_Playlist_16px, AddressOf _CreatePlayListAdvanced)
            SubItems.Add("-")
            SubItems.Add(_13_WindowsTools)
            SubItems.Add("Settings", Settings_16px, AddressOf _Settings)
            _MainMenu.Items.Add(_MainContainer)
        Catch ex As Exception
            ' Appends a timestamped entry to log.txt under BasePath (the True argument appends
            ' rather than overwrites), then discards the container and the menu.
            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same entries, order and conditions as RootDirectory_en, with Persian labels and the Persian
    ''' title.
    ''' </summary>
    Private Sub RootDirectory_pe()
        Try
            If My.Settings.IsFirstTime = True Then
                _SetBasics()
                My.Settings.Save()
            End If
            Dim SubItems As ToolStripItemCollection = _MainContainer.DropDownItems
            _MainContainer.Text = _PersianTitle
            _MainContainer.Image = Gadgets
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add("ایجاد سریع پوشه جدید", Add_Folder_16px, AddressOf _NewFolder)
                SubItems.Add("ایجاد پوشه ی جدید به صورت حرفه ای", Add_Folder_16px, AddressOf _NewFolder)
            End If
            SubItems.Add("گشودن نوت پد نمونه افزار", Booklet_16px, AddressOf _TelvaLinNotePad)
            If DriveType() <> DriveTypes.Network Then
                SubItems.Add(_16_CommandPrompt)
            End If
            SubItems.Add("-") 'Default Separator
            If _14_Shortcuts.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts)
            End If

            If _14_Shortcuts_Dir.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts_Dir)
            End If

            If _14_Shortcuts_Files.DropDownItems.Count > 0 Then
                SubItems.Add(_14_Shortcuts_Files)
            End If
            SubItems.Add("-") 'After Shortcut
            ' Clipboard entries follow the same rules as in the English version: not on CD/DVD
            ' drives, and one entry plus separator per format present.
            If DriveType() <> DriveTypes.CD_DVD Then
                If Clipboard.ContainsText = True Then
                    SubItems.Add("ذخیره متن کلیپ بورد در فایل متنی جدید", Paste_As_Text_16px, AddressOf _PasteAsTextFile)
                    SubItems.Add("-")
                End If
                If Clipboard.ContainsImage() = True Then
                    SubItems.Add("جایگذاری تصویر به عنوان فایل جدید - از کلیپ بورد ویندوز", Paste_Special_16px, AddressOf _PasteNewImage)
                    SubItems.Add("-")
                End If
            End If
            SubItems.Add(_00_Folder)
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add(_06_Attribute)
            End If
            Try
                SubItems.Add(_15_FolderViewOption)
            Catch ex As Exception
            End Try
            ' Same four-scan submenu as in the English version, with Persian labels.
            Dim FolderGenerals As New ToolStripMenuItem
            With FolderGenerals
                .Text = "جستجو در مسیر جاری"
                .Image = Search_16px
                With .DropDownItems
                    .Add("جستجو برای آیتم های مخفی", Radar_16px, AddressOf _ScanForHidden)
                    .Add("جستجو برای فایل های صوتی", Search_16px, AddressOf _ScanForAudio)
                    .Add("جستجو برای فایل های ویدئویی", Search_16px, AddressOf _ScanForVideos)
                    .Add("جستجو برای تصاویر", Search_16px, AddressOf _ScanForImages)
                End With
            End With
            SubItems.Add(FolderGenerals)
            SubItems.Add("-")
            SubItems.Add("طبقه بندی تصاویر بر اساس اندازه", ImageFile_16px, AddressOf _SortImagesBySize)
            SubItems.Add("طبقه بندی تصاویر بر اساس تاریخ", ImageFile_16px, AddressOf _SortByDate)
            If DriveType() <> DriveTypes.CD_DVD Then
                SubItems.Add("طبقه بندی فایل ها بر اساس پسوند", File_16px, AddressOf _SortImagesByExt)
            End If
            SubItems.Add("طبقه بندی موزیک ها بر اساس مشخصات", AudioFile_16px, AddressOf _ClassifyMusic)
            SubItems.Add("ایجاد لیست پخش حرفه ای", Video_Playlist_16px, AddressOf _CreatePlayListAdvanced)
            SubItems.Add("-")
            SubItems.Add(_13_WindowsTools)
            SubItems.Add("تنظیمات", Settings_16px, AddressOf _Settings)
            _MainMenu.Items.Add(_MainContainer)
        Catch ex As Exception
            ' Same logging and disposal as RootDirectory_en.
            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        End Try
    End Sub
End Class
