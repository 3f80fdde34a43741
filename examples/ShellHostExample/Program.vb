' Plays Explorer's part for the context-menu extension, and no more: gives it a selection (the
' paths on the command line) or a folder background (--background FOLDER), asks for its menu as
' Explorer does (CanShowMenu, then CreateMenu), shows that menu at the cursor, and clicks its
' entry when --click is given; otherwise the user clicks it.
Imports QuavaVex

Module Program
    Sub Main(args As String())
        Dim click As Boolean = args.Contains("--click")
        Dim paths As List(Of String) = args.Where(Function(a) a <> "--click").ToList()
        Dim folder As String = ""
        If paths.Count = 2 AndAlso paths(0) = "--background" Then
            folder = paths(1)
            paths.Clear()
        End If

        Dim window As New Form With {.Text = "Explorer (stand-in)", .Size = New Size(420, 240)}
        Dim info As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(8)}
        info.Text = If(folder <> "", "Background of " & folder, "Selected:" & vbNewLine & String.Join(vbNewLine, paths))
        window.Controls.Add(info)
        AddHandler window.Shown,
            Sub()
                Dim extension As New clsTelvaLinSwiftGadgetShllExt
                extension.Initialize(paths, folder)
                Dim menu As ContextMenuStrip = extension.QueryContextMenu()
                If menu Is Nothing OrElse menu.Items.Count = 0 Then
                    info.Text &= vbNewLine & "(the extension offers no menu)"
                    Return
                End If
                menu.Show(Control.MousePosition)
                If click Then
                    menu.Items(0).PerformClick()
                    window.Close()
                End If
            End Sub
        Application.Run(window)
    End Sub
End Module
