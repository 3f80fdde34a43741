' Defines an attribute that carries enabled, visible and active flags plus a text value. All flags
' start as True and the text starts empty, so an element marked without named arguments reads as
' fully enabled, visible and active with no text.
Imports System.Runtime.InteropServices

''' <summary>
''' The attribute is visible to COM. Its usage lets it be placed several times on one element.
''' Inherited:=False keeps it off derived classes and overriding members when attributes are read
''' with inheritance.
''' </summary>
<ComVisible(True)>
<AttributeUsage(AttributeTargets.Assembly Or AttributeTargets.Class Or AttributeTargets.Struct Or AttributeTargets.Enum Or AttributeTargets.Method Or AttributeTargets.Property Or AttributeTargets.Field Or AttributeTargets.Event Or AttributeTargets.Interface Or AttributeTargets.Parameter Or AttributeTargets.Delegate, AllowMultiple:=True, Inherited:=False)>
Friend NotInheritable Class StateAttribute
    Inherits Attribute
    '定义Attribute类,从Attribute继承
    Private _enabled As Boolean = True
    Private _visible As Boolean = True
    Private _active As Boolean = True
    ''' <summary>
    ''' Starting from an empty string rather than Nothing lets readers use Text directly unless a
    ''' caller assigns Nothing.
    ''' </summary>
    Private _text As String = ""

    Public Property Enabled() As Boolean
        Get
            Return Me._enabled
        End Get
        Set(value As Boolean)
            Me._enabled = value
        End Set
    End Property

    Public Property Visible() As Boolean
        Get
            Return Me._visible
        End Get
        Set(value As Boolean)
            Me._visible = value
        End Set
    End Property

    Public Property Active() As Boolean
        Get
            Return Me._active
        End Get
        Set(value As Boolean)
            Me._active = value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return Me._text
        End Get
        Set(value As String)
            Me._text = value
        End Set
    End Property
End Class
