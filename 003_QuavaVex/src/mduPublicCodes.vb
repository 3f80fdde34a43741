Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.IO

''' <summary>
''' Code shared by the extension's menus: its AppData folder, the menu language, balloon tips,
''' and the file and image helpers.
''' </summary>
Public Module mduPublicCodes
    Public Enum Languages
        English
        Persian
    End Enum

    Public Language As Languages = Languages.English

    ''' <summary>The extension's AppData folder, ending with a separator (log.txt, pnt.dll, ...).</summary>
    Public ReadOnly Property BasePath As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TelvaLin (Modern Software Technology)\TelvaLin Swift Gadget\"
        End Get
    End Property

    ''' <summary>Creates BasePath when it is missing.</summary>
    Public Sub _CheckPath()
        If Not Directory.Exists(BasePath) Then Directory.CreateDirectory(BasePath)
    End Sub

    ''' <summary>Switches the menus to Persian when the user's display language is Persian.</summary>
    Public Sub Lng()
        If CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "fa" Then Language = Languages.Persian
    End Sub

    ''' <summary>Shows the text as a balloon tip from the notification area.</summary>
    Public Sub ShowBalloon(ByVal _Text As String)
        Dim _Icon As New NotifyIcon With {.Icon = SystemIcons.Information, .Visible = True}
        AddHandler _Icon.BalloonTipClosed, Sub() _Icon.Dispose()
        _Icon.ShowBalloonTip(5000, "TelvaLin Swift Gadget", _Text, ToolTipIcon.Info)
    End Sub

    ''' <summary>The files directly in the folder whose extension is one of ValidExt (any case).</summary>
    Public Function _GetFileList(ByVal _Path As String, ByVal ValidExt As List(Of String)) As List(Of String)
        Dim _List As New List(Of String)
        For Each _File As String In Directory.GetFiles(_Path)
            If ValidExt.Contains(Path.GetExtension(_File).ToLower) Then _List.Add(_File)
        Next
        Return _List
    End Function

    ''' <summary>The image drawn at the new size; with PreserveAspectRatio it fits inside that size.</summary>
    Public Function ResizeImage(ByVal _Image As Image, ByVal _Size As Size, Optional ByVal PreserveAspectRatio As Boolean = True) As Image
        Dim _Width As Integer = _Size.Width
        Dim _Height As Integer = _Size.Height
        If PreserveAspectRatio Then
            Dim _Ratio As Double = Math.Min(_Size.Width / _Image.Width, _Size.Height / _Image.Height)
            _Width = Math.Max(1, CInt(_Image.Width * _Ratio))
            _Height = Math.Max(1, CInt(_Image.Height * _Ratio))
        End If
        Dim _New As New Bitmap(_Width, _Height)
        Using g As Graphics = Graphics.FromImage(_New)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(_Image, 0, 0, _Width, _Height)
        End Using
        Return _New
    End Function

    ''' <summary>The image held in the bytes of an image file.</summary>
    Public Function _I_ImageFromByte(ByVal _Bytes As Byte()) As Image
        Using _Stream As New MemoryStream(_Bytes)
            Return New Bitmap(Image.FromStream(_Stream))
        End Using
    End Function
End Module
