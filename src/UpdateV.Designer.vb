<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._status = New System.Windows.Forms.Label
        Me._state = New System.Windows.Forms.Label
        Me._install = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        '_status
        '
        Me._status.AutoSize = True
        Me._status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me._status.Location = New System.Drawing.Point(12, 15)
        Me._status.Name = "_status"
        Me._status.Text = "Status"
        '
        '_state
        '
        Me._state.AutoSize = True
        Me._state.Location = New System.Drawing.Point(80, 15)
        Me._state.Name = "_state"
        '
        '_install
        '
        Me._install.Enabled = False
        Me._install.Location = New System.Drawing.Point(12, 45)
        Me._install.Name = "_install"
        Me._install.Size = New System.Drawing.Size(260, 25)
        Me._install.Text = "Install update"
        '
        'UpdateV
        '
        Me.ClientSize = New System.Drawing.Size(284, 82)
        Me.Controls.Add(Me._status)
        Me.Controls.Add(Me._state)
        Me.Controls.Add(Me._install)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateV"
        Me.ShowInTaskbar = False
        Me.Text = "Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _status As System.Windows.Forms.Label
    Friend WithEvents _state As System.Windows.Forms.Label
    Friend WithEvents _install As System.Windows.Forms.Button
End Class
