<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MCSetting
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
        Me.L_3 = New System.Windows.Forms.Label()
        Me.L_4 = New System.Windows.Forms.Label()
        Me.L_5 = New System.Windows.Forms.Label()
        Me.L_6 = New System.Windows.Forms.Label()
        Me.C_1 = New System.Windows.Forms.CheckBox()
        Me.N_1 = New System.Windows.Forms.TextBox()
        Me.A_1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.A_2 = New System.Windows.Forms.TextBox()
        Me.N_2 = New System.Windows.Forms.TextBox()
        Me.C_2 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.A_3 = New System.Windows.Forms.TextBox()
        Me.N_3 = New System.Windows.Forms.TextBox()
        Me.C_3 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.A_4 = New System.Windows.Forms.TextBox()
        Me.N_4 = New System.Windows.Forms.TextBox()
        Me.C_4 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.A_5 = New System.Windows.Forms.TextBox()
        Me.N_5 = New System.Windows.Forms.TextBox()
        Me.C_5 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.A_6 = New System.Windows.Forms.TextBox()
        Me.N_6 = New System.Windows.Forms.TextBox()
        Me.C_6 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.A_7 = New System.Windows.Forms.TextBox()
        Me.N_7 = New System.Windows.Forms.TextBox()
        Me.C_7 = New System.Windows.Forms.CheckBox()
        Me.L_7 = New System.Windows.Forms.Label()
        Me.A_temp = New System.Windows.Forms.TextBox()
        Me.C_temp = New System.Windows.Forms.CheckBox()
        Me.L_2 = New System.Windows.Forms.Label()
        Me.N_titel = New System.Windows.Forms.TextBox()
        Me.B_spara = New System.Windows.Forms.Label()
        Me.B_avbryt = New System.Windows.Forms.Label()
        Me.L_0 = New System.Windows.Forms.Label()
        Me.C_lang = New System.Windows.Forms.ComboBox()
        Me.L_1 = New System.Windows.Forms.Label()
        Me.V_3 = New System.Windows.Forms.TextBox()
        Me.V_2 = New System.Windows.Forms.TextBox()
        Me.V_1 = New System.Windows.Forms.TextBox()
        Me.L_8 = New System.Windows.Forms.Label()
        Me.B_sparaS1 = New System.Windows.Forms.Label()
        Me.B_sparaS2 = New System.Windows.Forms.Label()
        Me.B_sparaS3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'L_3
        '
        Me.L_3.AutoSize = True
        Me.L_3.BackColor = System.Drawing.Color.Transparent
        Me.L_3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_3.Location = New System.Drawing.Point(12, 69)
        Me.L_3.Name = "L_3"
        Me.L_3.Size = New System.Drawing.Size(38, 13)
        Me.L_3.TabIndex = 0
        Me.L_3.Text = "Knapp"
        '
        'L_4
        '
        Me.L_4.AutoSize = True
        Me.L_4.BackColor = System.Drawing.Color.Transparent
        Me.L_4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_4.Location = New System.Drawing.Point(56, 69)
        Me.L_4.Name = "L_4"
        Me.L_4.Size = New System.Drawing.Size(31, 13)
        Me.L_4.TabIndex = 1
        Me.L_4.Text = "Aktiv"
        '
        'L_5
        '
        Me.L_5.AutoSize = True
        Me.L_5.BackColor = System.Drawing.Color.Transparent
        Me.L_5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_5.Location = New System.Drawing.Point(93, 69)
        Me.L_5.Name = "L_5"
        Me.L_5.Size = New System.Drawing.Size(35, 13)
        Me.L_5.TabIndex = 2
        Me.L_5.Text = "Namn"
        '
        'L_6
        '
        Me.L_6.AutoSize = True
        Me.L_6.BackColor = System.Drawing.Color.Transparent
        Me.L_6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_6.Location = New System.Drawing.Point(176, 69)
        Me.L_6.Name = "L_6"
        Me.L_6.Size = New System.Drawing.Size(39, 13)
        Me.L_6.TabIndex = 3
        Me.L_6.Text = "Adress"
        '
        'C_1
        '
        Me.C_1.AutoSize = True
        Me.C_1.BackColor = System.Drawing.Color.Transparent
        Me.C_1.Location = New System.Drawing.Point(65, 87)
        Me.C_1.Name = "C_1"
        Me.C_1.Size = New System.Drawing.Size(15, 14)
        Me.C_1.TabIndex = 4
        Me.C_1.UseVisualStyleBackColor = False
        '
        'N_1
        '
        Me.N_1.Location = New System.Drawing.Point(96, 83)
        Me.N_1.Name = "N_1"
        Me.N_1.Size = New System.Drawing.Size(77, 20)
        Me.N_1.TabIndex = 5
        '
        'A_1
        '
        Me.A_1.Location = New System.Drawing.Point(179, 83)
        Me.A_1.Name = "A_1"
        Me.A_1.Size = New System.Drawing.Size(77, 20)
        Me.A_1.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(14, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "1 :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(14, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "2 :"
        '
        'A_2
        '
        Me.A_2.Location = New System.Drawing.Point(179, 108)
        Me.A_2.Name = "A_2"
        Me.A_2.Size = New System.Drawing.Size(77, 20)
        Me.A_2.TabIndex = 10
        '
        'N_2
        '
        Me.N_2.Location = New System.Drawing.Point(96, 108)
        Me.N_2.Name = "N_2"
        Me.N_2.Size = New System.Drawing.Size(77, 20)
        Me.N_2.TabIndex = 9
        '
        'C_2
        '
        Me.C_2.AutoSize = True
        Me.C_2.BackColor = System.Drawing.Color.Transparent
        Me.C_2.Location = New System.Drawing.Point(65, 112)
        Me.C_2.Name = "C_2"
        Me.C_2.Size = New System.Drawing.Size(15, 14)
        Me.C_2.TabIndex = 8
        Me.C_2.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(14, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "3 :"
        '
        'A_3
        '
        Me.A_3.Location = New System.Drawing.Point(179, 133)
        Me.A_3.Name = "A_3"
        Me.A_3.Size = New System.Drawing.Size(77, 20)
        Me.A_3.TabIndex = 14
        '
        'N_3
        '
        Me.N_3.Location = New System.Drawing.Point(96, 133)
        Me.N_3.Name = "N_3"
        Me.N_3.Size = New System.Drawing.Size(77, 20)
        Me.N_3.TabIndex = 13
        '
        'C_3
        '
        Me.C_3.AutoSize = True
        Me.C_3.BackColor = System.Drawing.Color.Transparent
        Me.C_3.Location = New System.Drawing.Point(65, 137)
        Me.C_3.Name = "C_3"
        Me.C_3.Size = New System.Drawing.Size(15, 14)
        Me.C_3.TabIndex = 12
        Me.C_3.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(14, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "4 :"
        '
        'A_4
        '
        Me.A_4.Location = New System.Drawing.Point(179, 163)
        Me.A_4.Name = "A_4"
        Me.A_4.Size = New System.Drawing.Size(77, 20)
        Me.A_4.TabIndex = 18
        '
        'N_4
        '
        Me.N_4.Location = New System.Drawing.Point(96, 163)
        Me.N_4.Name = "N_4"
        Me.N_4.Size = New System.Drawing.Size(77, 20)
        Me.N_4.TabIndex = 17
        '
        'C_4
        '
        Me.C_4.AutoSize = True
        Me.C_4.BackColor = System.Drawing.Color.Transparent
        Me.C_4.Location = New System.Drawing.Point(65, 167)
        Me.C_4.Name = "C_4"
        Me.C_4.Size = New System.Drawing.Size(15, 14)
        Me.C_4.TabIndex = 16
        Me.C_4.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(14, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "5 :"
        '
        'A_5
        '
        Me.A_5.Location = New System.Drawing.Point(179, 185)
        Me.A_5.Name = "A_5"
        Me.A_5.Size = New System.Drawing.Size(77, 20)
        Me.A_5.TabIndex = 22
        '
        'N_5
        '
        Me.N_5.Location = New System.Drawing.Point(96, 185)
        Me.N_5.Name = "N_5"
        Me.N_5.Size = New System.Drawing.Size(77, 20)
        Me.N_5.TabIndex = 21
        '
        'C_5
        '
        Me.C_5.AutoSize = True
        Me.C_5.BackColor = System.Drawing.Color.Transparent
        Me.C_5.Location = New System.Drawing.Point(65, 189)
        Me.C_5.Name = "C_5"
        Me.C_5.Size = New System.Drawing.Size(15, 14)
        Me.C_5.TabIndex = 20
        Me.C_5.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(14, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "6 :"
        '
        'A_6
        '
        Me.A_6.Location = New System.Drawing.Point(179, 207)
        Me.A_6.Name = "A_6"
        Me.A_6.Size = New System.Drawing.Size(77, 20)
        Me.A_6.TabIndex = 26
        '
        'N_6
        '
        Me.N_6.Location = New System.Drawing.Point(96, 207)
        Me.N_6.Name = "N_6"
        Me.N_6.Size = New System.Drawing.Size(77, 20)
        Me.N_6.TabIndex = 25
        '
        'C_6
        '
        Me.C_6.AutoSize = True
        Me.C_6.BackColor = System.Drawing.Color.Transparent
        Me.C_6.Location = New System.Drawing.Point(65, 211)
        Me.C_6.Name = "C_6"
        Me.C_6.Size = New System.Drawing.Size(15, 14)
        Me.C_6.TabIndex = 24
        Me.C_6.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Location = New System.Drawing.Point(14, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "7 :"
        '
        'A_7
        '
        Me.A_7.Location = New System.Drawing.Point(179, 229)
        Me.A_7.Name = "A_7"
        Me.A_7.Size = New System.Drawing.Size(77, 20)
        Me.A_7.TabIndex = 30
        '
        'N_7
        '
        Me.N_7.Location = New System.Drawing.Point(96, 229)
        Me.N_7.Name = "N_7"
        Me.N_7.Size = New System.Drawing.Size(77, 20)
        Me.N_7.TabIndex = 29
        '
        'C_7
        '
        Me.C_7.AutoSize = True
        Me.C_7.BackColor = System.Drawing.Color.Transparent
        Me.C_7.Location = New System.Drawing.Point(65, 233)
        Me.C_7.Name = "C_7"
        Me.C_7.Size = New System.Drawing.Size(15, 14)
        Me.C_7.TabIndex = 28
        Me.C_7.UseVisualStyleBackColor = False
        '
        'L_7
        '
        Me.L_7.AutoSize = True
        Me.L_7.BackColor = System.Drawing.Color.Transparent
        Me.L_7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_7.Location = New System.Drawing.Point(14, 261)
        Me.L_7.Name = "L_7"
        Me.L_7.Size = New System.Drawing.Size(40, 13)
        Me.L_7.TabIndex = 35
        Me.L_7.Text = "Temp :"
        '
        'A_temp
        '
        Me.A_temp.Location = New System.Drawing.Point(179, 258)
        Me.A_temp.Name = "A_temp"
        Me.A_temp.Size = New System.Drawing.Size(77, 20)
        Me.A_temp.TabIndex = 34
        '
        'C_temp
        '
        Me.C_temp.AutoSize = True
        Me.C_temp.BackColor = System.Drawing.Color.Transparent
        Me.C_temp.Location = New System.Drawing.Point(65, 262)
        Me.C_temp.Name = "C_temp"
        Me.C_temp.Size = New System.Drawing.Size(15, 14)
        Me.C_temp.TabIndex = 32
        Me.C_temp.UseVisualStyleBackColor = False
        '
        'L_2
        '
        Me.L_2.AutoSize = True
        Me.L_2.BackColor = System.Drawing.Color.Transparent
        Me.L_2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_2.Location = New System.Drawing.Point(12, 46)
        Me.L_2.Name = "L_2"
        Me.L_2.Size = New System.Drawing.Size(27, 13)
        Me.L_2.TabIndex = 36
        Me.L_2.Text = "Titel"
        '
        'N_titel
        '
        Me.N_titel.Location = New System.Drawing.Point(96, 43)
        Me.N_titel.Name = "N_titel"
        Me.N_titel.Size = New System.Drawing.Size(114, 20)
        Me.N_titel.TabIndex = 37
        '
        'B_spara
        '
        Me.B_spara.BackColor = System.Drawing.Color.Transparent
        Me.B_spara.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_spara.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_spara.Image = My.Resources.Resources.Knapp80_std
        Me.B_spara.Location = New System.Drawing.Point(121, 297)
        Me.B_spara.Name = "B_spara"
        Me.B_spara.Size = New System.Drawing.Size(80, 23)
        Me.B_spara.TabIndex = 38
        Me.B_spara.Text = "Spara"
        Me.B_spara.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_avbryt
        '
        Me.B_avbryt.BackColor = System.Drawing.Color.Transparent
        Me.B_avbryt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_avbryt.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_avbryt.Image = My.Resources.Resources.Knapp80_std
        Me.B_avbryt.Location = New System.Drawing.Point(207, 297)
        Me.B_avbryt.Name = "B_avbryt"
        Me.B_avbryt.Size = New System.Drawing.Size(80, 23)
        Me.B_avbryt.TabIndex = 39
        Me.B_avbryt.Text = "Avbryt"
        Me.B_avbryt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_0
        '
        Me.L_0.AutoSize = True
        Me.L_0.BackColor = System.Drawing.Color.Transparent
        Me.L_0.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_0.Location = New System.Drawing.Point(12, 13)
        Me.L_0.Name = "L_0"
        Me.L_0.Size = New System.Drawing.Size(35, 13)
        Me.L_0.TabIndex = 40
        Me.L_0.Text = "Språk"
        '
        'C_lang
        '
        Me.C_lang.FormattingEnabled = True
        Me.C_lang.Location = New System.Drawing.Point(96, 9)
        Me.C_lang.Name = "C_lang"
        Me.C_lang.Size = New System.Drawing.Size(77, 21)
        Me.C_lang.TabIndex = 41
        '
        'L_1
        '
        Me.L_1.AutoSize = True
        Me.L_1.BackColor = System.Drawing.Color.Transparent
        Me.L_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_1.Location = New System.Drawing.Point(180, 13)
        Me.L_1.Name = "L_1"
        Me.L_1.Size = New System.Drawing.Size(80, 13)
        Me.L_1.TabIndex = 42
        Me.L_1.Text = "(kräver omstart)"
        '
        'V_3
        '
        Me.V_3.Location = New System.Drawing.Point(262, 133)
        Me.V_3.Name = "V_3"
        Me.V_3.Size = New System.Drawing.Size(56, 20)
        Me.V_3.TabIndex = 46
        '
        'V_2
        '
        Me.V_2.Location = New System.Drawing.Point(262, 108)
        Me.V_2.Name = "V_2"
        Me.V_2.Size = New System.Drawing.Size(56, 20)
        Me.V_2.TabIndex = 45
        '
        'V_1
        '
        Me.V_1.Location = New System.Drawing.Point(262, 83)
        Me.V_1.Name = "V_1"
        Me.V_1.Size = New System.Drawing.Size(56, 20)
        Me.V_1.TabIndex = 44
        '
        'L_8
        '
        Me.L_8.AutoSize = True
        Me.L_8.BackColor = System.Drawing.Color.Transparent
        Me.L_8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.L_8.Location = New System.Drawing.Point(259, 69)
        Me.L_8.Name = "L_8"
        Me.L_8.Size = New System.Drawing.Size(89, 13)
        Me.L_8.TabIndex = 43
        Me.L_8.Text = "Scenvärde (1-64)"
        '
        'B_sparaS1
        '
        Me.B_sparaS1.BackColor = System.Drawing.Color.Transparent
        Me.B_sparaS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_sparaS1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_sparaS1.Image = My.Resources.Resources.Knapp80_std
        Me.B_sparaS1.Location = New System.Drawing.Point(324, 83)
        Me.B_sparaS1.Name = "B_sparaS1"
        Me.B_sparaS1.Size = New System.Drawing.Size(80, 23)
        Me.B_sparaS1.TabIndex = 47
        Me.B_sparaS1.Text = "Spara scen"
        Me.B_sparaS1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_sparaS2
        '
        Me.B_sparaS2.BackColor = System.Drawing.Color.Transparent
        Me.B_sparaS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_sparaS2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_sparaS2.Image = My.Resources.Resources.Knapp80_std
        Me.B_sparaS2.Location = New System.Drawing.Point(324, 107)
        Me.B_sparaS2.Name = "B_sparaS2"
        Me.B_sparaS2.Size = New System.Drawing.Size(80, 23)
        Me.B_sparaS2.TabIndex = 48
        Me.B_sparaS2.Text = "Spara scen"
        Me.B_sparaS2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_sparaS3
        '
        Me.B_sparaS3.BackColor = System.Drawing.Color.Transparent
        Me.B_sparaS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_sparaS3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.B_sparaS3.Image = My.Resources.Resources.Knapp80_std
        Me.B_sparaS3.Location = New System.Drawing.Point(324, 131)
        Me.B_sparaS3.Name = "B_sparaS3"
        Me.B_sparaS3.Size = New System.Drawing.Size(80, 23)
        Me.B_sparaS3.TabIndex = 49
        Me.B_sparaS3.Text = "Spara scen"
        Me.B_sparaS3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MCSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(412, 327)
        Me.Controls.Add(Me.B_sparaS3)
        Me.Controls.Add(Me.B_sparaS2)
        Me.Controls.Add(Me.B_sparaS1)
        Me.Controls.Add(Me.V_3)
        Me.Controls.Add(Me.V_2)
        Me.Controls.Add(Me.V_1)
        Me.Controls.Add(Me.L_8)
        Me.Controls.Add(Me.L_1)
        Me.Controls.Add(Me.C_lang)
        Me.Controls.Add(Me.L_0)
        Me.Controls.Add(Me.B_avbryt)
        Me.Controls.Add(Me.B_spara)
        Me.Controls.Add(Me.N_titel)
        Me.Controls.Add(Me.L_2)
        Me.Controls.Add(Me.L_7)
        Me.Controls.Add(Me.A_temp)
        Me.Controls.Add(Me.C_temp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.A_7)
        Me.Controls.Add(Me.N_7)
        Me.Controls.Add(Me.C_7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.A_6)
        Me.Controls.Add(Me.N_6)
        Me.Controls.Add(Me.C_6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.A_5)
        Me.Controls.Add(Me.N_5)
        Me.Controls.Add(Me.C_5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.A_4)
        Me.Controls.Add(Me.N_4)
        Me.Controls.Add(Me.C_4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.A_3)
        Me.Controls.Add(Me.N_3)
        Me.Controls.Add(Me.C_3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.A_2)
        Me.Controls.Add(Me.N_2)
        Me.Controls.Add(Me.C_2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.A_1)
        Me.Controls.Add(Me.N_1)
        Me.Controls.Add(Me.C_1)
        Me.Controls.Add(Me.L_6)
        Me.Controls.Add(Me.L_5)
        Me.Controls.Add(Me.L_4)
        Me.Controls.Add(Me.L_3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MCSetting"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_3 As System.Windows.Forms.Label
    Friend WithEvents L_4 As System.Windows.Forms.Label
    Friend WithEvents L_5 As System.Windows.Forms.Label
    Friend WithEvents L_6 As System.Windows.Forms.Label
    Friend WithEvents C_1 As System.Windows.Forms.CheckBox
    Friend WithEvents N_1 As System.Windows.Forms.TextBox
    Friend WithEvents A_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents A_2 As System.Windows.Forms.TextBox
    Friend WithEvents N_2 As System.Windows.Forms.TextBox
    Friend WithEvents C_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents A_3 As System.Windows.Forms.TextBox
    Friend WithEvents N_3 As System.Windows.Forms.TextBox
    Friend WithEvents C_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents A_4 As System.Windows.Forms.TextBox
    Friend WithEvents N_4 As System.Windows.Forms.TextBox
    Friend WithEvents C_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents A_5 As System.Windows.Forms.TextBox
    Friend WithEvents N_5 As System.Windows.Forms.TextBox
    Friend WithEvents C_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents A_6 As System.Windows.Forms.TextBox
    Friend WithEvents N_6 As System.Windows.Forms.TextBox
    Friend WithEvents C_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents A_7 As System.Windows.Forms.TextBox
    Friend WithEvents N_7 As System.Windows.Forms.TextBox
    Friend WithEvents C_7 As System.Windows.Forms.CheckBox
    Friend WithEvents L_7 As System.Windows.Forms.Label
    Friend WithEvents A_temp As System.Windows.Forms.TextBox
    Friend WithEvents C_temp As System.Windows.Forms.CheckBox
    Friend WithEvents L_2 As System.Windows.Forms.Label
    Friend WithEvents N_titel As System.Windows.Forms.TextBox
    Friend WithEvents B_spara As System.Windows.Forms.Label
    Friend WithEvents B_avbryt As System.Windows.Forms.Label
    Friend WithEvents L_0 As System.Windows.Forms.Label
    Friend WithEvents C_lang As System.Windows.Forms.ComboBox
    Friend WithEvents L_1 As System.Windows.Forms.Label
    Friend WithEvents V_3 As System.Windows.Forms.TextBox
    Friend WithEvents V_2 As System.Windows.Forms.TextBox
    Friend WithEvents V_1 As System.Windows.Forms.TextBox
    Friend WithEvents L_8 As System.Windows.Forms.Label
    Friend WithEvents B_sparaS1 As System.Windows.Forms.Label
    Friend WithEvents B_sparaS2 As System.Windows.Forms.Label
    Friend WithEvents B_sparaS3 As System.Windows.Forms.Label
End Class
