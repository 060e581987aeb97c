Partial Class frmLines
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.lbl44F21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44F21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44F21.Location = New System.Drawing.Point(34, 46)
        Me.lbl44F21.Name = "lbl44F21"
        Me.lbl44F21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44F21.Size = New System.Drawing.Size(175, 13)
        Me.lbl44F21.TabIndex = 301
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(6, 46)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(21, 13)
        Me.Label57.TabIndex = 302
        Me.Label57.Text = "W"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(235, 10)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(183, 13)
        Me.Label60.TabIndex = 305
        Me.Label60.Text = "4 vs 4 Lines #2"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl44F12
        '
        Me.lbl44F12.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44F12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44F12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44F12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44F12.Location = New System.Drawing.Point(261, 28)
        Me.lbl44F12.Name = "lbl44F12"
        Me.lbl44F12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44F12.Size = New System.Drawing.Size(175, 13)
        Me.lbl44F12.TabIndex = 306
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(233, 28)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(21, 13)
        Me.Label62.TabIndex = 307
        Me.Label62.Text = "C"
        '
        'lbl44F22
        '
        Me.lbl44F22.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44F22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44F22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44F22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44F22.Location = New System.Drawing.Point(261, 46)
        Me.lbl44F22.Name = "lbl44F22"
        Me.lbl44F22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44F22.Size = New System.Drawing.Size(175, 13)
        Me.lbl44F22.TabIndex = 308
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(233, 46)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(21, 13)
        Me.Label65.TabIndex = 309
        Me.Label65.Text = "W"
        '
        '_lblNormalTrio_2
        '
        Me._lblNormalTrio_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblNormalTrio_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNormalTrio_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNormalTrio_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNormalTrio_2.Location = New System.Drawing.Point(235, 10)
        Me._lblNormalTrio_2.Name = "_lblNormalTrio_2"
        Me._lblNormalTrio_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNormalTrio_2.Size = New System.Drawing.Size(183, 13)
        Me._lblNormalTrio_2.TabIndex = 62
        Me._lblNormalTrio_2.Text = "Lines #2"
        Me._lblNormalTrio_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForwardC2
        '
        Me.lblForwardC2.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardC2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardC2.Location = New System.Drawing.Point(261, 28)
        Me.lblForwardC2.Name = "lblForwardC2"
        Me.lblForwardC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardC2.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardC2.TabIndex = 63
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(233, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "C"
        '
        'lblForwardLW2
        '
        Me.lblForwardLW2.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardLW2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardLW2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardLW2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardLW2.Location = New System.Drawing.Point(261, 46)
        Me.lblForwardLW2.Name = "lblForwardLW2"
        Me.lblForwardLW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardLW2.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardLW2.TabIndex = 65
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(233, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "LW"
        '
        'lblForwardRW2
        '
        Me.lblForwardRW2.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardRW2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardRW2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardRW2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardRW2.Location = New System.Drawing.Point(261, 64)
        Me.lblForwardRW2.Name = "lblForwardRW2"
        Me.lblForwardRW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardRW2.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardRW2.TabIndex = 67
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(233, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "RW"
        '
        '_lblNormalTrio_3
        '
        Me._lblNormalTrio_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblNormalTrio_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNormalTrio_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNormalTrio_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNormalTrio_3.Location = New System.Drawing.Point(15, 156)
        Me._lblNormalTrio_3.Name = "_lblNormalTrio_3"
        Me._lblNormalTrio_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNormalTrio_3.Size = New System.Drawing.Size(183, 13)
        Me._lblNormalTrio_3.TabIndex = 73
        Me._lblNormalTrio_3.Text = "Lines #3"
        Me._lblNormalTrio_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForwardC3
        '
        Me.lblForwardC3.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardC3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardC3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardC3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardC3.Location = New System.Drawing.Point(34, 174)
        Me.lblForwardC3.Name = "lblForwardC3"
        Me.lblForwardC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardC3.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardC3.TabIndex = 74
        '
        'TabPage0
        '
        Me.TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage0.Controls.Add(Me.Label77)
        Me.TabPage0.Controls.Add(Me.Label74)
        Me.TabPage0.Controls.Add(Me.lblForwardTimePCT4)
        Me.TabPage0.Controls.Add(Me.hscForwardTimePCT4)
        Me.TabPage0.Controls.Add(Me.lblForwardOF4)
        Me.TabPage0.Controls.Add(Me.lblForwardDF4)
        Me.TabPage0.Controls.Add(Me.lblForwardPHY4)
        Me.TabPage0.Controls.Add(Me.hscForwardPhy4)
        Me.TabPage0.Controls.Add(Me.hscForwardDF4)
        Me.TabPage0.Controls.Add(Me.hscForwardOF4)
        Me.TabPage0.Controls.Add(Me.lblForwardTimePCT2)
        Me.TabPage0.Controls.Add(Me.hscForwardTimePCT2)
        Me.TabPage0.Controls.Add(Me.lblForwardOF2)
        Me.TabPage0.Controls.Add(Me.lblForwardDF2)
        Me.TabPage0.Controls.Add(Me.lblForwardPHY2)
        Me.TabPage0.Controls.Add(Me.hscForwardPhy2)
        Me.TabPage0.Controls.Add(Me.hscForwardDF2)
        Me.TabPage0.Controls.Add(Me.hscForwardOF2)
        Me.TabPage0.Controls.Add(Me.lblForwardTimePCT3)
        Me.TabPage0.Controls.Add(Me.hscForwardTimePCT3)
        Me.TabPage0.Controls.Add(Me.lblForwardOF3)
        Me.TabPage0.Controls.Add(Me.lblForwardDF3)
        Me.TabPage0.Controls.Add(Me.lblForwardPHY3)
        Me.TabPage0.Controls.Add(Me.hscForwardPhy3)
        Me.TabPage0.Controls.Add(Me.hscForwardDF3)
        Me.TabPage0.Controls.Add(Me.hscForwardOF3)
        Me.TabPage0.Controls.Add(Me.lblForwardTimePCT1)
        Me.TabPage0.Controls.Add(Me.hscForwardTimePCT1)
        Me.TabPage0.Controls.Add(Me.lblForwardOF1)
        Me.TabPage0.Controls.Add(Me.lblForwardDF1)
        Me.TabPage0.Controls.Add(Me.lblForwardPHY1)
        Me.TabPage0.Controls.Add(Me.hscForwardPhy1)
        Me.TabPage0.Controls.Add(Me.hscForwardDF1)
        Me.TabPage0.Controls.Add(Me.hscForwardOF1)
        Me.TabPage0.Controls.Add(Me._lblNormalTrio_1)
        Me.TabPage0.Controls.Add(Me.lblForwardC1)
        Me.TabPage0.Controls.Add(Me.Label4)
        Me.TabPage0.Controls.Add(Me.lblForwardLW1)
        Me.TabPage0.Controls.Add(Me.Label5)
        Me.TabPage0.Controls.Add(Me.lblForwardRW1)
        Me.TabPage0.Controls.Add(Me.Label7)
        Me.TabPage0.Controls.Add(Me._lblNormalTrio_2)
        Me.TabPage0.Controls.Add(Me.lblForwardC2)
        Me.TabPage0.Controls.Add(Me.Label6)
        Me.TabPage0.Controls.Add(Me.lblForwardLW2)
        Me.TabPage0.Controls.Add(Me.Label8)
        Me.TabPage0.Controls.Add(Me.lblForwardRW2)
        Me.TabPage0.Controls.Add(Me.Label10)
        Me.TabPage0.Controls.Add(Me._lblNormalTrio_3)
        Me.TabPage0.Controls.Add(Me.lblForwardC3)
        Me.TabPage0.Controls.Add(Me.Label15)
        Me.TabPage0.Controls.Add(Me.lblForwardLW3)
        Me.TabPage0.Controls.Add(Me.Label16)
        Me.TabPage0.Controls.Add(Me.lblForwardRW3)
        Me.TabPage0.Controls.Add(Me.Label17)
        Me.TabPage0.Controls.Add(Me._lblNormalTrio_4)
        Me.TabPage0.Controls.Add(Me.lblForwardC4)
        Me.TabPage0.Controls.Add(Me.Label21)
        Me.TabPage0.Controls.Add(Me.lblForwardLW4)
        Me.TabPage0.Controls.Add(Me.Label22)
        Me.TabPage0.Controls.Add(Me.lblForwardRW4)
        Me.TabPage0.Controls.Add(Me.Label23)
        Me.TabPage0.Location = New System.Drawing.Point(4, 22)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(449, 293)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "Forward"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label77.Location = New System.Drawing.Point(226, 1)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1, 290)
        Me.Label77.TabIndex = 239
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label74.Location = New System.Drawing.Point(1, 146)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(440, 1)
        Me.Label74.TabIndex = 238
        '
        'lblForwardTimePCT4
        '
        Me.lblForwardTimePCT4.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardTimePCT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardTimePCT4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardTimePCT4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardTimePCT4.Location = New System.Drawing.Point(242, 271)
        Me.lblForwardTimePCT4.Name = "lblForwardTimePCT4"
        Me.lblForwardTimePCT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardTimePCT4.Size = New System.Drawing.Size(68, 17)
        Me.lblForwardTimePCT4.TabIndex = 236
        Me.lblForwardTimePCT4.Text = "Time % : "
        '
        'hscForwardTimePCT4
        '
        Me.hscForwardTimePCT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardTimePCT4.LargeChange = 1
        Me.hscForwardTimePCT4.Location = New System.Drawing.Point(318, 271)
        Me.hscForwardTimePCT4.Maximum = 99
        Me.hscForwardTimePCT4.Name = "hscForwardTimePCT4"
        Me.hscForwardTimePCT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardTimePCT4.Size = New System.Drawing.Size(112, 13)
        Me.hscForwardTimePCT4.TabIndex = 237
        Me.hscForwardTimePCT4.TabStop = True
        '
        'lblForwardOF4
        '
        Me.lblForwardOF4.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardOF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardOF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardOF4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardOF4.Location = New System.Drawing.Point(375, 232)
        Me.lblForwardOF4.Name = "lblForwardOF4"
        Me.lblForwardOF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardOF4.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardOF4.TabIndex = 230
        Me.lblForwardOF4.Text = "OF : 2"
        '
        'lblForwardDF4
        '
        Me.lblForwardDF4.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardDF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardDF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardDF4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardDF4.Location = New System.Drawing.Point(305, 232)
        Me.lblForwardDF4.Name = "lblForwardDF4"
        Me.lblForwardDF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardDF4.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardDF4.TabIndex = 231
        Me.lblForwardDF4.Text = "DF : 2"
        '
        'lblForwardPHY4
        '
        Me.lblForwardPHY4.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardPHY4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardPHY4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardPHY4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardPHY4.Location = New System.Drawing.Point(240, 232)
        Me.lblForwardPHY4.Name = "lblForwardPHY4"
        Me.lblForwardPHY4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardPHY4.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardPHY4.TabIndex = 232
        Me.lblForwardPHY4.Text = "Phy : 1"
        '
        'hscForwardPhy4
        '
        Me.hscForwardPhy4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardPhy4.LargeChange = 1
        Me.hscForwardPhy4.Location = New System.Drawing.Point(243, 249)
        Me.hscForwardPhy4.Maximum = 5
        Me.hscForwardPhy4.Name = "hscForwardPhy4"
        Me.hscForwardPhy4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardPhy4.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardPhy4.TabIndex = 233
        Me.hscForwardPhy4.TabStop = True
        '
        'hscForwardDF4
        '
        Me.hscForwardDF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardDF4.LargeChange = 1
        Me.hscForwardDF4.Location = New System.Drawing.Point(308, 249)
        Me.hscForwardDF4.Maximum = 5
        Me.hscForwardDF4.Name = "hscForwardDF4"
        Me.hscForwardDF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardDF4.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardDF4.TabIndex = 234
        Me.hscForwardDF4.TabStop = True
        '
        'hscForwardOF4
        '
        Me.hscForwardOF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardOF4.LargeChange = 1
        Me.hscForwardOF4.Location = New System.Drawing.Point(378, 249)
        Me.hscForwardOF4.Maximum = 5
        Me.hscForwardOF4.Name = "hscForwardOF4"
        Me.hscForwardOF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardOF4.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardOF4.TabIndex = 235
        Me.hscForwardOF4.TabStop = True
        '
        'lblForwardTimePCT2
        '
        Me.lblForwardTimePCT2.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardTimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardTimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardTimePCT2.Location = New System.Drawing.Point(242, 124)
        Me.lblForwardTimePCT2.Name = "lblForwardTimePCT2"
        Me.lblForwardTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardTimePCT2.Size = New System.Drawing.Size(68, 17)
        Me.lblForwardTimePCT2.TabIndex = 228
        Me.lblForwardTimePCT2.Text = "Time % : "
        '
        'hscForwardTimePCT2
        '
        Me.hscForwardTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardTimePCT2.LargeChange = 1
        Me.hscForwardTimePCT2.Location = New System.Drawing.Point(318, 124)
        Me.hscForwardTimePCT2.Maximum = 99
        Me.hscForwardTimePCT2.Name = "hscForwardTimePCT2"
        Me.hscForwardTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardTimePCT2.Size = New System.Drawing.Size(112, 13)
        Me.hscForwardTimePCT2.TabIndex = 229
        Me.hscForwardTimePCT2.TabStop = True
        '
        'lblForwardOF2
        '
        Me.lblForwardOF2.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardOF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardOF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardOF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardOF2.Location = New System.Drawing.Point(375, 85)
        Me.lblForwardOF2.Name = "lblForwardOF2"
        Me.lblForwardOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardOF2.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardOF2.TabIndex = 222
        Me.lblForwardOF2.Text = "OF : 2"
        '
        'lblForwardDF2
        '
        Me.lblForwardDF2.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardDF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardDF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardDF2.Location = New System.Drawing.Point(305, 85)
        Me.lblForwardDF2.Name = "lblForwardDF2"
        Me.lblForwardDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardDF2.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardDF2.TabIndex = 223
        Me.lblForwardDF2.Text = "DF : 2"
        '
        'lblForwardPHY2
        '
        Me.lblForwardPHY2.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardPHY2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardPHY2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardPHY2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardPHY2.Location = New System.Drawing.Point(240, 85)
        Me.lblForwardPHY2.Name = "lblForwardPHY2"
        Me.lblForwardPHY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardPHY2.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardPHY2.TabIndex = 224
        Me.lblForwardPHY2.Text = "Phy : 1"
        '
        'hscForwardPhy2
        '
        Me.hscForwardPhy2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardPhy2.LargeChange = 1
        Me.hscForwardPhy2.Location = New System.Drawing.Point(243, 102)
        Me.hscForwardPhy2.Maximum = 5
        Me.hscForwardPhy2.Name = "hscForwardPhy2"
        Me.hscForwardPhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardPhy2.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardPhy2.TabIndex = 225
        Me.hscForwardPhy2.TabStop = True
        '
        'hscForwardDF2
        '
        Me.hscForwardDF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardDF2.LargeChange = 1
        Me.hscForwardDF2.Location = New System.Drawing.Point(308, 102)
        Me.hscForwardDF2.Maximum = 5
        Me.hscForwardDF2.Name = "hscForwardDF2"
        Me.hscForwardDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardDF2.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardDF2.TabIndex = 226
        Me.hscForwardDF2.TabStop = True
        '
        'hscForwardOF2
        '
        Me.hscForwardOF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardOF2.LargeChange = 1
        Me.hscForwardOF2.Location = New System.Drawing.Point(378, 102)
        Me.hscForwardOF2.Maximum = 5
        Me.hscForwardOF2.Name = "hscForwardOF2"
        Me.hscForwardOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardOF2.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardOF2.TabIndex = 227
        Me.hscForwardOF2.TabStop = True
        '
        'lblForwardTimePCT3
        '
        Me.lblForwardTimePCT3.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardTimePCT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardTimePCT3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardTimePCT3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardTimePCT3.Location = New System.Drawing.Point(17, 271)
        Me.lblForwardTimePCT3.Name = "lblForwardTimePCT3"
        Me.lblForwardTimePCT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardTimePCT3.Size = New System.Drawing.Size(68, 17)
        Me.lblForwardTimePCT3.TabIndex = 220
        Me.lblForwardTimePCT3.Text = "Time % : "
        '
        'hscForwardTimePCT3
        '
        Me.hscForwardTimePCT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardTimePCT3.LargeChange = 1
        Me.hscForwardTimePCT3.Location = New System.Drawing.Point(93, 271)
        Me.hscForwardTimePCT3.Maximum = 99
        Me.hscForwardTimePCT3.Name = "hscForwardTimePCT3"
        Me.hscForwardTimePCT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardTimePCT3.Size = New System.Drawing.Size(112, 13)
        Me.hscForwardTimePCT3.TabIndex = 221
        Me.hscForwardTimePCT3.TabStop = True
        '
        'lblForwardOF3
        '
        Me.lblForwardOF3.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardOF3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardOF3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardOF3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardOF3.Location = New System.Drawing.Point(150, 232)
        Me.lblForwardOF3.Name = "lblForwardOF3"
        Me.lblForwardOF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardOF3.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardOF3.TabIndex = 214
        Me.lblForwardOF3.Text = "OF : 2"
        '
        'lblForwardDF3
        '
        Me.lblForwardDF3.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardDF3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardDF3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardDF3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardDF3.Location = New System.Drawing.Point(80, 232)
        Me.lblForwardDF3.Name = "lblForwardDF3"
        Me.lblForwardDF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardDF3.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardDF3.TabIndex = 215
        Me.lblForwardDF3.Text = "DF : 2"
        '
        'lblForwardPHY3
        '
        Me.lblForwardPHY3.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardPHY3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardPHY3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardPHY3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardPHY3.Location = New System.Drawing.Point(15, 232)
        Me.lblForwardPHY3.Name = "lblForwardPHY3"
        Me.lblForwardPHY3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardPHY3.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardPHY3.TabIndex = 216
        Me.lblForwardPHY3.Text = "Phy : 1"
        '
        'hscForwardPhy3
        '
        Me.hscForwardPhy3.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardPhy3.LargeChange = 1
        Me.hscForwardPhy3.Location = New System.Drawing.Point(18, 249)
        Me.hscForwardPhy3.Maximum = 5
        Me.hscForwardPhy3.Name = "hscForwardPhy3"
        Me.hscForwardPhy3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardPhy3.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardPhy3.TabIndex = 217
        Me.hscForwardPhy3.TabStop = True
        '
        'hscForwardDF3
        '
        Me.hscForwardDF3.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardDF3.LargeChange = 1
        Me.hscForwardDF3.Location = New System.Drawing.Point(83, 249)
        Me.hscForwardDF3.Maximum = 5
        Me.hscForwardDF3.Name = "hscForwardDF3"
        Me.hscForwardDF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardDF3.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardDF3.TabIndex = 218
        Me.hscForwardDF3.TabStop = True
        '
        'hscForwardOF3
        '
        Me.hscForwardOF3.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardOF3.LargeChange = 1
        Me.hscForwardOF3.Location = New System.Drawing.Point(153, 249)
        Me.hscForwardOF3.Maximum = 5
        Me.hscForwardOF3.Name = "hscForwardOF3"
        Me.hscForwardOF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardOF3.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardOF3.TabIndex = 219
        Me.hscForwardOF3.TabStop = True
        '
        'lblForwardTimePCT1
        '
        Me.lblForwardTimePCT1.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardTimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardTimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardTimePCT1.Location = New System.Drawing.Point(17, 124)
        Me.lblForwardTimePCT1.Name = "lblForwardTimePCT1"
        Me.lblForwardTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardTimePCT1.Size = New System.Drawing.Size(68, 17)
        Me.lblForwardTimePCT1.TabIndex = 212
        Me.lblForwardTimePCT1.Text = "Time % : "
        '
        'hscForwardTimePCT1
        '
        Me.hscForwardTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardTimePCT1.LargeChange = 1
        Me.hscForwardTimePCT1.Location = New System.Drawing.Point(93, 124)
        Me.hscForwardTimePCT1.Maximum = 99
        Me.hscForwardTimePCT1.Name = "hscForwardTimePCT1"
        Me.hscForwardTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardTimePCT1.Size = New System.Drawing.Size(112, 13)
        Me.hscForwardTimePCT1.TabIndex = 213
        Me.hscForwardTimePCT1.TabStop = True
        '
        'lblForwardOF1
        '
        Me.lblForwardOF1.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardOF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardOF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardOF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardOF1.Location = New System.Drawing.Point(150, 85)
        Me.lblForwardOF1.Name = "lblForwardOF1"
        Me.lblForwardOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardOF1.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardOF1.TabIndex = 206
        Me.lblForwardOF1.Text = "OF : 2"
        '
        'lblForwardDF1
        '
        Me.lblForwardDF1.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardDF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardDF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardDF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardDF1.Location = New System.Drawing.Point(80, 85)
        Me.lblForwardDF1.Name = "lblForwardDF1"
        Me.lblForwardDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardDF1.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardDF1.TabIndex = 207
        Me.lblForwardDF1.Text = "DF : 2"
        '
        'lblForwardPHY1
        '
        Me.lblForwardPHY1.BackColor = System.Drawing.SystemColors.Control
        Me.lblForwardPHY1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardPHY1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardPHY1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForwardPHY1.Location = New System.Drawing.Point(15, 85)
        Me.lblForwardPHY1.Name = "lblForwardPHY1"
        Me.lblForwardPHY1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardPHY1.Size = New System.Drawing.Size(50, 17)
        Me.lblForwardPHY1.TabIndex = 208
        Me.lblForwardPHY1.Text = "Phy : 1"
        '
        'hscForwardPhy1
        '
        Me.hscForwardPhy1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardPhy1.LargeChange = 1
        Me.hscForwardPhy1.Location = New System.Drawing.Point(18, 102)
        Me.hscForwardPhy1.Maximum = 5
        Me.hscForwardPhy1.Name = "hscForwardPhy1"
        Me.hscForwardPhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardPhy1.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardPhy1.TabIndex = 209
        Me.hscForwardPhy1.TabStop = True
        '
        'hscForwardDF1
        '
        Me.hscForwardDF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardDF1.LargeChange = 1
        Me.hscForwardDF1.Location = New System.Drawing.Point(83, 102)
        Me.hscForwardDF1.Maximum = 5
        Me.hscForwardDF1.Name = "hscForwardDF1"
        Me.hscForwardDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardDF1.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardDF1.TabIndex = 210
        Me.hscForwardDF1.TabStop = True
        '
        'hscForwardOF1
        '
        Me.hscForwardOF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscForwardOF1.LargeChange = 1
        Me.hscForwardOF1.Location = New System.Drawing.Point(153, 102)
        Me.hscForwardOF1.Maximum = 5
        Me.hscForwardOF1.Name = "hscForwardOF1"
        Me.hscForwardOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscForwardOF1.Size = New System.Drawing.Size(50, 13)
        Me.hscForwardOF1.TabIndex = 211
        Me.hscForwardOF1.TabStop = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(6, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "C"
        '
        'lblForwardLW3
        '
        Me.lblForwardLW3.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardLW3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardLW3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardLW3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardLW3.Location = New System.Drawing.Point(34, 192)
        Me.lblForwardLW3.Name = "lblForwardLW3"
        Me.lblForwardLW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardLW3.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardLW3.TabIndex = 76
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(6, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "LW"
        '
        'lblForwardRW3
        '
        Me.lblForwardRW3.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardRW3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardRW3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardRW3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardRW3.Location = New System.Drawing.Point(34, 210)
        Me.lblForwardRW3.Name = "lblForwardRW3"
        Me.lblForwardRW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardRW3.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardRW3.TabIndex = 78
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(6, 210)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 79
        Me.Label17.Text = "RW"
        '
        '_lblNormalTrio_4
        '
        Me._lblNormalTrio_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblNormalTrio_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNormalTrio_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNormalTrio_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNormalTrio_4.Location = New System.Drawing.Point(238, 156)
        Me._lblNormalTrio_4.Name = "_lblNormalTrio_4"
        Me._lblNormalTrio_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNormalTrio_4.Size = New System.Drawing.Size(183, 13)
        Me._lblNormalTrio_4.TabIndex = 84
        Me._lblNormalTrio_4.Text = "Lines #4"
        Me._lblNormalTrio_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForwardC4
        '
        Me.lblForwardC4.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardC4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardC4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardC4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardC4.Location = New System.Drawing.Point(261, 174)
        Me.lblForwardC4.Name = "lblForwardC4"
        Me.lblForwardC4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardC4.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardC4.TabIndex = 85
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(233, 174)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 86
        Me.Label21.Text = "C"
        '
        'lblForwardLW4
        '
        Me.lblForwardLW4.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardLW4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardLW4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardLW4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardLW4.Location = New System.Drawing.Point(261, 192)
        Me.lblForwardLW4.Name = "lblForwardLW4"
        Me.lblForwardLW4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardLW4.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardLW4.TabIndex = 87
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(233, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(21, 13)
        Me.Label22.TabIndex = 88
        Me.Label22.Text = "LW"
        '
        'lblForwardRW4
        '
        Me.lblForwardRW4.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardRW4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardRW4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardRW4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardRW4.Location = New System.Drawing.Point(261, 210)
        Me.lblForwardRW4.Name = "lblForwardRW4"
        Me.lblForwardRW4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardRW4.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardRW4.TabIndex = 89
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(233, 210)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(21, 13)
        Me.Label23.TabIndex = 90
        Me.Label23.Text = "RW"
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Location = New System.Drawing.Point(647, 205)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(129, 27)
        Me.cmdCopy.TabIndex = 223
        Me.cmdCopy.Text = "Copy Lines"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'cmdPartialLine
        '
        Me.cmdPartialLine.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPartialLine.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPartialLine.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPartialLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPartialLine.Location = New System.Drawing.Point(647, 75)
        Me.cmdPartialLine.Name = "cmdPartialLine"
        Me.cmdPartialLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPartialLine.Size = New System.Drawing.Size(129, 47)
        Me.cmdPartialLine.TabIndex = 224
        Me.cmdPartialLine.Text = "Partial Auto Made Lines"
        Me.cmdPartialLine.UseVisualStyleBackColor = False
        '
        'cmdAutoLines
        '
        Me.cmdAutoLines.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAutoLines.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAutoLines.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoLines.Location = New System.Drawing.Point(647, 20)
        Me.cmdAutoLines.Name = "cmdAutoLines"
        Me.cmdAutoLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAutoLines.Size = New System.Drawing.Size(129, 47)
        Me.cmdAutoLines.TabIndex = 222
        Me.cmdAutoLines.Text = "Auto Made Lines"
        Me.cmdAutoLines.UseVisualStyleBackColor = False
        '
        'TabLine
        '
        Me.TabLine.Controls.Add(Me.TabPage0)
        Me.TabLine.Controls.Add(Me.TabPage1)
        Me.TabLine.Controls.Add(Me.TabPage2)
        Me.TabLine.Controls.Add(Me.TabPage3)
        Me.TabLine.Controls.Add(Me.TabPage4)
        Me.TabLine.Controls.Add(Me.TabPage5)
        Me.TabLine.Controls.Add(Me.TabPage6)
        Me.TabLine.Controls.Add(Me.TabPage7)
        Me.TabLine.Controls.Add(Me.TabPage8)
        Me.TabLine.Controls.Add(Me.TabPage9)
        Me.TabLine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabLine.ItemSize = New System.Drawing.Size(42, 18)
        Me.TabLine.Location = New System.Drawing.Point(172, 113)
        Me.TabLine.Name = "TabLine"
        Me.TabLine.Padding = New System.Drawing.Point(4, 3)
        Me.TabLine.SelectedIndex = 4
        Me.TabLine.Size = New System.Drawing.Size(457, 319)
        Me.TabLine.TabIndex = 231
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.lblDefenseTimePCT4)
        Me.TabPage1.Controls.Add(Me.hscDefenseTimePCT4)
        Me.TabPage1.Controls.Add(Me.lblDefenseOF4)
        Me.TabPage1.Controls.Add(Me.lblDefenseDF4)
        Me.TabPage1.Controls.Add(Me.lblDefensePHY4)
        Me.TabPage1.Controls.Add(Me.hscDefensePhy4)
        Me.TabPage1.Controls.Add(Me.hscDefenseDF4)
        Me.TabPage1.Controls.Add(Me.hscDefenseOF4)
        Me.TabPage1.Controls.Add(Me.lblDefenseTimePCT2)
        Me.TabPage1.Controls.Add(Me.hscDefenseTimePCT2)
        Me.TabPage1.Controls.Add(Me.lblDefenseOF2)
        Me.TabPage1.Controls.Add(Me.lblDefenseDF2)
        Me.TabPage1.Controls.Add(Me.lblDefensePHY2)
        Me.TabPage1.Controls.Add(Me.hscDefensePhy2)
        Me.TabPage1.Controls.Add(Me.hscDefenseDF2)
        Me.TabPage1.Controls.Add(Me.hscDefenseOF2)
        Me.TabPage1.Controls.Add(Me.lblDefenseTimePCT3)
        Me.TabPage1.Controls.Add(Me.hscDefenseTimePCT3)
        Me.TabPage1.Controls.Add(Me.lblDefenseOF3)
        Me.TabPage1.Controls.Add(Me.lblDefenseDF3)
        Me.TabPage1.Controls.Add(Me.lblDefensePHY3)
        Me.TabPage1.Controls.Add(Me.hscDefensePhy3)
        Me.TabPage1.Controls.Add(Me.hscDefenseDF3)
        Me.TabPage1.Controls.Add(Me.hscDefenseOF3)
        Me.TabPage1.Controls.Add(Me.lblDefenseTimePCT1)
        Me.TabPage1.Controls.Add(Me.hscDefenseTimePCT1)
        Me.TabPage1.Controls.Add(Me.lblDefenseOF1)
        Me.TabPage1.Controls.Add(Me.lblDefenseDF1)
        Me.TabPage1.Controls.Add(Me.lblDefensePHY1)
        Me.TabPage1.Controls.Add(Me.hscDefensePhy1)
        Me.TabPage1.Controls.Add(Me.hscDefenseDF1)
        Me.TabPage1.Controls.Add(Me.hscDefenseOF1)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.lblDefense11)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.lblDefense21)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.lblDefense12)
        Me.TabPage1.Controls.Add(Me.Label89)
        Me.TabPage1.Controls.Add(Me.lblDefense22)
        Me.TabPage1.Controls.Add(Me.Label91)
        Me.TabPage1.Controls.Add(Me.Label92)
        Me.TabPage1.Controls.Add(Me.lblDefense13)
        Me.TabPage1.Controls.Add(Me.Label101)
        Me.TabPage1.Controls.Add(Me.lblDefense23)
        Me.TabPage1.Controls.Add(Me.Label103)
        Me.TabPage1.Controls.Add(Me.Label104)
        Me.TabPage1.Controls.Add(Me.lblDefense14)
        Me.TabPage1.Controls.Add(Me.Label112)
        Me.TabPage1.Controls.Add(Me.lblDefense24)
        Me.TabPage1.Controls.Add(Me.Label114)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(449, 293)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Defense"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(226, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1, 290)
        Me.Label12.TabIndex = 273
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(1, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(440, 1)
        Me.Label13.TabIndex = 272
        '
        'lblDefenseTimePCT4
        '
        Me.lblDefenseTimePCT4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefenseTimePCT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefenseTimePCT4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefenseTimePCT4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefenseTimePCT4.Location = New System.Drawing.Point(242, 271)
        Me.lblDefenseTimePCT4.Name = "lblDefenseTimePCT4"
        Me.lblDefenseTimePCT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefenseTimePCT4.Size = New System.Drawing.Size(68, 17)
        Me.lblDefenseTimePCT4.TabIndex = 270
        Me.lblDefenseTimePCT4.Text = "Time % : "
        '
        'hscDefenseTimePCT4
        '
        Me.hscDefenseTimePCT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscDefenseTimePCT4.LargeChange = 1
        Me.hscDefenseTimePCT4.Location = New System.Drawing.Point(318, 271)
        Me.hscDefenseTimePCT4.Maximum = 99
        Me.hscDefenseTimePCT4.Name = "hscDefenseTimePCT4"
        Me.hscDefenseTimePCT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscDefenseTimePCT4.Size = New System.Drawing.Size(112, 13)
        Me.hscDefenseTimePCT4.TabIndex = 271
        Me.hscDefenseTimePCT4.TabStop = True
        '
        'lblDefenseOF4
        '
        Me.lblDefenseOF4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefenseOF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefenseOF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefenseOF4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefenseOF4.Location = New System.Drawing.Point(375, 232)
        Me.lblDefenseOF4.Name = "lblDefenseOF4"
        Me.lblDefenseOF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefenseOF4.Size = New System.Drawing.Size(50, 17)
        Me.lblDefenseOF4.TabIndex = 264
        Me.lblDefenseOF4.Text = "OF : 2"
        '
        'lblDefenseDF4
        '
        Me.lblDefenseDF4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefenseDF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefenseDF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefenseDF4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefenseDF4.Location = New System.Drawing.Point(305, 232)
        Me.lblDefenseDF4.Name = "lblDefenseDF4"
        Me.lblDefenseDF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefenseDF4.Size = New System.Drawing.Size(50, 17)
        Me.lblDefenseDF4.TabIndex = 265
        Me.lblDefenseDF4.Text = "DF : 2"
        '
        'lblDefensePHY4
        '
        Me.lblDefensePHY4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefensePHY4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefensePHY4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefensePHY4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefensePHY4.Location = New System.Drawing.Point(240, 232)
        Me.lblDefensePHY4.Name = "lblDefensePHY4"
        Me.lblDefensePHY4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefensePHY4.Size = New System.Drawing.Size(50, 17)
        Me.lblDefensePHY4.TabIndex = 266
        Me.lblDefensePHY4.Text = "Phy : 1"
        '
        'hscDefensePhy4
        '
        Me.hscDefensePhy4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscDefensePhy4.LargeChange = 1
        Me.hscDefensePhy4.Location = New System.Drawing.Point(243, 249)
        Me.hscDefensePhy4.Maximum = 5
        Me.hscDefensePhy4.Name = "hscDefensePhy4"
        Me.hscDefensePhy4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscDefensePhy4.Size = New System.Drawing.Size(50, 13)
        Me.hscDefensePhy4.TabIndex = 267
        Me.hscDefensePhy4.TabStop = True
        '
        'hscDefenseDF4
        '
        Me.hscDefenseDF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscDefenseDF4.LargeChange = 1
        Me.hscDefenseDF4.Location = New System.Drawing.Point(308, 249)
        Me.hscDefenseDF4.Maximum = 5
        Me.hscDefenseDF4.Name = "hscDefenseDF4"
        Me.hscDefenseDF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscDefenseDF4.Size = New System.Drawing.Size(50, 13)
        Me.hscDefenseDF4.TabIndex = 268
        Me.hscDefenseDF4.TabStop = True
        '
        'hscDefenseOF4
        '
        Me.hscDefenseOF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscDefenseOF4.LargeChange = 1
        Me.hscDefenseOF4.Location = New System.Drawing.Point(378, 249)
        Me.hscDefenseOF4.Maximum = 5
        Me.hscDefenseOF4.Name = "hscDefenseOF4"
        Me.hscDefenseOF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscDefenseOF4.Size = New System.Drawing.Size(50, 13)
        Me.hscDefenseOF4.TabIndex = 269
        Me.hscDefenseOF4.TabStop = True
        '
        'lblDefenseTimePCT2
        '
        Me.lblDefenseTimePCT2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefenseTimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefenseTimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefenseTimePCT2.Location = New System.Drawing.Point(242, 124)
        Me.lblDefenseTimePCT2.Name = "lblDefenseTimePCT2"
        Me.lblDefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefenseTimePCT2.Size = New System.Drawing.Size(68, 17)
        Me.lblDefenseTimePCT2.TabIndex = 262
        Me.lblDefenseTimePCT2.Text = "Time % : "
        '
        'hscDefenseTimePCT2
        '
        Me.hscDefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hscDefenseTimePCT2.LargeChange = 1
        Me.hscDefenseTimePCT2.Location = New System.Drawing.Point(318, 124)
        Me.hscDefenseTimePCT2.Maximum = 99
        Me.hscDefenseTimePCT2.Name = "hscDefenseTimePCT2"
        Me.hscDefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hscDefenseTimePCT2.Size = New System.Drawing.Size(112, 13)
        Me.hscDefenseTimePCT2.TabIndex = 263
        Me.hscDefenseTimePCT2.TabStop = True
        '
        'lblDefenseOF2
        '
        Me.lblDefenseOF2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefenseOF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefenseOF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefenseOF2.Location = New System.Drawing.Point(375, 85)
        Me.lblDefenseOF2.Name = "lblDefenseOF2"
        Me.lblDefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefenseOF2.Size = New System.Drawing.Size(50, 17)
        Me.lblDefenseOF2.TabIndex = 256
        Me.lblDefenseOF2.Text = "OF : 2"
        '
        'lblDefenseDF2
        '
        Me.lblDefenseDF2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefenseDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefenseDF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefenseDF2.Location = New System.Drawing.Point(305, 85)
        Me.lblDefenseDF2.Name = "lblDefenseDF2"
    End Sub
End Class
