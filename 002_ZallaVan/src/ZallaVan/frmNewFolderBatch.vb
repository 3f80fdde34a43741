' A DevExpress form that initializes its components on construction and, when disposed, releases
' its component container before the base form's own cleanup.
Imports DevExpress.XtraEditors
Imports MSTech.GlobalResource
Imports System.Security.Cryptography
Imports Ionic.Zip
Imports Microsoft.Win32
Imports MSTech.GKTH_BO

Namespace ZallaVan
    Partial Public Class frmNewFolderBatch
        Inherits XtraForm

        Private components As System.ComponentModel.IContainer
        ''' <summary>
        ''' Capacity starts at zero, so storage is allocated only as entries are added.
        ''' </summary>
        Private listFolderSelected As List(Of String) = New List(Of String)() With {.Capacity = 0}
        Public Sub New()
            InitializeComponent()
        End Sub
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Components are released only on explicit disposal, and only when a container exists.
            If (disposing AndAlso (Not (components) Is Nothing)) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class
End Namespace
