Option Explicit On

Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Security.Permissions
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim N As Integer = 1

    Dim lb As ListBox = New ListBox
    Dim noNEW As Boolean = False

    Dim fav_tab As TabPage = New TabPage

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked first; base disposal below runs in every
        ' case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
