' Stand-in for StringDecoding.StringDecoder, the maker's string hiding (outside code). It decodes
' nothing: every number gives an empty string, so no hidden name is ever revealed.
Namespace StringDecoding
    Public NotInheritable Class StringDecoder
        Public Shared Function Decode(ByVal index As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
