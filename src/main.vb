' Declares, for a Windows Forms window, the fields that hold its menu items, toolbar buttons,
' separators, notification-area icon with its context menu, and two toolbar combo boxes, along
' with a few form-level variables. Each control field is declared WithEvents, so a method of this
' class can bind to that control's events with a Handles clause. The fields start as Nothing until
' they are assigned.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents text_selectall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rtf_bold As System.Windows.Forms.ToolStripButton
    Friend WithEvents Menu_Tabs_Select As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Tabs_Next As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Tabs_Pre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The nine menu items s_1 through s_9 are separate fields, so each one can have its own
    ''' handler.
    ''' </summary>
    Friend WithEvents s_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s_9 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A NotifyIcon puts an icon in the Windows notification area.
    ''' </summary>
    Friend WithEvents trayIcon As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' A ContextMenuStrip pops up on right-click wherever it is attached.
    ''' </summary>
    Friend WithEvents Tray_menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tray_new As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tray_open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tray_exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tray_showhide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Tabs_Show As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents w_i As System.Windows.Forms.ToolStripButton
    Friend WithEvents w_media As System.Windows.Forms.ToolStripButton
    Friend WithEvents w_h2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents w_h3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Menu_Projects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Project1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripComboBox is a drop-down that sits directly on a tool strip.
    ''' </summary>
    Friend WithEvents rtf_size As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rtf_fontname As System.Windows.Forms.ToolStripComboBox

#Region "Global Variables"
    Dim tmp As String
    ''' <summary>
    ''' An Integer field starts at zero.
    ''' </summary>
    Dim checkPrint As Integer
    ''' <summary>
    ''' Color is a structure, so Tcolor and Bcolor start as Color.Empty until assigned.
    ''' </summary>
    Dim Tcolor As Color
    Dim Bcolor As Color
    ''' <summary>
    ''' Public, unlike the Dim fields above, so code outside this class can read or set it.
    ''' </summary>
    Public appData As String
#End Region
End Class
