<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiniController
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MiniController))
        Me.T_progName = New System.Windows.Forms.Label
        Me.T_titel = New System.Windows.Forms.Label
        Me.T_status = New System.Windows.Forms.Label
        Me.T_temp = New System.Windows.Forms.Label
        Me.B_close = New System.Windows.Forms.Button
        Me.B_mini = New System.Windows.Forms.Button
        Me.TopPane = New System.Windows.Forms.Panel
        Me.B_om = New System.Windows.Forms.PictureBox
        Me.I_temp = New System.Windows.Forms.PictureBox
        Me.Bakgrund = New System.Windows.Forms.PictureBox
        Me.B_1 = New System.Windows.Forms.Label
        Me.B_2 = New System.Windows.Forms.Label
        Me.B_3 = New System.Windows.Forms.Label
        Me.B_7 = New System.Windows.Forms.Label
        Me.B_4 = New System.Windows.Forms.Label
        Me.B_5 = New System.Windows.Forms.Label
        Me.B_6 = New System.Windows.Forms.Label
        Me.T_log = New System.Windows.Forms.RichTextBox
        Me.B_setting = New System.Windows.Forms.PictureBox
        Me.TopPane.SuspendLayout()
        CType(Me.B_om, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.I_temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bakgrund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B_setting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_progName
        '
        Me.T_progName.AutoSize = True
        Me.T_progName.BackColor = System.Drawing.Color.Transparent
        Me.T_progName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_progName.ForeColor = System.Drawing.Color.LightGray
        Me.T_progName.Location = New System.Drawing.Point(11, 2)
        Me.T_progName.Name = "T_progName"
        Me.T_progName.Size = New System.Drawing.Size(129, 15)
        Me.T_progName.TabIndex = 0
        Me.T_progName.Text = "MiniController för KNX"
        '
        'T_titel
        '
        Me.T_titel.AutoSize = True
        Me.T_titel.BackColor = System.Drawing.Color.Transparent
        Me.T_titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_titel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.T_titel.Location = New System.Drawing.Point(12, 55)
        Me.T_titel.Name = "T_titel"
        Me.T_titel.Size = New System.Drawing.Size(14, 17)
        Me.T_titel.TabIndex = 1
        Me.T_titel.Text = "-"
        '
        'T_status
        '
        Me.T_status.AutoSize = True
        Me.T_status.BackColor = System.Drawing.Color.Transparent
        Me.T_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_status.ForeColor = System.Drawing.Color.LightGray
        Me.T_status.Location = New System.Drawing.Point(12, 301)
        Me.T_status.Name = "T_status"
        Me.T_status.Size = New System.Drawing.Size(51, 13)
        Me.T_status.TabIndex = 2
        Me.T_status.Text = "Statusfält"
        '
        'T_temp
        '
        Me.T_temp.AutoSize = True
        Me.T_temp.BackColor = System.Drawing.Color.Transparent
        Me.T_temp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_temp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.T_temp.Location = New System.Drawing.Point(254, 55)
        Me.T_temp.Name = "T_temp"
        Me.T_temp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_temp.Size = New System.Drawing.Size(29, 17)
        Me.T_temp.TabIndex = 3
        Me.T_temp.Text = "- C"
        '
        'B_close
        '
        Me.B_close.BackColor = System.Drawing.Color.Transparent
        Me.B_close.FlatAppearance.BorderSize = 0
        Me.B_close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.B_close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.B_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_close.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_close.Image = CType(resources.GetObject("B_close.Image"), System.Drawing.Image)
        Me.B_close.Location = New System.Drawing.Point(268, 0)
        Me.B_close.Margin = New System.Windows.Forms.Padding(0)
        Me.B_close.Name = "B_close"
        Me.B_close.Size = New System.Drawing.Size(42, 17)
        Me.B_close.TabIndex = 4
        Me.B_close.UseVisualStyleBackColor = False
        '
        'B_mini
        '
        Me.B_mini.BackColor = System.Drawing.Color.Transparent
        Me.B_mini.FlatAppearance.BorderSize = 0
        Me.B_mini.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.B_mini.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.B_mini.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_mini.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_mini.Image = CType(resources.GetObject("B_mini.Image"), System.Drawing.Image)
        Me.B_mini.Location = New System.Drawing.Point(242, 0)
        Me.B_mini.Margin = New System.Windows.Forms.Padding(0)
        Me.B_mini.Name = "B_mini"
        Me.B_mini.Size = New System.Drawing.Size(26, 17)
        Me.B_mini.TabIndex = 5
        Me.B_mini.UseVisualStyleBackColor = False
        '
        'TopPane
        '
        Me.TopPane.BackColor = System.Drawing.Color.Transparent
        Me.TopPane.Controls.Add(Me.T_progName)
        Me.TopPane.Location = New System.Drawing.Point(1, 1)
        Me.TopPane.Name = "TopPane"
        Me.TopPane.Size = New System.Drawing.Size(318, 52)
        Me.TopPane.TabIndex = 6
        '
        'B_om
        '
        Me.B_om.BackColor = System.Drawing.Color.Transparent
        Me.B_om.Image = My.Resources.Resources.About
        Me.B_om.Location = New System.Drawing.Point(289, 300)
        Me.B_om.Name = "B_om"
        Me.B_om.Size = New System.Drawing.Size(16, 16)
        Me.B_om.TabIndex = 7
        Me.B_om.TabStop = False
        '
        'I_temp
        '
        Me.I_temp.BackColor = System.Drawing.Color.Transparent
        Me.I_temp.Image = My.Resources.Resources.Thermo
        Me.I_temp.Location = New System.Drawing.Point(241, 56)
        Me.I_temp.Name = "I_temp"
        Me.I_temp.Size = New System.Drawing.Size(9, 16)
        Me.I_temp.TabIndex = 8
        Me.I_temp.TabStop = False
        '
        'Bakgrund
        '
        Me.Bakgrund.BackColor = System.Drawing.Color.Black
        Me.Bakgrund.BackgroundImage = My.Resources.Resources.Bakgrund_std
        Me.Bakgrund.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bakgrund.Location = New System.Drawing.Point(1, 80)
        Me.Bakgrund.Name = "Bakgrund"
        Me.Bakgrund.Size = New System.Drawing.Size(318, 215)
        Me.Bakgrund.TabIndex = 9
        Me.Bakgrund.TabStop = False
        '
        'B_1
        '
        Me.B_1.BackColor = System.Drawing.Color.Transparent
        Me.B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_1.Image = My.Resources.Resources.Knapp80_std
        Me.B_1.Location = New System.Drawing.Point(22, 135)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(80, 22)
        Me.B_1.TabIndex = 10
        Me.B_1.Text = "-"
        Me.B_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_2
        '
        Me.B_2.BackColor = System.Drawing.Color.Transparent
        Me.B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_2.Image = My.Resources.Resources.Knapp80_std
        Me.B_2.Location = New System.Drawing.Point(12, 166)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(80, 22)
        Me.B_2.TabIndex = 11
        Me.B_2.Text = "-"
        Me.B_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_3
        '
        Me.B_3.BackColor = System.Drawing.Color.Transparent
        Me.B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_3.Image = My.Resources.Resources.Knapp80_std
        Me.B_3.Location = New System.Drawing.Point(22, 198)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(80, 22)
        Me.B_3.TabIndex = 12
        Me.B_3.Text = "-"
        Me.B_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_7
        '
        Me.B_7.BackColor = System.Drawing.Color.Transparent
        Me.B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_7.Image = My.Resources.Resources.Knapp80_std
        Me.B_7.Location = New System.Drawing.Point(120, 259)
        Me.B_7.Name = "B_7"
        Me.B_7.Size = New System.Drawing.Size(80, 22)
        Me.B_7.TabIndex = 13
        Me.B_7.Text = "-"
        Me.B_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_4
        '
        Me.B_4.BackColor = System.Drawing.Color.Transparent
        Me.B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_4.Image = My.Resources.Resources.KnappOff_std
        Me.B_4.Location = New System.Drawing.Point(196, 135)
        Me.B_4.Name = "B_4"
        Me.B_4.Size = New System.Drawing.Size(102, 22)
        Me.B_4.TabIndex = 14
        Me.B_4.Text = "-"
        Me.B_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'B_5
        '
        Me.B_5.BackColor = System.Drawing.Color.Transparent
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_5.Image = My.Resources.Resources.KnappOff_std
        Me.B_5.Location = New System.Drawing.Point(206, 166)
        Me.B_5.Name = "B_5"
        Me.B_5.Size = New System.Drawing.Size(102, 22)
        Me.B_5.TabIndex = 15
        Me.B_5.Text = "-"
        Me.B_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'B_6
        '
        Me.B_6.BackColor = System.Drawing.Color.Transparent
        Me.B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_6.Image = My.Resources.Resources.KnappOff_std
        Me.B_6.Location = New System.Drawing.Point(196, 198)
        Me.B_6.Name = "B_6"
        Me.B_6.Size = New System.Drawing.Size(102, 22)
        Me.B_6.TabIndex = 16
        Me.B_6.Text = "-"
        Me.B_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'T_log
        '
        Me.T_log.BackColor = System.Drawing.Color.DimGray
        Me.T_log.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_log.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_log.ForeColor = System.Drawing.Color.LightGray
        Me.T_log.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.T_log.Location = New System.Drawing.Point(1, 205)
        Me.T_log.Name = "T_log"
        Me.T_log.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.T_log.Size = New System.Drawing.Size(188, 90)
        Me.T_log.TabIndex = 17
        Me.T_log.TabStop = False
        Me.T_log.Text = ""
        Me.T_log.Visible = False
        '
        'B_setting
        '
        Me.B_setting.BackColor = System.Drawing.Color.Transparent
        Me.B_setting.Image = My.Resources.Resources.Setting
        Me.B_setting.Location = New System.Drawing.Point(265, 300)
        Me.B_setting.Name = "B_setting"
        Me.B_setting.Size = New System.Drawing.Size(16, 16)
        Me.B_setting.TabIndex = 18
        Me.B_setting.TabStop = False
        '
        'MiniController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Bakgrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(320, 320)
        Me.Controls.Add(Me.B_setting)
        Me.Controls.Add(Me.T_log)
        Me.Controls.Add(Me.B_6)
        Me.Controls.Add(Me.B_5)
        Me.Controls.Add(Me.B_4)
        Me.Controls.Add(Me.B_7)
        Me.Controls.Add(Me.B_3)
        Me.Controls.Add(Me.B_2)
        Me.Controls.Add(Me.B_1)
        Me.Controls.Add(Me.B_om)
        Me.Controls.Add(Me.B_mini)
        Me.Controls.Add(Me.B_close)
        Me.Controls.Add(Me.TopPane)
        Me.Controls.Add(Me.I_temp)
        Me.Controls.Add(Me.T_temp)
        Me.Controls.Add(Me.T_status)
        Me.Controls.Add(Me.T_titel)
        Me.Controls.Add(Me.Bakgrund)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MiniController"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MiniController"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.TopPane.ResumeLayout(False)
        Me.TopPane.PerformLayout()
        CType(Me.B_om, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.I_temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bakgrund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B_setting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_progName As System.Windows.Forms.Label
    Friend WithEvents T_titel As System.Windows.Forms.Label
    Friend WithEvents T_status As System.Windows.Forms.Label
    Friend WithEvents T_temp As System.Windows.Forms.Label
    Friend WithEvents B_close As System.Windows.Forms.Button
    Friend WithEvents B_mini As System.Windows.Forms.Button
    Friend WithEvents TopPane As System.Windows.Forms.Panel
    Friend WithEvents B_om As System.Windows.Forms.PictureBox
    Friend WithEvents I_temp As System.Windows.Forms.PictureBox
    Protected Friend WithEvents Bakgrund As System.Windows.Forms.PictureBox
    Friend WithEvents B_1 As System.Windows.Forms.Label
    Friend WithEvents B_2 As System.Windows.Forms.Label
    Friend WithEvents B_3 As System.Windows.Forms.Label
    Friend WithEvents B_7 As System.Windows.Forms.Label
    Friend WithEvents B_4 As System.Windows.Forms.Label
    Friend WithEvents B_5 As System.Windows.Forms.Label
    Friend WithEvents B_6 As System.Windows.Forms.Label
    Protected WithEvents T_log As System.Windows.Forms.RichTextBox
    Friend WithEvents B_setting As System.Windows.Forms.PictureBox

End Class
