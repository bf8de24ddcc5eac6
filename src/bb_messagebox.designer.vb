<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bb_messagebox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents [Continue] As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Join As System.Windows.Forms.Button
    Friend WithEvents server_found_text As System.Windows.Forms.Label
    Friend WithEvents server_found_message As System.Windows.Forms.Label
    Friend WithEvents return_string As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Join = New System.Windows.Forms.Button
        Me.[Continue] = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.server_found_text = New System.Windows.Forms.Label
        Me.server_found_message = New System.Windows.Forms.Label
        Me.return_string = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Join
        '
        Me.Join.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Join.Location = New System.Drawing.Point(392, 208)
        Me.Join.Name = "Join"
        Me.Join.TabIndex = 0
        Me.Join.Text = "Join"
        '
        'Continue
        '
        Me.[Continue].DialogResult = System.Windows.Forms.DialogResult.No
        Me.[Continue].Location = New System.Drawing.Point(480, 208)
        Me.[Continue].Name = "Continue"
        Me.[Continue].TabIndex = 1
        Me.[Continue].Text = "Continue"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(568, 208)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "Stop"
        '
        'server_found_text
        '
        Me.server_found_text.Location = New System.Drawing.Point(104, 96)
        Me.server_found_text.Name = "server_found_text"
        Me.server_found_text.Size = New System.Drawing.Size(264, 112)
        Me.server_found_text.TabIndex = 3
        '
        'server_found_message
        '
        Me.server_found_message.Location = New System.Drawing.Point(104, 32)
        Me.server_found_message.Name = "server_found_message"
        Me.server_found_message.Size = New System.Drawing.Size(264, 24)
        Me.server_found_message.TabIndex = 4
        '
        'return_string
        '
        Me.return_string.Location = New System.Drawing.Point(32, 296)
        Me.return_string.Name = "return_string"
        Me.return_string.Size = New System.Drawing.Size(792, 304)
        Me.return_string.TabIndex = 5
        '
        'bb_messagebox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(872, 640)
        Me.Controls.Add(Me.return_string)
        Me.Controls.Add(Me.server_found_message)
        Me.Controls.Add(Me.server_found_text)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.[Continue])
        Me.Controls.Add(Me.Join)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "bb_messagebox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
