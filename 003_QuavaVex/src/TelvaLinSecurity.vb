Imports System.Text

''' <summary>
''' Encodes the command text written to Cmd.dll for swgde, the program that reads the hand-off.
''' </summary>
Public Class TelvaLinSecurity
    ''' <summary>
    ''' The section code and the entry count as "code;count", UTF-16 (Unicode) bytes in Base64:
    ''' 53 with 3 entries gives the Base64 of "53;3". Reversed by decoding the Base64.
    ''' </summary>
    Public Function EncryptTextU(ByVal _Code As Integer, ByVal _Count As Integer) As String
        Return Convert.ToBase64String(Encoding.Unicode.GetBytes(_Code & ";" & _Count))
    End Function
End Class
