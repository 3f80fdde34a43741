Imports System.ComponentModel
Imports System.Drawing.Printing


Partial Public Class AdvancedRTFEditor
    Inherits System.Windows.Forms.UserControl

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base control is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Set before InitializeComponent runs, so this keeps the font from before any designer
    ''' settings.
    ''' </summary>
    Dim GivenFont As Font = Me.Font

    Dim _ShowMenu As Boolean = False

    Dim _ShowStandardToolbar As Boolean = False

    Dim _ShowFormatToolbar As Boolean = False

    Dim _ShowFindToolbar As Boolean = False

    Dim start As Integer = 0
    Dim indexOfSearchText As Integer = 0

End Class
