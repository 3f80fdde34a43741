' Builds the drop-down entries that a SharpShell context-menu extension shows for the selected
' files and folders. The builders cover attribute changes, zip and extract actions, up to ten
' library targets, built-in Windows tools and user-defined application shortcuts. Each function
' creates a fresh ToolStripMenuItem, fills its text, image and children, and attaches a click
' handler defined elsewhere in the partial class. Labels come from the shared Language value, the
' SelectedItemPaths collection of the base class, or persisted My.Settings values. The Tag of an
' item carries the data a handler needs beyond the click itself.
Imports SharpShell.Attributes
Imports SharpShell.SharpContextMenu
Imports System.Windows.Forms
Imports System.Drawing
Imports QuavaVex.Base64EncodeClass
Imports System.Security.Cryptography
Imports System.IO
Imports QuavaVex.clrCrypt
Imports SharpShell.Interop
Imports System.Runtime.InteropServices.ComTypes
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.FileIO
Imports QuavaVex.NativeMethods
Imports Microsoft.VisualBasic.Devices
Imports QuavaVex.mduEnums

Partial Public Class clsTelvaLinSwiftGadgetShllExt
    Inherits SharpContextMenu


#Region "Attribute ( Context Menu )"


    ''' <summary>
    ''' Returns a parent item with eleven children: nine attribute choices and two separators. All
    ''' nine choices route to the one _ChangeAttribute handler, so the Tag string is the only value
    ''' that differs between them.
    ''' </summary>
    Function _06_Attribute() As ToolStripMenuItem
        '---- ( Attribute )
        Dim mnu As New ToolStripMenuItem
        With mnu
            ' Only English and Persian are handled; for any other Language value the item is
            ' returned with no text, no image and no children.
            Select Case Language
                Case Languages.English
                    '---- ( Attribute )
                    .Text = "Files && Folders Attribute"
                    .Image = My.Resources.Attribute_16px
                    With .DropDownItems
                        '---- ( Normal )
                        .Add("Normal - Regular", My.Resources.n1, AddressOf _ChangeAttribute)
                        ' Tags are set by position right after each Add, so positions must match
                        ' the order of the Add calls. Inserting or removing an entry shifts every
                        ' later index.
                        .Item(0).Tag = "Normal - Regular"
                        '---- ( Archive )
                        .Add("Archive", My.Resources.Arc1, AddressOf _ChangeAttribute)
                        .Item(1).Tag = "Archive"
                        '---- ( Hidden )
                        .Add("Hidden", My.Resources.h1, AddressOf _ChangeAttribute)
                        .Item(2).Tag = "Hidden"
                        '---- ( Read Only )
                        .Add("Read Only", My.Resources.ro1, AddressOf _ChangeAttribute)
                        .Item(3).Tag = "Read Only"
                        '---- ( System )
                        .Add("System", My.Resources.sys1, AddressOf _ChangeAttribute)
                        .Item(4).Tag = "System"
                        '---- ( - )
                        .Add("-")
                        '---- ( Hidden & System )
                        .Add("Hidden + System", My.Resources.hs1, AddressOf _ChangeAttribute)
                        ' Index 6 rather than 5, because the separator added just above occupies
                        ' position 5. The same shift applies to index 10 after the second
                        ' separator at 9.
                        .Item(6).Tag = "Hidden + System"
                        '---- ( Hidden & Read Only )
                        .Add("Hidden + Read Only", My.Resources.hr1, AddressOf _ChangeAttribute)
                        .Item(7).Tag = "Hidden + Read Only"
                        '---- ( Read Only & System )
                        .Add("Read Only + System", My.Resources._16x16_rs1, AddressOf _ChangeAttribute)
                        .Item(8).Tag = "Read Only + System"
                        '---- ( - )
                        .Add("-")
                        '---- ( Hidden & Read Only & System )
                        .Add("Hidden + Read Only + System", My.Resources.hrs1, AddressOf _ChangeAttribute)
                        .Item(10).Tag = "Hidden + Read Only + System"
                    End With
                ' Display text here is Persian, but every Tag repeats the exact English strings of
                ' the English branch. Whatever reads the Tag therefore sees the same values in
                ' both languages.
                Case Languages.Persian
                    '---- ( Attribute )
                    .Text = "خصیصه فایل ها و پوشه ها"
                    .Image = My.Resources.Attribute_16px
                    With .DropDownItems
                        '---- ( Normal )
                        .Add("نرمال - Normal", My.Resources.n1, AddressOf _ChangeAttribute)
                        .Item(0).Tag = "Normal - Regular"
                        '---- ( Archive )
                        .Add("آرشیو - Archive", My.Resources.Arc1, AddressOf _ChangeAttribute)
                        .Item(1).Tag = "Archive"
                        '---- ( Hidden )
                        .Add("مخفی - Hidden", My.Resources.h1, AddressOf _ChangeAttribute)
                        .Item(2).Tag = "Hidden"
                        '---- ( Read Only )
                        .Add("فقط خواندنی - Read Only", My.Resources.ro1, AddressOf _ChangeAttribute)
                        .Item(3).Tag = "Read Only"
                        '---- ( System )
                        .Add("سیستمی - System", My.Resources.sys1, AddressOf _ChangeAttribute)
                        .Item(4).Tag = "System"
                        '---- ( - )
                        .Add("-")
                        '---- ( Hidden & System )
                        .Add("مخفی + سیستمی", My.Resources.hs1, AddressOf _ChangeAttribute)
                        .Item(6).Tag = "Hidden + System"
                        '---- ( Hidden & Read Only )
                        .Add("مخفی + فقط خواندنی", My.Resources.hr1, AddressOf _ChangeAttribute)
                        .Item(7).Tag = "Hidden + Read Only"
                        '---- ( Read Only & System )
                        .Add("فقط خواندنی + سیستمی", My.Resources._16x16_rs1, AddressOf _ChangeAttribute)
                        .Item(8).Tag = "Read Only + System"
                        '---- ( - )
                        .Add("-")
                        '---- ( Hidden & Read Only & System )
                        .Add("مخفی + فقط خواندنی + سیستمی", My.Resources.hrs1, AddressOf _ChangeAttribute)
                        .Item(10).Tag = "Hidden + Read Only + System"
                    End With
            End Select
        End With
        ' Returned untouched by any selection check, so the attribute submenu appears the same
        ' whatever is selected.
        Return mnu
    End Function

#End Region


#Region "Zip / Compress ( Context Menu )"


    ''' <summary>
    ''' Builds the archive submenu, whose first label depends on how many items are selected and
    ''' whether the first one is a folder. The extract entries are added only when IsArchiveIncluded
    ''' returns True.
    ''' </summary>
    Function _20_Zip() As ToolStripMenuItem
        '---- ( Zip )
        Dim mnu As New ToolStripMenuItem
        With mnu
            '---- ( Zip / Compress )
            .Text = "Zip / Compress"
            .Image = My.Resources.Archive_16px
            With .DropDownItems
                '---- ( Add to Archive )
                If SelectedItemPaths.Count = 1 Then
                    ' A single selection names the archive after the item itself, extension
                    ' included. For example, Report.docx gives "Add to Archive Report.docx.zip",
                    ' and a folder Photos gives "Add to Archive Photos.zip".
                    .Add("Add to Archive " & FileIO.FileSystem.GetName(SelectedItemPaths.First) & ".zip", My.Resources.Archive_16px, AddressOf _SimpleZip)
                Else
                    ' With several items selected, only the first path decides the label; the
                    ' remaining selections are not inspected for the name.
                    If GetAttr(SelectedItemPaths.First).HasFlag(FileAttribute.Directory) Then
                        ' For a selected folder C:\Work\Photos, the parent is C:\Work, giving "Add
                        ' to Archive Work.zip". A drive root has no parent, so the root itself is used.
                        Dim _Dir = FileIO.FileSystem.GetDirectoryInfo(SelectedItemPaths.First)
                        Dim FolderParentName As String = If(_Dir.Parent Is Nothing, _Dir.FullName, _Dir.Parent.FullName)
                        .Add("Add to Archive " & FileIO.FileSystem.GetName(FolderParentName) & ".zip", My.Resources.Archive_16px, AddressOf _SimpleZip)
                    Else
                        ' When the first selected item is a file, the label uses the folder that
                        ' holds it. For example, C:\Work\a.txt and C:\Work\b.txt give "Add to
                        ' Archive Work.zip".
                        Dim DirName As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).DirectoryName
                        .Add("Add to Archive " & FileIO.FileSystem.GetName(DirName) & ".zip", My.Resources.Archive_16px, AddressOf _SimpleZip)
                    End If
                End If
                '---- ( Add to Archive ... )
                .Add("Add to Archive ...", My.Resources.Archive_16px, AddressOf _AdvancedZip)
                ' The separator is added only when extract entries follow it, so a selection of
                ' plain files ends the submenu with the two "Add to Archive" items.
                If IsArchiveIncluded() Then
                    .Add("-")
                End If
                '---- ( Extract Here )
                If IsArchiveIncluded() Then
                    .Add("Extract Here", My.Resources.Open_Archive_16px, AddressOf _SimpleExtract)
                End If
                '---- ( Extract to Folder )
                If IsArchiveIncluded() AndAlso SelectedItemPaths.Count = 1 Then
                    ' The extension is taken from the single selected path and stripped from its
                    ' name to form the target folder label. For example, data.zip has extension
                    ' ".zip", giving "Extract to data\".
                    Dim FileExtension As String = FileIO.FileSystem.GetFileInfo(SelectedItemPaths.First).Extension
                    .Add("Extract to " & FileIO.FileSystem.GetName(SelectedItemPaths.First).Replace(FileExtension, "") & "\", My.Resources.Open_Archive_16px, AddressOf _ExtractSubDir)
                Else
                    ' With several items selected, the per-file folder name is not computed and a
                    ' generic label is shown instead. It shares the same _ExtractSubDir handler as
                    ' the single-item case.
                    If IsArchiveIncluded() Then
                        .Add("Extract to separate directories", My.Resources.Open_Archive_16px, AddressOf _ExtractSubDir)
                    End If
                End If
            End With
        End With
        Return mnu
    End Function


#End Region


#Region "Library ( Context Menu )"


    ''' <summary>
    ''' Each of the ten library builders follows the same pattern, differing only in which numbered
    ''' settings pair it reads.
    ''' </summary>
    Function _07_Library_01() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            ' The visible text comes from a ShowAs setting, while the Tag holds the matching
            ' Library setting, so the label can differ from the stored value.
            .Text = My.Settings.ShowAs_1
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_01
        End With
        ' Attached with AddHandler after construction rather than through an Add overload, because
        ' this item is returned to be placed by the caller instead of being added to a drop-down
        ' here.
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    ''' <summary>
    ''' Same as the first library builder, reading the second ShowAs and Library settings.
    ''' </summary>
    Function _08_Library_02() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_2
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_02
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    Function _09_Library_03() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_3
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_03
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    ''' <summary>
    ''' Same shape again; the click target is the shared _CopyToLib handler, so only the Tag and
    ''' text distinguish this entry from the other nine.
    ''' </summary>
    Function _10_Library_04() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_4
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_04
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    Function _11_Library_05() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_5
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_05
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    Function _12_Library_06() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_6
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_06
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    Function _13_Library_07() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_7
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_07
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    Function _14_Library_08() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_8
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_08
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    Function _15_Library_09() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_9
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_09
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function

    ''' <summary>
    ''' Last of the ten; all of them use the same icon, so the setting-driven text is the only
    ''' visible difference.
    ''' </summary>
    Function _16_Library_10() As ToolStripMenuItem
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Text = My.Settings.ShowAs_10
            .Image = My.Resources.Library_16px
            .Tag = My.Settings.Library_10
        End With
        AddHandler mnu.Click, AddressOf _CopyToLib
        Return mnu
    End Function


#End Region


#Region "Windows Tools ( Context Menu )"


    ''' <summary>
    ''' Declared without an As clause, so the function's return type is Object and callers receive
    ''' the menu item typed as Object.
    ''' </summary>
    Function _13_WindowsTools()
        Dim mnu As New ToolStripMenuItem
        With mnu
            .Image = My.Resources.Windows
            ' As with the attribute menu, only English and Persian fill the item; any other
            ' language leaves only the image set.
            Select Case Language
                Case Languages.English
                    '---- ( Windows Tools )
                    .Text = "Windows Tools"
                    ' Every entry, including Run, Command and Registry, is wired to the same
                    ' _RunNotePad handler and gets no Tag. The sender's text and image are the
                    ' only per-item values attached here.
                    With .DropDownItems
                        '---- ( NotePad )
                        .Add("NotePad", My.Resources.NotePad, AddressOf _RunNotePad)
                        '---- ( WordPad )
                        .Add("WordPad", My.Resources.WordPad, AddressOf _RunNotePad)
                        '---- ( Paint )
                        .Add("Paint", My.Resources.Paint, AddressOf _RunNotePad)
                        '---- ( Calculator )
                        .Add("Calculator", My.Resources.CAlc, AddressOf _RunNotePad)
                        '---- ( Sound Recorder )
                        .Add("Sound Recorder", My.Resources.Rec, AddressOf _RunNotePad)
                        '---- ( Snipping Tool )
                        .Add("Snipping Tool", My.Resources.Snipping, AddressOf _RunNotePad)
                        '---- ( - )
                        .Add("-")
                        '---- ( On-screen Keyboard )
                        .Add("On-screen Keyboard", My.Resources.OnScreen, AddressOf _RunNotePad)
                        '---- ( Character Map )
                        .Add("Character Map", My.Resources.CharMap, AddressOf _RunNotePad)
                        '---- ( Magnifier )
                        .Add("Magnifier", My.Resources.Magnify, AddressOf _RunNotePad)
                        '---- ( - )
                        .Add("-")
                        '---- ( Run )
                        .Add("Run", My.Resources.Run_Command_16px, AddressOf _RunNotePad)
                        '---- ( Command )
                        .Add("Command", My.Resources.CommandPrompt, AddressOf _RunNotePad)
                        '---- ( Disk Cleanup )
                        .Add("Disk Cleanup", My.Resources.Clean, AddressOf _RunNotePad)
                        '---- ( Task Manager )
                        .Add("Task Manager", My.Resources.TaskMgr, AddressOf _RunNotePad)
                        '---- ( Registry )
                        .Add("Registry", My.Resources.Regedit, AddressOf _RunNotePad)
                    End With
                ' Persian labels are added in the same order as the English ones, with separators
                ' at the same positions, so item positions match across languages.
                Case Languages.Persian
                    '---- ( Windows Tools )
                    .Text = "ابزار ویندوز"
                    With .DropDownItems
                        '---- ( NotePad )
                        .Add("نوت پد", My.Resources.NotePad, AddressOf _RunNotePad)
                        '---- ( WordPad )
                        .Add("وردپد", My.Resources.WordPad, AddressOf _RunNotePad)
                        '---- ( Paint )
                        .Add("نقاشی", My.Resources.Paint, AddressOf _RunNotePad)
                        '---- ( Calculator )
                        .Add("ماشین حساب", My.Resources.CAlc, AddressOf _RunNotePad)
                        '---- ( Sound Recorder )
                        .Add("ضبط صوت", My.Resources.Rec, AddressOf _RunNotePad)
                        '---- ( Snipping Tool )
                        .Add("عکسبرداری از صفحه نمایش", My.Resources.Snipping, AddressOf _RunNotePad)
                        '---- ( - )
                        .Add("-")
                        '---- ( On-screen Keyboard )
                        .Add("صفحه کلید مجازی", My.Resources.OnScreen, AddressOf _RunNotePad)
                        '---- ( Character Map )
                        .Add("نقشه کاراکتر ها", My.Resources.CharMap, AddressOf _RunNotePad)
                        '---- ( Magnifier )
                        .Add("ذره بین", My.Resources.Magnify, AddressOf _RunNotePad)
                        '---- ( - )
                        .Add("-")
                        '---- ( Run )
                        .Add("اجرا", My.Resources.Run_Command_16px, AddressOf _RunNotePad)
                        '---- ( Command )
                        .Add("خط فرمان داس", My.Resources.CommandPrompt, AddressOf _RunNotePad)
                        '---- ( Disk Cleanup )
                        .Add("تمیز کننده هارد", My.Resources.Clean, AddressOf _RunNotePad)
                        '---- ( Task Manager )
                        .Add("مدیریت برنامه ها", My.Resources.TaskMgr, AddressOf _RunNotePad)
                        '---- ( Registry )
                        .Add("رجیستری ویندوز", My.Resources.Regedit, AddressOf _RunNotePad)
                    End With
            End Select
        End With
        Return mnu
    End Function


#End Region


#Region "Shortcuts ( Context Menu )"


    ''' <summary>
    ''' Builds the Application Shortcuts submenu from ten settings slots. Each slot pairs a path
    ''' setting with a display-name setting, and a slot contributes an entry only when its path is
    ''' non-empty and the file exists at menu-build time.
    ''' </summary>
    Function _14_Shortcuts() As ToolStripMenuItem
        ' Re-reads persisted settings before any slot is checked, so paths and names saved since
        ' the settings were last loaded are used for this menu.
        My.Settings.Reload()
        Dim mnu As New ToolStripMenuItem
        Try
            '---- ( Shortcuts )
            With mnu
                ' Image and text are set before the slots are read, so the parent item keeps its
                ' label even if a later step throws.
                .Image = My.Resources.Pin_2_16px
                If Language = Languages.English Then
                    .Text = "Application Shortcuts"
                ElseIf Language = Languages.Persian Then
                    .Text = "میانبر نرم افزار ها"
                End If
                With .DropDownItems
                    '---- ( Application 01 )
                    If My.Settings.App_01 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_01) Then
                        ' Each slot uses a fixed icon resource of its own, so the icon follows the
                        ' slot number, not the target program.
                        .Add(My.Settings.App_S01, My.Resources.exe_16x16_01, AddressOf _RunApp)
                        ' Count - 1 addresses the entry just added; fixed indices would not work
                        ' because skipped slots change positions. For example, if slot 01 is empty
                        ' and slot 02 exists, slot 02 lands at index 0.
                        .Item(.Count - 1).Tag = My.Settings.App_01
                    End If
                    '---- ( Application 02 )
                    If My.Settings.App_02 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_02) Then
                        ' The name shown comes from the matching name setting, while the Tag holds
                        ' the path checked above, so the handler gets the path regardless of the
                        ' shown name.
                        .Add(My.Settings.App_S02, My.Resources.exe_16x16_02, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_02
                    End If
                    '---- ( Application 03 )
                    If My.Settings.App_03 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_03) Then
                        .Add(My.Settings.App_S03, My.Resources.exe_16x16_03, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_03
                    End If
                    '---- ( Application 04 )
                    If My.Settings.App_04 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_04) Then
                        .Add(My.Settings.App_S04, My.Resources.exe_16x16_04, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_04
                    End If
                    '---- ( Application 05 )
                    If My.Settings.App_05 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_05) Then
                        .Add(My.Settings.App_S05, My.Resources.exe_16x16_05, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_05
                    End If
                    '---- ( Application 06 )
                    If My.Settings.App_06 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_06) Then
                        .Add(My.Settings.App_S06, My.Resources.exe_16x16_06, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_06
                    End If
                    '---- ( Application 07 )
                    If My.Settings.App_07 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_07) Then
                        .Add(My.Settings.App_S07, My.Resources.exe_16x16_07, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_07
                    End If
                    '---- ( Application 08 )
                    If My.Settings.App_08 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_08) Then
                        .Add(My.Settings.App_S08, My.Resources.exe_16x16_08, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_08
                    End If
                    '---- ( Application 09 )
                    If My.Settings.App_09 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_09) Then
                        .Add(My.Settings.App_S09, My.Resources.exe_16x16_09, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_09
                    End If
                    '---- ( Application 10 )
                    If My.Settings.App_10 <> "" AndAlso FileIO.FileSystem.FileExists(My.Settings.App_10) Then
                        .Add(My.Settings.App_S10, My.Resources.exe_16x16_10, AddressOf _RunApp)
                        .Item(.Count - 1).Tag = My.Settings.App_10
                    End If
                End With
            End With
        Catch ex As Exception
            ' Any exception while reading settings or checking files writes the full exception
            ' text to a fixed path, replacing earlier contents because append is False.
            FileIO.FileSystem.WriteAllText("e:\error.txt", ex.ToString, False)
        End Try
        ' Reached after success or a caught exception, so the caller may receive a submenu holding
        ' only the slots added before the failure, or none at all.
        Return mnu
    End Function


#End Region


End Class
