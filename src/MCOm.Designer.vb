<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MCOm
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
        Me.I_logo = New System.Windows.Forms.PictureBox()
        Me.T_info = New System.Windows.Forms.Label()
        CType(Me.I_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'I_logo
        '
        Me.I_logo.BackColor = System.Drawing.Color.Transparent
        Me.I_logo.Image = My.Resources.Resources.TB_logo
        Me.I_logo.Location = New System.Drawing.Point(12, 12)
        Me.I_logo.Name = "I_logo"
        Me.I_logo.Size = New System.Drawing.Size(100, 50)
        Me.I_logo.TabIndex = 0
        Me.I_logo.TabStop = False
        '
        'T_info
        '
        Me.T_info.AutoSize = True
        Me.T_info.BackColor = System.Drawing.Color.Transparent
        Me.T_info.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.T_info.Location = New System.Drawing.Point(12, 72)
        Me.T_info.Name = "T_info"
        Me.T_info.Size = New System.Drawing.Size(10, 13)
        Me.T_info.TabIndex = 1
        Me.T_info.Text = "-"
        '
        'MCOm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(240, 100)
        Me.Controls.Add(Me.T_info)
        Me.Controls.Add(Me.I_logo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MCOm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.I_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents I_logo As System.Windows.Forms.PictureBox
    Friend WithEvents T_info As System.Windows.Forms.Label
End Class
