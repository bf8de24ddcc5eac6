<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class password_popup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents infobox_close As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents password_entered As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(password_popup))
        Me.infobox_close = New System.Windows.Forms.Button
        Me.password_entered = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'infobox_close
        '
        Me.infobox_close.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.infobox_close.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.infobox_close.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.infobox_close.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infobox_close.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.infobox_close.Location = New System.Drawing.Point(40, 64)
        Me.infobox_close.Name = "infobox_close"
        Me.infobox_close.Size = New System.Drawing.Size(64, 32)
        Me.infobox_close.TabIndex = 97
        Me.infobox_close.Text = "OK"
        '
        'password_entered
        '
        Me.password_entered.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.password_entered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.password_entered.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.password_entered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.password_entered.Location = New System.Drawing.Point(32, 24)
        Me.password_entered.Name = "password_entered"
        Me.password_entered.Size = New System.Drawing.Size(184, 21)
        Me.password_entered.TabIndex = 156
        Me.password_entered.Text = ""
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(144, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 32)
        Me.Button1.TabIndex = 157
        Me.Button1.Text = "Cancel"
        '
        'password_popup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(256, 125)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.password_entered)
        Me.Controls.Add(Me.infobox_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "password_popup"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Server Password"
        Me.ResumeLayout(False)

    End Sub

End Class
