Partial Public Class frmLines
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label85.Size = New System.Drawing.Size(21, 13)
        Label85.TabIndex = 244
        Label85.Text = "LW"
        lblPPRW1.BackColor = System.Drawing.SystemColors.Window
        lblPPRW1.Cursor = System.Windows.Forms.Cursors.Default
        lblPPRW1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPPRW1.ForeColor = System.Drawing.SystemColors.WindowText
        lblPPRW1.Location = New System.Drawing.Point(34, 64)
        lblPPRW1.Name = "lblPPRW1"
        lblPPRW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPPRW1.Size = New System.Drawing.Size(175, 13)
        lblPPRW1.TabIndex = 245
        Label88.BackColor = System.Drawing.SystemColors.Control
        Label88.Cursor = System.Windows.Forms.Cursors.Default
        Label88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Label88.Location = New System.Drawing.Point(6, 64)
        Label88.Name = "Label88"
        Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label88.Size = New System.Drawing.Size(21, 13)
        Label88.TabIndex = 246
        Label88.Text = "RW"
        Label90.BackColor = System.Drawing.SystemColors.Control
        Label90.Cursor = System.Windows.Forms.Cursors.Default
        Label90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Label90.Location = New System.Drawing.Point(235, 10)
        Label90.Name = "Label90"
        Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label90.Size = New System.Drawing.Size(183, 13)
        Label90.TabIndex = 247
        Label90.Text = "PP Lines #2"
        Label90.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblPPC2.BackColor = System.Drawing.SystemColors.Window
        lblPPC2.Cursor = System.Windows.Forms.Cursors.Default
        lblPPC2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPPC2.ForeColor = System.Drawing.SystemColors.WindowText
        lblPPC2.Location = New System.Drawing.Point(261, 28)
        lblPPC2.Name = "lblPPC2"
        lblPPC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPPC2.Size = New System.Drawing.Size(175, 13)
        lblPPC2.TabIndex = 248
        Label95.BackColor = System.Drawing.SystemColors.Control
        Label95.Cursor = System.Windows.Forms.Cursors.Default
        Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Label95.Location = New System.Drawing.Point(233, 28)
        Label95.Name = "Label95"
        Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label95.Size = New System.Drawing.Size(21, 13)
        Label95.TabIndex = 249
        Label95.Text = "C"
        lblPPLW2.BackColor = System.Drawing.SystemColors.Window
        lblPPLW2.Cursor = System.Windows.Forms.Cursors.Default
        lblPPLW2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPPLW2.ForeColor = System.Drawing.SystemColors.WindowText
        lblPPLW2.Location = New System.Drawing.Point(261, 46)
        lblPPLW2.Name = "lblPPLW2"
        lblPPLW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPPLW2.Size = New System.Drawing.Size(175, 13)
        lblPPLW2.TabIndex = 250
        Label97.BackColor = System.Drawing.SystemColors.Control
        Label97.Cursor = System.Windows.Forms.Cursors.Default
        Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Label97.Location = New System.Drawing.Point(233, 46)
        Label97.Name = "Label97"
        Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label97.Size = New System.Drawing.Size(21, 13)
        Label97.TabIndex = 251
        Label97.Text = "LW"
        lblPPRW2.BackColor = System.Drawing.SystemColors.Window
        lblPPRW2.Cursor = System.Windows.Forms.Cursors.Default
        lblPPRW2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPPRW2.ForeColor = System.Drawing.SystemColors.WindowText
        lblPPRW2.Location = New System.Drawing.Point(261, 64)
        lblPPRW2.Name = "lblPPRW2"
        lblPPRW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPPRW2.Size = New System.Drawing.Size(175, 13)
        lblPPRW2.TabIndex = 252
        Label99.BackColor = System.Drawing.SystemColors.Control
        Label99.Cursor = System.Windows.Forms.Cursors.Default
        Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Label99.Location = New System.Drawing.Point(233, 64)
        Label99.Name = "Label99"
        Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label99.Size = New System.Drawing.Size(21, 13)
        Label99.TabIndex = 253
        Label99.Text = "RW"
        TabPage5.BackColor = System.Drawing.SystemColors.Control
        TabPage5.Controls.Add(Me.lblPK3DefenseTimePCT2)
        TabPage5.Controls.Add(Me.hscPK3DefenseTimePCT2)
        TabPage5.Controls.Add(Me.lblPK3DefenseOF2)
        TabPage5.Controls.Add(Me.lblPK3DefenseDF2)
        TabPage5.Controls.Add(Me.lblPK3DefensePhy2)
        TabPage5.Controls.Add(Me.hscPK3DefensePhy2)
        TabPage5.Controls.Add(Me.hscPK3DefenseDF2)
        TabPage5.Controls.Add(Me.hscPK3DefenseOF2)
        TabPage5.Controls.Add(Me.lblPK3DefenseTimePCT1)
        TabPage5.Controls.Add(Me.hscPK3DefenseTimePCT1)
        TabPage5.Controls.Add(Me.lblPK3DefenseOF1)
        TabPage5.Controls.Add(Me.lblPK3DefenseDF1)
        TabPage5.Controls.Add(Me.lblPK3DefensePhy1)
        TabPage5.Controls.Add(Me.hscPK3DefensePhy1)
        TabPage5.Controls.Add(Me.hscPK3DefenseDF1)
        TabPage5.Controls.Add(Me.hscPK3DefenseOF1)
        TabPage5.Controls.Add(Me.Label144)
        TabPage5.Controls.Add(Me.lblPK3Defense11)
        TabPage5.Controls.Add(Me.Label146)
        TabPage5.Controls.Add(Me.lblPK3Defense21)
        TabPage5.Controls.Add(Me.Label148)
        TabPage5.Controls.Add(Me.Label149)
        TabPage5.Controls.Add(Me.lblPK3Defense12)
        TabPage5.Controls.Add(Me.Label151)
        TabPage5.Controls.Add(Me.lblPK3Defense22)
        TabPage5.Controls.Add(Me.Label153)
        TabPage5.Controls.Add(Me.Label154)
        TabPage5.Controls.Add(Me.Label155)
        TabPage5.Controls.Add(Me.lblPK3TimePCT2)
        TabPage5.Controls.Add(Me.hscPK3TimePCT2)
        TabPage5.Controls.Add(Me.lblPK3OF2)
        TabPage5.Controls.Add(Me.lblPK3DF2)
        TabPage5.Controls.Add(Me.lblPK3Phy2)
        TabPage5.Controls.Add(Me.hscPK3Phy2)
        TabPage5.Controls.Add(Me.hscPK3DF2)
        TabPage5.Controls.Add(Me.hscPK3OF2)
        TabPage5.Controls.Add(Me.lblPK3TimePCT1)
        TabPage5.Controls.Add(Me.hscPK3TimePCT1)
        TabPage5.Controls.Add(Me.lblPK3OF1)
        TabPage5.Controls.Add(Me.lblPK3DF1)
        TabPage5.Controls.Add(Me.lblPK3Phy1)
        TabPage5.Controls.Add(Me.hscPK3Phy1)
        TabPage5.Controls.Add(Me.hscPK3DF1)
        TabPage5.Controls.Add(Me.hscPK3OF1)
        TabPage5.Controls.Add(Me.Label164)
        TabPage5.Controls.Add(Me.lblPK3F1)
        TabPage5.Controls.Add(Me.Label166)
        TabPage5.Controls.Add(Me.Label169)
        TabPage5.Controls.Add(Me.lblPK3F2)
        TabPage5.Controls.Add(Me.Label171)
        TabPage5.Location = New System.Drawing.Point(4, 22)
        TabPage5.Name = "TabPage5"
        TabPage5.Size = New System.Drawing.Size(449, 293)
        TabPage5.TabIndex = 7
        TabPage5.Text = "PK3"
        lblPK3DefenseTimePCT2.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefenseTimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefenseTimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefenseTimePCT2.Location = New System.Drawing.Point(242, 270)
        lblPK3DefenseTimePCT2.Name = "lblPK3DefenseTimePCT2"
        lblPK3DefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefenseTimePCT2.Size = New System.Drawing.Size(68, 17)
        lblPK3DefenseTimePCT2.TabIndex = 462
        lblPK3DefenseTimePCT2.Text = "Time % : "
        hscPK3DefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefenseTimePCT2.LargeChange = 1
        hscPK3DefenseTimePCT2.Location = New System.Drawing.Point(318, 270)
        hscPK3DefenseTimePCT2.Maximum = 99
        hscPK3DefenseTimePCT2.Name = "hscPK3DefenseTimePCT2"
        hscPK3DefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefenseTimePCT2.Size = New System.Drawing.Size(112, 13)
        hscPK3DefenseTimePCT2.TabIndex = 463
        hscPK3DefenseTimePCT2.TabStop = True
        lblPK3DefenseOF2.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefenseOF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefenseOF2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefenseOF2.Location = New System.Drawing.Point(375, 231)
        lblPK3DefenseOF2.Name = "lblPK3DefenseOF2"
        lblPK3DefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefenseOF2.Size = New System.Drawing.Size(50, 17)
        lblPK3DefenseOF2.TabIndex = 456
        lblPK3DefenseOF2.Text = "OF : 2"
        lblPK3DefenseDF2.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefenseDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefenseDF2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefenseDF2.Location = New System.Drawing.Point(305, 231)
        lblPK3DefenseDF2.Name = "lblPK3DefenseDF2"
        lblPK3DefenseDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefenseDF2.Size = New System.Drawing.Size(50, 17)
        lblPK3DefenseDF2.TabIndex = 457
        lblPK3DefenseDF2.Text = "DF : 2"
        lblPK3DefensePhy2.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefensePhy2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefensePhy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefensePhy2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefensePhy2.Location = New System.Drawing.Point(240, 231)
        lblPK3DefensePhy2.Name = "lblPK3DefensePhy2"
        lblPK3DefensePhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefensePhy2.Size = New System.Drawing.Size(50, 17)
        lblPK3DefensePhy2.TabIndex = 458
        lblPK3DefensePhy2.Text = "Phy : 1"
        hscPK3DefensePhy2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefensePhy2.LargeChange = 1
        hscPK3DefensePhy2.Location = New System.Drawing.Point(243, 248)
        hscPK3DefensePhy2.Maximum = 5
        hscPK3DefensePhy2.Name = "hscPK3DefensePhy2"
        hscPK3DefensePhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefensePhy2.Size = New System.Drawing.Size(50, 13)
        hscPK3DefensePhy2.TabIndex = 459
        hscPK3DefensePhy2.TabStop = True
        hscPK3DefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefenseDF2.LargeChange = 1
        hscPK3DefenseDF2.Location = New System.Drawing.Point(308, 248)
        hscPK3DefenseDF2.Maximum = 5
        hscPK3DefenseDF2.Name = "hscPK3DefenseDF2"
        hscPK3DefenseDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefenseDF2.Size = New System.Drawing.Size(50, 13)
        hscPK3DefenseDF2.TabIndex = 460
        hscPK3DefenseDF2.TabStop = True
        hscPK3DefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefenseOF2.LargeChange = 1
        hscPK3DefenseOF2.Location = New System.Drawing.Point(378, 248)
        hscPK3DefenseOF2.Maximum = 5
        hscPK3DefenseOF2.Name = "hscPK3DefenseOF2"
        hscPK3DefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefenseOF2.Size = New System.Drawing.Size(50, 13)
        hscPK3DefenseOF2.TabIndex = 461
        hscPK3DefenseOF2.TabStop = True
        lblPK3DefenseTimePCT1.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefenseTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefenseTimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefenseTimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefenseTimePCT1.Location = New System.Drawing.Point(17, 270)
        lblPK3DefenseTimePCT1.Name = "lblPK3DefenseTimePCT1"
        lblPK3DefenseTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefenseTimePCT1.Size = New System.Drawing.Size(68, 17)
        lblPK3DefenseTimePCT1.TabIndex = 454
        lblPK3DefenseTimePCT1.Text = "Time % : "
        hscPK3DefenseTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefenseTimePCT1.LargeChange = 1
        hscPK3DefenseTimePCT1.Location = New System.Drawing.Point(93, 270)
        hscPK3DefenseTimePCT1.Maximum = 99
        hscPK3DefenseTimePCT1.Name = "hscPK3DefenseTimePCT1"
        hscPK3DefenseTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefenseTimePCT1.Size = New System.Drawing.Size(112, 13)
        hscPK3DefenseTimePCT1.TabIndex = 455
        hscPK3DefenseTimePCT1.TabStop = True
        lblPK3DefenseOF1.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefenseOF1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefenseOF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefenseOF1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefenseOF1.Location = New System.Drawing.Point(150, 231)
        lblPK3DefenseOF1.Name = "lblPK3DefenseOF1"
        lblPK3DefenseOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefenseOF1.Size = New System.Drawing.Size(50, 17)
        lblPK3DefenseOF1.TabIndex = 448
        lblPK3DefenseOF1.Text = "OF : 2"
        lblPK3DefenseDF1.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefenseDF1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefenseDF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefenseDF1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefenseDF1.Location = New System.Drawing.Point(80, 231)
        lblPK3DefenseDF1.Name = "lblPK3DefenseDF1"
        lblPK3DefenseDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefenseDF1.Size = New System.Drawing.Size(50, 17)
        lblPK3DefenseDF1.TabIndex = 449
        lblPK3DefenseDF1.Text = "DF : 2"
        lblPK3DefensePhy1.BackColor = System.Drawing.SystemColors.Control
        lblPK3DefensePhy1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DefensePhy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DefensePhy1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DefensePhy1.Location = New System.Drawing.Point(15, 231)
        lblPK3DefensePhy1.Name = "lblPK3DefensePhy1"
        lblPK3DefensePhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DefensePhy1.Size = New System.Drawing.Size(50, 17)
        lblPK3DefensePhy1.TabIndex = 450
        lblPK3DefensePhy1.Text = "Phy : 1"
        hscPK3DefensePhy1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefensePhy1.LargeChange = 1
        hscPK3DefensePhy1.Location = New System.Drawing.Point(18, 248)
        hscPK3DefensePhy1.Maximum = 5
        hscPK3DefensePhy1.Name = "hscPK3DefensePhy1"
        hscPK3DefensePhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefensePhy1.Size = New System.Drawing.Size(50, 13)
        hscPK3DefensePhy1.TabIndex = 451
        hscPK3DefensePhy1.TabStop = True
        hscPK3DefenseDF1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefenseDF1.LargeChange = 1
        hscPK3DefenseDF1.Location = New System.Drawing.Point(83, 248)
        hscPK3DefenseDF1.Maximum = 5
        hscPK3DefenseDF1.Name = "hscPK3DefenseDF1"
        hscPK3DefenseDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefenseDF1.Size = New System.Drawing.Size(50, 13)
        hscPK3DefenseDF1.TabIndex = 452
        hscPK3DefenseDF1.TabStop = True
        hscPK3DefenseOF1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DefenseOF1.LargeChange = 1
        hscPK3DefenseOF1.Location = New System.Drawing.Point(153, 248)
        hscPK3DefenseOF1.Maximum = 5
        hscPK3DefenseOF1.Name = "hscPK3DefenseOF1"
        hscPK3DefenseOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DefenseOF1.Size = New System.Drawing.Size(50, 13)
        hscPK3DefenseOF1.TabIndex = 453
        hscPK3DefenseOF1.TabStop = True
        Label144.BackColor = System.Drawing.SystemColors.Control
        Label144.Cursor = System.Windows.Forms.Cursors.Default
        Label144.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Label144.Location = New System.Drawing.Point(8, 156)
        Label144.Name = "Label144"
        Label144.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label144.Size = New System.Drawing.Size(183, 13)
        Label144.TabIndex = 438
        Label144.Text = "PK3 Pair #1"
        Label144.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblPK3Defense11.BackColor = System.Drawing.SystemColors.Window
        lblPK3Defense11.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3Defense11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3Defense11.ForeColor = System.Drawing.SystemColors.WindowText
        lblPK3Defense11.Location = New System.Drawing.Point(36, 180)
        lblPK3Defense11.Name = "lblPK3Defense11"
        lblPK3Defense11.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3Defense11.Size = New System.Drawing.Size(175, 13)
        lblPK3Defense11.TabIndex = 439
        Label146.BackColor = System.Drawing.SystemColors.Control
        Label146.Cursor = System.Windows.Forms.Cursors.Default
        Label146.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label146.ForeColor = System.Drawing.SystemColors.ControlText
        Label146.Location = New System.Drawing.Point(8, 180)
        Label146.Name = "Label146"
        Label146.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label146.Size = New System.Drawing.Size(21, 13)
        Label146.TabIndex = 440
        Label146.Text = "D"
        lblPK3Defense21.BackColor = System.Drawing.SystemColors.Window
        lblPK3Defense21.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3Defense21.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3Defense21.ForeColor = System.Drawing.SystemColors.WindowText
        lblPK3Defense21.Location = New System.Drawing.Point(36, 198)
        lblPK3Defense21.Name = "lblPK3Defense21"
        lblPK3Defense21.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3Defense21.Size = New System.Drawing.Size(175, 13)
        lblPK3Defense21.TabIndex = 441
        Label148.BackColor = System.Drawing.SystemColors.Control
        Label148.Cursor = System.Windows.Forms.Cursors.Default
        Label148.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label148.ForeColor = System.Drawing.SystemColors.ControlText
        Label148.Location = New System.Drawing.Point(8, 198)
        Label148.Name = "Label148"
        Label148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label148.Size = New System.Drawing.Size(21, 13)
        Label148.TabIndex = 442
        Label148.Text = "D"
        Label149.BackColor = System.Drawing.SystemColors.Control
        Label149.Cursor = System.Windows.Forms.Cursors.Default
        Label149.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label149.ForeColor = System.Drawing.SystemColors.ControlText
        Label149.Location = New System.Drawing.Point(238, 156)
        Label149.Name = "Label149"
        Label149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label149.Size = New System.Drawing.Size(183, 13)
        Label149.TabIndex = 443
        Label149.Text = "PK3 Pair #2"
        Label149.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblPK3Defense12.BackColor = System.Drawing.SystemColors.Window
        lblPK3Defense12.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3Defense12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3Defense12.ForeColor = System.Drawing.SystemColors.WindowText
        lblPK3Defense12.Location = New System.Drawing.Point(258, 180)
        lblPK3Defense12.Name = "lblPK3Defense12"
        lblPK3Defense12.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3Defense12.Size = New System.Drawing.Size(175, 13)
        lblPK3Defense12.TabIndex = 444
        Label151.BackColor = System.Drawing.SystemColors.Control
        Label151.Cursor = System.Windows.Forms.Cursors.Default
        Label151.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label151.ForeColor = System.Drawing.SystemColors.ControlText
        Label151.Location = New System.Drawing.Point(230, 180)
        Label151.Name = "Label151"
        Label151.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label151.Size = New System.Drawing.Size(21, 13)
        Label151.TabIndex = 445
        Label151.Text = "D"
        lblPK3Defense22.BackColor = System.Drawing.SystemColors.Window
        lblPK3Defense22.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3Defense22.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3Defense22.ForeColor = System.Drawing.SystemColors.WindowText
        lblPK3Defense22.Location = New System.Drawing.Point(258, 198)
        lblPK3Defense22.Name = "lblPK3Defense22"
        lblPK3Defense22.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3Defense22.Size = New System.Drawing.Size(175, 13)
        lblPK3Defense22.TabIndex = 446
        Label153.BackColor = System.Drawing.SystemColors.Control
        Label153.Cursor = System.Windows.Forms.Cursors.Default
        Label153.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label153.ForeColor = System.Drawing.SystemColors.ControlText
        Label153.Location = New System.Drawing.Point(230, 198)
        Label153.Name = "Label153"
        Label153.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label153.Size = New System.Drawing.Size(21, 13)
        Label153.TabIndex = 447
        Label153.Text = "D"
        Label154.BackColor = System.Drawing.SystemColors.WindowText
        Label154.Location = New System.Drawing.Point(226, 1)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(1, 290)
        Label154.TabIndex = 437
        Label155.BackColor = System.Drawing.SystemColors.WindowText
        Label155.Location = New System.Drawing.Point(1, 146)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(440, 1)
        Label155.TabIndex = 436
        lblPK3TimePCT2.BackColor = System.Drawing.SystemColors.Control
        lblPK3TimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3TimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3TimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3TimePCT2.Location = New System.Drawing.Point(242, 124)
        lblPK3TimePCT2.Name = "lblPK3TimePCT2"
        lblPK3TimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3TimePCT2.Size = New System.Drawing.Size(68, 17)
        lblPK3TimePCT2.TabIndex = 434
        lblPK3TimePCT2.Text = "Time % : "
        hscPK3TimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3TimePCT2.LargeChange = 1
        hscPK3TimePCT2.Location = New System.Drawing.Point(318, 124)
        hscPK3TimePCT2.Maximum = 99
        hscPK3TimePCT2.Name = "hscPK3TimePCT2"
        hscPK3TimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3TimePCT2.Size = New System.Drawing.Size(112, 13)
        hscPK3TimePCT2.TabIndex = 435
        hscPK3TimePCT2.TabStop = True
        lblPK3OF2.BackColor = System.Drawing.SystemColors.Control
        lblPK3OF2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3OF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3OF2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3OF2.Location = New System.Drawing.Point(375, 85)
        lblPK3OF2.Name = "lblPK3OF2"
        lblPK3OF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3OF2.Size = New System.Drawing.Size(50, 17)
        lblPK3OF2.TabIndex = 428
        lblPK3OF2.Text = "OF : 2"
        lblPK3DF2.BackColor = System.Drawing.SystemColors.Control
        lblPK3DF2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DF2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DF2.Location = New System.Drawing.Point(305, 85)
        lblPK3DF2.Name = "lblPK3DF2"
        lblPK3DF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DF2.Size = New System.Drawing.Size(50, 17)
        lblPK3DF2.TabIndex = 429
        lblPK3DF2.Text = "DF : 2"
        lblPK3Phy2.BackColor = System.Drawing.SystemColors.Control
        lblPK3Phy2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3Phy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3Phy2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3Phy2.Location = New System.Drawing.Point(240, 85)
        lblPK3Phy2.Name = "lblPK3Phy2"
        lblPK3Phy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3Phy2.Size = New System.Drawing.Size(50, 17)
        lblPK3Phy2.TabIndex = 430
        lblPK3Phy2.Text = "Phy : 1"
        hscPK3Phy2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3Phy2.LargeChange = 1
        hscPK3Phy2.Location = New System.Drawing.Point(243, 102)
        hscPK3Phy2.Maximum = 5
        hscPK3Phy2.Name = "hscPK3Phy2"
        hscPK3Phy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3Phy2.Size = New System.Drawing.Size(50, 13)
        hscPK3Phy2.TabIndex = 431
        hscPK3Phy2.TabStop = True
        hscPK3DF2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DF2.LargeChange = 1
        hscPK3DF2.Location = New System.Drawing.Point(308, 102)
        hscPK3DF2.Maximum = 5
        hscPK3DF2.Name = "hscPK3DF2"
        hscPK3DF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DF2.Size = New System.Drawing.Size(50, 13)
        hscPK3DF2.TabIndex = 432
        hscPK3DF2.TabStop = True
        hscPK3OF2.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3OF2.LargeChange = 1
        hscPK3OF2.Location = New System.Drawing.Point(378, 102)
        hscPK3OF2.Maximum = 5
        hscPK3OF2.Name = "hscPK3OF2"
        hscPK3OF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3OF2.Size = New System.Drawing.Size(50, 13)
        hscPK3OF2.TabIndex = 433
        hscPK3OF2.TabStop = True
        lblPK3TimePCT1.BackColor = System.Drawing.SystemColors.Control
        lblPK3TimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3TimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3TimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3TimePCT1.Location = New System.Drawing.Point(17, 124)
        lblPK3TimePCT1.Name = "lblPK3TimePCT1"
        lblPK3TimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3TimePCT1.Size = New System.Drawing.Size(68, 17)
        lblPK3TimePCT1.TabIndex = 426
        lblPK3TimePCT1.Text = "Time % : "
        hscPK3TimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3TimePCT1.LargeChange = 1
        hscPK3TimePCT1.Location = New System.Drawing.Point(93, 124)
        hscPK3TimePCT1.Maximum = 99
        hscPK3TimePCT1.Name = "hscPK3TimePCT1"
        hscPK3TimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3TimePCT1.Size = New System.Drawing.Size(112, 13)
        hscPK3TimePCT1.TabIndex = 427
        hscPK3TimePCT1.TabStop = True
        lblPK3OF1.BackColor = System.Drawing.SystemColors.Control
        lblPK3OF1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3OF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3OF1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3OF1.Location = New System.Drawing.Point(150, 85)
        lblPK3OF1.Name = "lblPK3OF1"
        lblPK3OF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3OF1.Size = New System.Drawing.Size(50, 17)
        lblPK3OF1.TabIndex = 420
        lblPK3OF1.Text = "OF : 2"
        lblPK3DF1.BackColor = System.Drawing.SystemColors.Control
        lblPK3DF1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3DF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3DF1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3DF1.Location = New System.Drawing.Point(80, 85)
        lblPK3DF1.Name = "lblPK3DF1"
        lblPK3DF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3DF1.Size = New System.Drawing.Size(50, 17)
        lblPK3DF1.TabIndex = 421
        lblPK3DF1.Text = "DF : 2"
        lblPK3Phy1.BackColor = System.Drawing.SystemColors.Control
        lblPK3Phy1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3Phy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3Phy1.ForeColor = System.Drawing.SystemColors.ControlText
        lblPK3Phy1.Location = New System.Drawing.Point(15, 85)
        lblPK3Phy1.Name = "lblPK3Phy1"
        lblPK3Phy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3Phy1.Size = New System.Drawing.Size(50, 17)
        lblPK3Phy1.TabIndex = 422
        lblPK3Phy1.Text = "Phy : 1"
        hscPK3Phy1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3Phy1.LargeChange = 1
        hscPK3Phy1.Location = New System.Drawing.Point(18, 102)
        hscPK3Phy1.Maximum = 5
        hscPK3Phy1.Name = "hscPK3Phy1"
        hscPK3Phy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3Phy1.Size = New System.Drawing.Size(50, 13)
        hscPK3Phy1.TabIndex = 423
        hscPK3Phy1.TabStop = True
        hscPK3DF1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3DF1.LargeChange = 1
        hscPK3DF1.Location = New System.Drawing.Point(83, 102)
        hscPK3DF1.Maximum = 5
        hscPK3DF1.Name = "hscPK3DF1"
        hscPK3DF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3DF1.Size = New System.Drawing.Size(50, 13)
        hscPK3DF1.TabIndex = 424
        hscPK3DF1.TabStop = True
        hscPK3OF1.Cursor = System.Windows.Forms.Cursors.Default
        hscPK3OF1.LargeChange = 1
        hscPK3OF1.Location = New System.Drawing.Point(153, 102)
        hscPK3OF1.Maximum = 5
        hscPK3OF1.Name = "hscPK3OF1"
        hscPK3OF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        hscPK3OF1.Size = New System.Drawing.Size(50, 13)
        hscPK3OF1.TabIndex = 425
        hscPK3OF1.TabStop = True
        Label164.BackColor = System.Drawing.SystemColors.Control
        Label164.Cursor = System.Windows.Forms.Cursors.Default
        Label164.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label164.ForeColor = System.Drawing.SystemColors.ControlText
        Label164.Location = New System.Drawing.Point(8, 10)
        Label164.Name = "Label164"
        Label164.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label164.Size = New System.Drawing.Size(183, 13)
        Label164.TabIndex = 410
        Label164.Text = "PK3 Lines #1"
        Label164.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblPK3F1.BackColor = System.Drawing.SystemColors.Window
        lblPK3F1.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3F1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3F1.ForeColor = System.Drawing.SystemColors.WindowText
        lblPK3F1.Location = New System.Drawing.Point(34, 28)
        lblPK3F1.Name = "lblPK3F1"
        lblPK3F1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3F1.Size = New System.Drawing.Size(175, 13)
        lblPK3F1.TabIndex = 411
        Label166.BackColor = System.Drawing.SystemColors.Control
        Label166.Cursor = System.Windows.Forms.Cursors.Default
        Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Label166.Location = New System.Drawing.Point(6, 28)
        Label166.Name = "Label166"
        Label166.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label166.Size = New System.Drawing.Size(21, 13)
        Label166.TabIndex = 412
        Label166.Text = "F"
        Label169.BackColor = System.Drawing.SystemColors.Control
        Label169.Cursor = System.Windows.Forms.Cursors.Default
        Label169.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Label169.Location = New System.Drawing.Point(235, 10)
        Label169.Name = "Label169"
        Label169.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label169.Size = New System.Drawing.Size(183, 13)
        Label169.TabIndex = 415
        Label169.Text = "PK3 Lines #2"
        Label169.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblPK3F2.BackColor = System.Drawing.SystemColors.Window
        lblPK3F2.Cursor = System.Windows.Forms.Cursors.Default
        lblPK3F2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPK3F2.ForeColor = System.Drawing.SystemColors.WindowText
        lblPK3F2.Location = New System.Drawing.Point(261, 28)
        lblPK3F2.Name = "lblPK3F2"
        lblPK3F2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPK3F2.Size = New System.Drawing.Size(175, 13)
        lblPK3F2.TabIndex = 416
        Label171.BackColor = System.Drawing.SystemColors.Control
        Label171.Cursor = System.Windows.Forms.Cursors.Default
        Label171.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Label171.Location = New System.Drawing.Point(233, 28)
        Label171.Name = "Label171"
        Label171.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label171.Size = New System.Drawing.Size(21, 13)
        Label171.TabIndex = 417
        Label171.Text = "F"
        TabPage8.BackColor = System.Drawing.SystemColors.Control
        TabPage8.Controls.Add(Me.lblLastMinDef4)
        TabPage8.Controls.Add(Me.Label46)
        TabPage8.Controls.Add(Me.lblLastMinDef5)
        TabPage8.Controls.Add(Me.Label48)
        TabPage8.Controls.Add(Me.Label49)
        TabPage8.Controls.Add(Me.lblLastMinDef1)
        TabPage8.Controls.Add(Me.Label51)
        TabPage8.Controls.Add(Me.lblLastMinDef2)
        TabPage8.Controls.Add(Me.Label54)
        TabPage8.Controls.Add(Me.lblLastMinDef3)
        TabPage8.Controls.Add(Me.Label58)
        TabPage8.Controls.Add(Me.Label41)
        TabPage8.Controls.Add(Me.lblLastMinOff4)
        TabPage8.Controls.Add(Me.Label33)
        TabPage8.Controls.Add(Me.lblLastMinOff5)
        TabPage8.Controls.Add(Me.Label39)
        TabPage8.Controls.Add(Me.Label11)
        TabPage8.Controls.Add(Me.lblLastMinOff1)
        TabPage8.Controls.Add(Me.Label25)
        TabPage8.Controls.Add(Me.lblLastMinOff2)
        TabPage8.Controls.Add(Me.Label27)
        TabPage8.Controls.Add(Me.lblLastMinOff3)
        TabPage8.Controls.Add(Me.Label29)
        TabPage8.Location = New System.Drawing.Point(4, 22)
        TabPage8.Name = "TabPage8"
        TabPage8.Size = New System.Drawing.Size(449, 293)
        TabPage8.TabIndex = 8
        TabPage8.Text = "Last Min"
        lblLastMinDef4.BackColor = System.Drawing.SystemColors.Window
        lblLastMinDef4.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinDef4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinDef4.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinDef4.Location = New System.Drawing.Point(259, 90)
        lblLastMinDef4.Name = "lblLastMinDef4"
        lblLastMinDef4.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinDef4.Size = New System.Drawing.Size(175, 13)
        lblLastMinDef4.TabIndex = 289
        Label46.BackColor = System.Drawing.SystemColors.Control
        Label46.Cursor = System.Windows.Forms.Cursors.Default
        Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Label46.Location = New System.Drawing.Point(231, 90)
        Label46.Name = "Label46"
        Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label46.Size = New System.Drawing.Size(21, 13)
        Label46.TabIndex = 290
        Label46.Text = "D"
        lblLastMinDef5.BackColor = System.Drawing.SystemColors.Window
        lblLastMinDef5.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinDef5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinDef5.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinDef5.Location = New System.Drawing.Point(259, 110)
        lblLastMinDef5.Name = "lblLastMinDef5"
        lblLastMinDef5.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinDef5.Size = New System.Drawing.Size(175, 13)
        lblLastMinDef5.TabIndex = 291
        Label48.BackColor = System.Drawing.SystemColors.Control
        Label48.Cursor = System.Windows.Forms.Cursors.Default
        Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Label48.Location = New System.Drawing.Point(231, 110)
        Label48.Name = "Label48"
        Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label48.Size = New System.Drawing.Size(21, 13)
        Label48.TabIndex = 292
        Label48.Text = "D"
        Label49.BackColor = System.Drawing.SystemColors.Control
        Label49.Cursor = System.Windows.Forms.Cursors.Default
        Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Label49.Location = New System.Drawing.Point(233, 10)
        Label49.Name = "Label49"
        Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label49.Size = New System.Drawing.Size(183, 13)
        Label49.TabIndex = 282
        Label49.Text = "Defensive Line"
        Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblLastMinDef1.BackColor = System.Drawing.SystemColors.Window
        lblLastMinDef1.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinDef1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinDef1.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinDef1.Location = New System.Drawing.Point(259, 30)
        lblLastMinDef1.Name = "lblLastMinDef1"
        lblLastMinDef1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinDef1.Size = New System.Drawing.Size(175, 13)
        lblLastMinDef1.TabIndex = 283
        Label51.BackColor = System.Drawing.SystemColors.Control
        Label51.Cursor = System.Windows.Forms.Cursors.Default
        Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Label51.Location = New System.Drawing.Point(231, 30)
        Label51.Name = "Label51"
        Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label51.Size = New System.Drawing.Size(21, 13)
        Label51.TabIndex = 284
        Label51.Text = "C"
        lblLastMinDef2.BackColor = System.Drawing.SystemColors.Window
        lblLastMinDef2.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinDef2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinDef2.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinDef2.Location = New System.Drawing.Point(259, 50)
        lblLastMinDef2.Name = "lblLastMinDef2"
        lblLastMinDef2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinDef2.Size = New System.Drawing.Size(175, 13)
        lblLastMinDef2.TabIndex = 285
        Label54.BackColor = System.Drawing.SystemColors.Control
        Label54.Cursor = System.Windows.Forms.Cursors.Default
        Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Label54.Location = New System.Drawing.Point(231, 50)
        Label54.Name = "Label54"
        Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label54.Size = New System.Drawing.Size(21, 13)
        Label54.TabIndex = 286
        Label54.Text = "LW"
        lblLastMinDef3.BackColor = System.Drawing.SystemColors.Window
        lblLastMinDef3.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinDef3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinDef3.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinDef3.Location = New System.Drawing.Point(259, 70)
        lblLastMinDef3.Name = "lblLastMinDef3"
        lblLastMinDef3.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinDef3.Size = New System.Drawing.Size(175, 13)
        lblLastMinDef3.TabIndex = 287
        Label58.BackColor = System.Drawing.SystemColors.Control
        Label58.Cursor = System.Windows.Forms.Cursors.Default
        Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Label58.Location = New System.Drawing.Point(231, 70)
        Label58.Name = "Label58"
        Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label58.Size = New System.Drawing.Size(21, 13)
        Label58.TabIndex = 288
        Label58.Text = "RW"
        Label41.BackColor = System.Drawing.SystemColors.WindowText
        Label41.Location = New System.Drawing.Point(226, 1)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(1, 290)
        Label41.TabIndex = 281
        lblLastMinOff4.BackColor = System.Drawing.SystemColors.Window
        lblLastMinOff4.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinOff4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinOff4.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinOff4.Location = New System.Drawing.Point(34, 90)
        lblLastMinOff4.Name = "lblLastMinOff4"
        lblLastMinOff4.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinOff4.Size = New System.Drawing.Size(175, 13)
        lblLastMinOff4.TabIndex = 277
        Label33.BackColor = System.Drawing.SystemColors.Control
        Label33.Cursor = System.Windows.Forms.Cursors.Default
        Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Label33.Location = New System.Drawing.Point(6, 90)
        Label33.Name = "Label33"
        Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label33.Size = New System.Drawing.Size(21, 13)
        Label33.TabIndex = 278
        Label33.Text = "D"
        lblLastMinOff5.BackColor = System.Drawing.SystemColors.Window
        lblLastMinOff5.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinOff5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinOff5.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinOff5.Location = New System.Drawing.Point(34, 110)
        lblLastMinOff5.Name = "lblLastMinOff5"
        lblLastMinOff5.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinOff5.Size = New System.Drawing.Size(175, 13)
        lblLastMinOff5.TabIndex = 279
        Label39.BackColor = System.Drawing.SystemColors.Control
        Label39.Cursor = System.Windows.Forms.Cursors.Default
        Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Label39.Location = New System.Drawing.Point(6, 110)
        Label39.Name = "Label39"
        Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label39.Size = New System.Drawing.Size(21, 13)
        Label39.TabIndex = 280
        Label39.Text = "D"
        Label11.BackColor = System.Drawing.SystemColors.Control
        Label11.Cursor = System.Windows.Forms.Cursors.Default
        Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Label11.Location = New System.Drawing.Point(8, 10)
        Label11.Name = "Label11"
        Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label11.Size = New System.Drawing.Size(183, 13)
        Label11.TabIndex = 247
        Label11.Text = "Offensive Line"
        Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblLastMinOff1.BackColor = System.Drawing.SystemColors.Window
        lblLastMinOff1.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinOff1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinOff1.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinOff1.Location = New System.Drawing.Point(34, 30)
        lblLastMinOff1.Name = "lblLastMinOff1"
        lblLastMinOff1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinOff1.Size = New System.Drawing.Size(175, 13)
        lblLastMinOff1.TabIndex = 248
        Label25.BackColor = System.Drawing.SystemColors.Control
        Label25.Cursor = System.Windows.Forms.Cursors.Default
        Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Label25.Location = New System.Drawing.Point(6, 30)
        Label25.Name = "Label25"
        Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label25.Size = New System.Drawing.Size(21, 13)
        Label25.TabIndex = 249
        Label25.Text = "C"
        lblLastMinOff2.BackColor = System.Drawing.SystemColors.Window
        lblLastMinOff2.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinOff2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinOff2.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinOff2.Location = New System.Drawing.Point(34, 50)
        lblLastMinOff2.Name = "lblLastMinOff2"
        lblLastMinOff2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinOff2.Size = New System.Drawing.Size(175, 13)
        lblLastMinOff2.TabIndex = 250
        Label27.BackColor = System.Drawing.SystemColors.Control
        Label27.Cursor = System.Windows.Forms.Cursors.Default
        Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Label27.Location = New System.Drawing.Point(6, 50)
        Label27.Name = "Label27"
        Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label27.Size = New System.Drawing.Size(21, 13)
        Label27.TabIndex = 251
        Label27.Text = "LW"
        lblLastMinOff3.BackColor = System.Drawing.SystemColors.Window
        lblLastMinOff3.Cursor = System.Windows.Forms.Cursors.Default
        lblLastMinOff3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLastMinOff3.ForeColor = System.Drawing.SystemColors.WindowText
        lblLastMinOff3.Location = New System.Drawing.Point(34, 70)
        lblLastMinOff3.Name = "lblLastMinOff3"
        lblLastMinOff3.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLastMinOff3.Size = New System.Drawing.Size(175, 13)
        lblLastMinOff3.TabIndex = 252
        Label29.BackColor = System.Drawing.SystemColors.Control
        Label29.Cursor = System.Windows.Forms.Cursors.Default
        Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Label29.Location = New System.Drawing.Point(6, 70)
        Label29.Name = "Label29"
        Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label29.Size = New System.Drawing.Size(21, 13)
        Label29.TabIndex = 253
        Label29.Text = "RW"
        TabPage9.BackColor = System.Drawing.SystemColors.Control
        TabPage9.Controls.Add(Me.Label93)
        TabPage9.Controls.Add(Me.lblOTMaxLabelForward)
        TabPage9.Controls.Add(Me.lblOTForward9)
        TabPage9.Controls.Add(Me.Label145)
        TabPage9.Controls.Add(Me.lblOTForward10)
        TabPage9.Controls.Add(Me.Label150)
        TabPage9.Controls.Add(Me.lblOTForward6)
        TabPage9.Controls.Add(Me.Label156)
        TabPage9.Controls.Add(Me.lblOTForward7)
        TabPage9.Controls.Add(Me.Label158)
        TabPage9.Controls.Add(Me.lblOTForward8)
        TabPage9.Controls.Add(Me.Label160)
        TabPage9.Controls.Add(Me.Label96)
        TabPage9.Controls.Add(Me.Label106)
        TabPage9.Controls.Add(Me.Label116)
        TabPage9.Controls.Add(Me.Label121)
        TabPage9.Controls.Add(Me.Label124)
        TabPage9.Controls.Add(Me.lblOTDefense4)
        TabPage9.Controls.Add(Me.lblOTDefense5)
        TabPage9.Controls.Add(Me.Label110)
        TabPage9.Controls.Add(Me.lblOTDefense1)
        TabPage9.Controls.Add(Me.lblOTDefense2)
        TabPage9.Controls.Add(Me.lblOTDefense3)
        TabPage9.Controls.Add(Me.Label125)
        TabPage9.Controls.Add(Me.lblOTForward4)
    End Sub
#End Region
End Class
