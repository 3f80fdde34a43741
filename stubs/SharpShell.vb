' Stand-in for SharpShell (outside code, served by no registry): the base of a shell context-menu
' extension. Explorer, the host, hands the extension its selection (Initialize) and asks for its
' menu (QueryContextMenu: CanShowMenu first, then CreateMenu for the menu it shows).
Namespace SharpShell.Attributes
    Public Enum AssociationType
        AllFiles
        Directory
        [Class]
    End Enum

    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=True)>
    Public Class COMServerAssociationAttribute
        Inherits Attribute

        Public Sub New(associationType As AssociationType, ParamArray associations As String())
        End Sub
    End Class
End Namespace

Namespace SharpShell.SharpContextMenu
    Public MustInherit Class SharpContextMenu
        Private _SelectedItemPaths As New List(Of String)
        Private _FolderPath As String = ""

        ''' <summary>The items the user right-clicked; empty for a folder background.</summary>
        Protected ReadOnly Property SelectedItemPaths As IEnumerable(Of String)
            Get
                Return _SelectedItemPaths
            End Get
        End Property

        ''' <summary>The folder whose background was clicked; "" when items are selected.</summary>
        Protected ReadOnly Property FolderPath As String
            Get
                Return _FolderPath
            End Get
        End Property

        Protected MustOverride Function CanShowMenu() As Boolean
        Protected MustOverride Function CreateMenu() As ContextMenuStrip

        ''' <summary>The host gives the selection (or the background folder) before it asks for a menu.</summary>
        Public Sub Initialize(selectedItemPaths As IEnumerable(Of String), folderPath As String)
            _SelectedItemPaths = New List(Of String)(selectedItemPaths)
            _FolderPath = If(folderPath, "")
        End Sub

        ''' <summary>The host asks for the menu: Nothing when the extension shows none.</summary>
        Public Function QueryContextMenu() As ContextMenuStrip
            If Not CanShowMenu() Then Return Nothing
            Return CreateMenu()
        End Function
    End Class
End Namespace
