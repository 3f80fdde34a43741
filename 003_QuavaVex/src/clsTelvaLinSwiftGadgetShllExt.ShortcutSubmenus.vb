' Builds the shortcut, folder-view, console and app-launch submenus for the shell context menu,
' within the clsTelvaLinSwiftGadgetShllExt class. The shortcut builders reload the user settings
' and turn each non-empty slot whose path still exists into a menu item. That item's Tag holds the
' path, and its clicks go to _RunDirFile. The view-options builder reads Explorer's per-user
' Advanced registry values to decide which items carry a check image and what each Tag holds, then
' sends clicks to ShowExt, ShowHidden and ShowMnu. Labels switch between English and Persian on
' the shared language field, and _RunApp passes a clicked item's Tag to Command before disposing
' the menu objects.
Imports mduPublicCodes
Imports mduEnums

Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpShell.SharpContextMenu.SharpContextMenu

    ''' <summary>
    ''' Returns a submenu of up to ten directory shortcuts, one per settings slot Dir01 to Dir10,
    ''' with the caption taken from the matching slot ending in S. A slot is skipped when its path
    ''' is empty or the directory does not exist right now. For example, with only Dir01 and Dir03
    ''' set and present, the submenu has two items in slot order. If anything throws, the exception
    ''' text goes to the fixed error file and the item is returned with whatever children were added
    ''' before the failure.
    ''' </summary>
    Public Function _14_Shortcuts_Dir() As ToolStripMenuItem
        ' Reload re-reads the saved settings instead of keeping values loaded earlier in this
        ' process, so slots saved since the last menu build are picked up.
        My.Settings.Reload()
        Dim _Dir_mnu As New ToolStripMenuItem
        Try
            With _Dir_mnu
                .Image = My.Resources.Pin_2_16px
                ' Only English and Persian set a caption; any other language value leaves Text
                ' empty.
                If language = Languages.English Then
                    .Text = "Directory Shortcuts"
                ElseIf language = Languages.Persian Then
                    .Text = "میانبر پوشه ها"
                End If
                Dim _mnu As ToolStripItemCollection = _Dir_mnu.DropDownItems
                ' AndAlso stops before the disk check when the slot is empty. The existence test
                ' runs only while the menu is built, so a folder deleted afterwards still has an
                ' item.
                If My.Settings.Dir01 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir01) Then
                    _mnu.Add(My.Settings.Dir01S, My.Resources._16x16_01, AddressOf _RunDirFile)
                    ' Add appends at the end, so Count - 1 is the item just created. Its Tag
                    ' carries the full path, which stays reachable from the sender passed to
                    ' _RunDirFile, while the visible text comes from Dir01S.
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir01
                End If
                If My.Settings.Dir02 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir02) Then
                    _mnu.Add(My.Settings.Dir02S, My.Resources._16x16_02, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir02
                End If
                If My.Settings.Dir03 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir03) Then
                    _mnu.Add(My.Settings.Dir03S, My.Resources._16x16_3, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir03
                End If
                If My.Settings.Dir04 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir04) Then
                    _mnu.Add(My.Settings.Dir04S, My.Resources._16x16_04, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir04
                End If
                If My.Settings.Dir05 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir05) Then
                    _mnu.Add(My.Settings.Dir05S, My.Resources._16x16_05, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir05
                End If
                If My.Settings.Dir06 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir06) Then
                    _mnu.Add(My.Settings.Dir06S, My.Resources._16x16_6, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir06
                End If
                If My.Settings.Dir07 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir07) Then
                    _mnu.Add(My.Settings.Dir07S, My.Resources._16x16_7, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir07
                End If
                If My.Settings.Dir08 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir08) Then
                    _mnu.Add(My.Settings.Dir08S, My.Resources._16x16_8, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir08
                End If
                If My.Settings.Dir09 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir09) Then
                    _mnu.Add(My.Settings.Dir09S, My.Resources._16x16_9, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir09
                End If
                If My.Settings.Dir10 <> "" AndAlso FileIO.FileSystem.DirectoryExists(My.Settings.Dir10) Then
                    _mnu.Add(My.Settings.Dir10S, My.Resources._16x16_10, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.Dir10
                End If
                ' Clearing _mnu only drops the local reference; the items stay in DropDownItems.
                _mnu = Nothing
            End With
        Catch ex As Exception
            Try
                ' Append is False, so each failure replaces the previous text. The inner Try
                ' swallows a failed write, for example when that drive is absent, so the menu is
                ' still returned.
                FileIO.FileSystem.WriteAllText("e:\error.txt", ex.ToString, False)
            Catch
            End Try
        End Try
        Return _Dir_mnu
    End Function

    ''' <summary>
    ''' Mirrors the directory builder for settings File01 to File10, but tests with FileExists, so a
    ''' slot holding a directory path gets no item here. Clicks go to the same _RunDirFile handler.
    ''' </summary>
    Public Function _14_Shortcuts_Files() As ToolStripMenuItem
        My.Settings.Reload()
        Dim _File_mnu As New ToolStripMenuItem
        Try
            With _File_mnu
                .Image = My.Resources.Pin_2_16px
                If language = Languages.English Then
                    .Text = "File Shortcuts"
                ElseIf language = Languages.Persian Then
                    .Text = "میانبر فایل ها"
                End If
                Dim _mnu As ToolStripItemCollection = _File_mnu.DropDownItems
                ' Same rule as the directory slots: empty or currently absent files get no item,
                ' and later slots move up to fill the gap.
                If My.Settings.File01 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File01) Then
                    _mnu.Add(My.Settings.File01S, My.Resources.File_16x16_01, AddressOf _RunDirFile)
                    ' Tag is the full file path, while the caption comes from the matching File..S
                    ' setting.
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File01
                End If
                If My.Settings.File02 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File02) Then
                    _mnu.Add(My.Settings.File02S, My.Resources.File_16x16_02, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File02
                End If
                If My.Settings.File03 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File03) Then
                    _mnu.Add(My.Settings.File03S, My.Resources.File_16x16_03, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File03
                End If
                If My.Settings.File04 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File04) Then
                    _mnu.Add(My.Settings.File04S, My.Resources.File_16x16_04, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File04
                End If
                If My.Settings.File05 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File05) Then
                    _mnu.Add(My.Settings.File05S, My.Resources.File_16x16_05, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File05
                End If
                If My.Settings.File06 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File06) Then
                    _mnu.Add(My.Settings.File06S, My.Resources.File_16x16_06, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File06
                End If
                If My.Settings.File07 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File07) Then
                    _mnu.Add(My.Settings.File07S, My.Resources.File_16x16_07, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File07
                End If
                If My.Settings.File08 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File08) Then
                    _mnu.Add(My.Settings.File08S, My.Resources.File_16x16_08, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File08
                End If
                If My.Settings.File09 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File09) Then
                    _mnu.Add(My.Settings.File09S, My.Resources.File_16x16_09, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File09
                End If
                If My.Settings.File10 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.File10) Then
                    _mnu.Add(My.Settings.File10S, My.Resources.File_16x16_10, AddressOf _RunDirFile)
                    _mnu(_mnu.Count - 1).Tag = My.Settings.File10
                End If
                _mnu = Nothing
            End With
        Catch ex As Exception
            Try
                FileIO.FileSystem.WriteAllText("e:\error.txt", ex.ToString, False)
            Catch
            End Try
        End Try
        Return _File_mnu
    End Function

    ''' <summary>
    ''' Builds the view-options submenu from the current Explorer registry values each time it is
    ''' called, so check marks reflect the state at menu creation. With no As clause it returns
    ''' Object. Any exception yields Nothing instead of a partial menu, so callers must handle that.
    ''' Every language other than English gets the Persian branch.
    ''' </summary>
    Public Function _15_FolderViewOption()
        Try
            Dim _mainmnu As New ToolStripMenuItem
            If language = Languages.English Then
                _mainmnu.Image = My.Resources.Administrative_Tools_16px
                _mainmnu.Text = "Folder && File View Options"
                With _mainmnu.DropDownItems
                    Dim _ShowExtMnu As New ToolStripMenuItem
                    With _ShowExtMnu
                        .Text = "Hide File Extensions"
                        ' The default argument is _Val itself, which is still 0 here, so a missing
                        ' HideFileExt reads as 0. Tag gets the opposite of the current value: 0
                        ' gives Tag 1 and no check, and any nonzero value gives Tag 0 with the
                        ' check image.
                        Dim _Val As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "HideFileExt", _Val)
                        If _Val = 0 Then
                            .Tag = 1
                        Else
                            .Image = My.Resources.Checked_16px
                            .Tag = 0
                        End If
                        ' The handler is attached here because this item is created with New, not
                        ' through the Add overload that takes a click address.
                        AddHandler .Click, AddressOf ShowExt
                    End With
                    .Add(_ShowExtMnu)
                    .Add("-")
                    ' The default is again the zero-valued variable, so a missing Hidden value
                    ' reads as 0 and leads to the first branch below, which checks the "don't
                    ' show" option.
                    Dim _HiddenVal As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Hidden", _HiddenVal)
                    ' The three labels are added in the same order in every branch; only the
                    ' position of the check image changes.
                    If _HiddenVal <> 1 Then
                        Try
                            .Add("Don't show hidden files && folders", My.Resources.Checked_16px, AddressOf ShowHidden)
                            .Add("Show hidden files && folders", Nothing, AddressOf ShowHidden)
                            .Add("Show hidden + system files && folders", Nothing, AddressOf ShowHidden)
                        Catch ex As Exception

                        End Try
                    ElseIf _HiddenVal = 1 Then
                        ' A missing ShowSuperHidden value reads as 0, so the hidden + system
                        ' option is not checked.
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ShowSuperHidden", 0) = 0 Then
                            .Add("Don't show hidden files && folders", Nothing, AddressOf ShowHidden)
                            .Add("Show hidden files && folders", My.Resources.Checked_16px, AddressOf ShowHidden)
                            .Add("Show hidden + system files && folders", Nothing, AddressOf ShowHidden)
                        Else
                            .Add("Don't show hidden files && folders", Nothing, AddressOf ShowHidden)
                            .Add("Show hidden files && folders", Nothing, AddressOf ShowHidden)
                            .Add("Show hidden + system files && folders", My.Resources.Checked_16px, AddressOf ShowHidden)
                        End If
                    End If
                    ' These indexes assume item 0 is the extension toggle, item 1 the separator
                    ' and items 2 to 4 the three hidden-file options. Any Hidden value other than
                    ' 1 is treated as 2, so the three options always exist here. The tags 0, 1
                    ' and 2 follow the order in which the three options were added.
                    .Item(2).Tag = 0
                    .Item(3).Tag = 1
                    .Item(4).Tag = 2
                    .Add("-")
                    Dim _ShowMenuMnu As New ToolStripMenuItem
                    With _ShowMenuMnu
                        .Text = "Always Show the Menu in Explorer"
                        ' Same pattern as the extension toggle: AlwaysShowMenus 0 gives Tag 1 and
                        ' no check, a nonzero value gives Tag 0 with the check image, and ShowMnu
                        ' handles the click.
                        Dim _Val As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "AlwaysShowMenus", _Val)
                        If _Val = 0 Then
                            .Tag = 1
                        Else
                            .Image = My.Resources.Checked_16px
                            .Tag = 0
                        End If
                        AddHandler .Click, AddressOf ShowMnu
                    End With
                    .Add(_ShowMenuMnu)
                End With
            Else
                _mainmnu.Image = My.Resources.Administrative_Tools_16px
                ' The Persian branch builds the same items in the same positions with translated
                ' text, so ShowExt, ShowHidden and ShowMnu see identical Tags whichever language
                ' is active.
                _mainmnu.Text = "تنظیمات نمایش پوشه ها و فایل ها"
                With _mainmnu.DropDownItems
                    Dim _ShowExtMnu As New ToolStripMenuItem
                    With _ShowExtMnu
                        .Text = "مخفی کردن پسوند فایل ها"
                        Dim _Val As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "HideFileExt", _Val)
                        If _Val = 0 Then
                            .Tag = 1
                        Else
                            .Image = My.Resources.Checked_16px
                            .Tag = 0
                        End If
                        AddHandler .Click, AddressOf ShowExt
                    End With
                    .Add(_ShowExtMnu)
                    .Add("-")
                    Dim _HiddenVal As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Hidden", _HiddenVal)
                    If _HiddenVal <> 1 Then
                        Try
                            .Add("عدم نمایش فایل های مخفی", My.Resources.Checked_16px, AddressOf ShowHidden)
                            .Add("نمایش فایل های مخفی", Nothing, AddressOf ShowHidden)
                            .Add("نمایش فایل های مخفی و سیستمی", Nothing, AddressOf ShowHidden)
                        Catch ex As Exception

                        End Try
                    ElseIf _HiddenVal = 1 Then
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ShowSuperHidden", 0) = 0 Then
                            .Add("عدم نمایش فایل های مخفی", Nothing, AddressOf ShowHidden)
                            .Add("نمایش فایل های مخفی", My.Resources.Checked_16px, AddressOf ShowHidden)
                            .Add("نمایش فایل های مخفی و سیستمی", Nothing, AddressOf ShowHidden)
                        Else
                            .Add("عدم نمایش فایل های مخفی", Nothing, AddressOf ShowHidden)
                            .Add("نمایش فایل های مخفی", Nothing, AddressOf ShowHidden)
                            .Add("نمایش فایل های مخفی و سیستمی", My.Resources.Checked_16px, AddressOf ShowHidden)
                        End If
                    End If
                    ' This block uses the same index layout as the English branch.
                    .Item(2).Tag = 0
                    .Item(3).Tag = 1
                    .Item(4).Tag = 2
                    .Add("-")
                    Dim _ShowMenuMnu As New ToolStripMenuItem
                    With _ShowMenuMnu
                        .Text = "نمایش همیشگی منو در نمایشگر ویندوز"
                        Dim _Val As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "AlwaysShowMenus", _Val)
                        If _Val = 0 Then
                            .Tag = 1
                        Else
                            .Image = My.Resources.Checked_16px
                            .Tag = 0
                        End If
                        AddHandler .Click, AddressOf ShowMnu
                    End With
                    .Add(_ShowMenuMnu)
                End With
            End If
            Return _mainmnu
        Catch ex As Exception
            ' Returning Nothing discards the partly built menu, unlike the shortcut builders,
            ' which return what they have.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a fixed console submenu that reads no settings or registry and has no error handling.
    ''' The two command prompt items share _OpenCommanPrompt and the two PowerShell items share
    ''' _OpenPowerShell. None of them gets a Tag, so the two items of each pair differ only in their
    ''' text. The return type is Object since no As clause is given.
    ''' </summary>
    Public Function _16_CommandPrompt()
        Dim _mainmnu As New ToolStripMenuItem
        With _mainmnu
            If language = Languages.English Then
                .Image = My.Resources.Console_16px
                .Text = "Command Prompt / Power Shell"
                With .DropDownItems
                    .Add("Open Command Prompt Here", My.Resources.Console_16px, AddressOf _OpenCommanPrompt)
                    .Add("Open Command Prompt Here as Admin", My.Resources.Console_16px, AddressOf _OpenCommanPrompt)
                    ' Adding the string "-" inserts a separator rather than a clickable item.
                    .Add("-")
                    .Add("Open PowerShell Here", My.Resources.PowerShell, AddressOf _OpenPowerShell)
                    .Add("Open PowerShell Here as Admin", My.Resources.PowerShell, AddressOf _OpenPowerShell)
                End With
            Else
                .Image = My.Resources.Console_16px
                .Text = "اجرای خط فرمان ویندوز"
                With .DropDownItems
                    .Add("اجرای خط فرمان از اینجا", My.Resources.Console_16px, AddressOf _OpenCommanPrompt)
                    .Add("اجرای خط فرمان از اینجا - به عنوان مدیر سیستم", My.Resources.Console_16px, AddressOf _OpenCommanPrompt)
                    .Add("-")
                    .Add("اجرای پاور شل از اینجا", My.Resources.PowerShell, AddressOf _OpenPowerShell)
                    .Add("اجرای پاور شل از اینجا - به عنوان مدیر سیستم", My.Resources.PowerShell, AddressOf _OpenPowerShell)
                End With
            End If
        End With
        Return _mainmnu
    End Function

    ''' <summary>
    ''' Click handler that passes the clicked item's Tag to Command as the only entry of the
    ''' argument list, together with the OpenFile section.
    ''' </summary>
    Public Sub _RunApp(sender As Object, e As EventArgs)
        ' The capacity argument 0 only sets the starting size; Add grows the list to hold the one
        ' entry.
        Dim Arg As New List(Of String)(0)
        ' sender is typed Object, so .tag is bound at run time. This line runs before the Try, so
        ' only errors from Command and the disposals reach the log.
        Arg.Add(sender.tag)
        Try
            Command(Arg, "", Sections.OpenFile)
            ' The menu objects are disposed only after Command returns normally; if Command
            ' throws, disposal is skipped and the exception is logged instead.
            _MainContainer.Dispose()
            _MainMenu.Dispose()
        Catch ex As Exception
            ' Appends to log.txt under BasePath with a timestamp header, so entries accumulate,
            ' unlike the overwriting error file used by the shortcut builders.
            FileIO.FileSystem.WriteAllText(BasePath & "log.txt", "======> " & Now.ToString("yyyy/MM/dd   HH:mm:ss") & vbNewLine & ex.ToString & vbNewLine, True)
        End Try
    End Sub

End Class
