' Stand-in for MouseHook, a global mouse hook (outside code, served by no registry). The extension
' only holds one WithEvents and uses no member, so the stand-in is empty.
Public Class MouseHook
End Class
