Partial Class frmLines
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(101, 17)
		Me.Label9.TabIndex = 311
		Me.Label9.Text = "then strategy is :"
		Me.Label35.BackColor = System.Drawing.SystemColors.Control
		Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label35.Location = New System.Drawing.Point(9, 68)
		Me.Label35.Name = "Label35"
		Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label35.Size = New System.Drawing.Size(80, 17)
		Me.Label35.TabIndex = 310
		Me.Label35.Text = "If winning by"
		Me.lblStats12.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats12.Location = New System.Drawing.Point(366, 54)
		Me.lblStats12.Name = "lblStats12"
		Me.lblStats12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats12.Size = New System.Drawing.Size(50, 17)
		Me.lblStats12.TabIndex = 304
		Me.lblStats12.Text = "OF : 2"
		Me.lblStats11.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats11.Location = New System.Drawing.Point(298, 54)
		Me.lblStats11.Name = "lblStats11"
		Me.lblStats11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats11.Size = New System.Drawing.Size(50, 17)
		Me.lblStats11.TabIndex = 305
		Me.lblStats11.Text = "DF : 2"
		Me.lblStats10.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats10.Location = New System.Drawing.Point(230, 54)
		Me.lblStats10.Name = "lblStats10"
		Me.lblStats10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats10.Size = New System.Drawing.Size(50, 17)
		Me.lblStats10.TabIndex = 306
		Me.lblStats10.Text = "Phy : 1"
		Me.hscStats20.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats20.LargeChange = 1
		Me.hscStats20.Location = New System.Drawing.Point(230, 107)
		Me.hscStats20.Maximum = 5
		Me.hscStats20.Name = "hscStats20"
		Me.hscStats20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats20.Size = New System.Drawing.Size(50, 13)
		Me.hscStats20.TabIndex = 307
		Me.hscStats20.TabStop = True
		Me.hscStats21.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats21.LargeChange = 1
		Me.hscStats21.Location = New System.Drawing.Point(298, 107)
		Me.hscStats21.Maximum = 5
		Me.hscStats21.Name = "hscStats21"
		Me.hscStats21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats21.Size = New System.Drawing.Size(50, 13)
		Me.hscStats21.TabIndex = 308
		Me.hscStats21.TabStop = True
		Me.hscStats22.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats22.LargeChange = 1
		Me.hscStats22.Location = New System.Drawing.Point(366, 107)
		Me.hscStats22.Maximum = 5
		Me.hscStats22.Name = "hscStats22"
		Me.hscStats22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats22.Size = New System.Drawing.Size(50, 13)
		Me.hscStats22.TabIndex = 309
		Me.hscStats22.TabStop = True
		Me.txtCoachGoal0.AcceptsReturn = True
		Me.txtCoachGoal0.BackColor = System.Drawing.SystemColors.Window
		Me.txtCoachGoal0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCoachGoal0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCoachGoal0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCoachGoal0.Location = New System.Drawing.Point(91, 30)
		Me.txtCoachGoal0.MaxLength = 2
		Me.txtCoachGoal0.Name = "txtCoachGoal0"
		Me.txtCoachGoal0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCoachGoal0.Size = New System.Drawing.Size(31, 20)
		Me.txtCoachGoal0.TabIndex = 303
		Me.txtCoachGoal0.TabStop = False
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(124, 32)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(101, 17)
		Me.Label24.TabIndex = 302
		Me.Label24.Text = "then strategy is :"
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(9, 32)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(80, 17)
		Me.Label30.TabIndex = 301
		Me.Label30.Text = "If winning by"
		Me.lblStats02.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats02.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats02.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats02.Location = New System.Drawing.Point(366, 18)
		Me.lblStats02.Name = "lblStats02"
		Me.lblStats02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats02.Size = New System.Drawing.Size(50, 17)
		Me.lblStats02.TabIndex = 295
		Me.lblStats02.Text = "OF : 2"
		Me.lblStats01.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats01.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats01.Location = New System.Drawing.Point(298, 18)
		Me.lblStats01.Name = "lblStats01"
		Me.lblStats01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats01.Size = New System.Drawing.Size(50, 17)
		Me.lblStats01.TabIndex = 296
		Me.lblStats01.Text = "DF : 2"
		Me.lblStats00.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats00.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats00.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats00.Location = New System.Drawing.Point(230, 18)
		Me.lblStats00.Name = "lblStats00"
		Me.lblStats00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats00.Size = New System.Drawing.Size(50, 17)
		Me.lblStats00.TabIndex = 297
		Me.lblStats00.Text = "Phy : 1"
		Me.hscStats10.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats10.LargeChange = 1
		Me.hscStats10.Location = New System.Drawing.Point(230, 71)
		Me.hscStats10.Maximum = 5
		Me.hscStats10.Name = "hscStats10"
		Me.hscStats10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats10.Size = New System.Drawing.Size(50, 13)
		Me.hscStats10.TabIndex = 298
		Me.hscStats10.TabStop = True
		Me.hscStats11.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats11.LargeChange = 1
		Me.hscStats11.Location = New System.Drawing.Point(298, 71)
		Me.hscStats11.Maximum = 5
		Me.hscStats11.Name = "hscStats11"
		Me.hscStats11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats11.Size = New System.Drawing.Size(50, 13)
		Me.hscStats11.TabIndex = 299
		Me.hscStats11.TabStop = True
		Me.hscStats12.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats12.LargeChange = 1
		Me.hscStats12.Location = New System.Drawing.Point(366, 71)
		Me.hscStats12.Maximum = 5
		Me.hscStats12.Name = "hscStats12"
		Me.hscStats12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats12.Size = New System.Drawing.Size(50, 13)
		Me.hscStats12.TabIndex = 300
		Me.hscStats12.TabStop = True
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(9, 256)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(293, 32)
		Me.Label26.TabIndex = 294
		Me.Label26.Text = "When to remove the goalies from goal if trailing by 1 in third period (In second)" & " :"
		Me.Label69.BackColor = System.Drawing.SystemColors.Control
		Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label69.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label69.Location = New System.Drawing.Point(4, 4)
		Me.Label69.Name = "Label69"
		Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label69.Size = New System.Drawing.Size(211, 19)
		Me.Label69.TabIndex = 291
		Me.Label69.Text = "Team Wide Strategy"
		Me.Label72.BackColor = System.Drawing.SystemColors.Control
		Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label72.Location = New System.Drawing.Point(9, 233)
		Me.Label72.Name = "Label72"
		Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label72.Size = New System.Drawing.Size(329, 17)
		Me.Label72.TabIndex = 292
		Me.Label72.Text = "GoalieSave PCT Under before Remove from Game :"
		Me.Label73.BackColor = System.Drawing.SystemColors.Control
		Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label73.Location = New System.Drawing.Point(9, 209)
		Me.Label73.Name = "Label73"
		Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label73.Size = New System.Drawing.Size(325, 17)
		Me.Label73.TabIndex = 293
		Me.Label73.Text = "Goalie Minimum # of Goals before Remove from Game :"
		Me.txtRemoveGoaliesSecond.AcceptsReturn = True
		Me.txtRemoveGoaliesSecond.BackColor = System.Drawing.SystemColors.Window
		Me.txtRemoveGoaliesSecond.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRemoveGoaliesSecond.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRemoveGoaliesSecond.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRemoveGoaliesSecond.Location = New System.Drawing.Point(358, 267)
		Me.txtRemoveGoaliesSecond.MaxLength = 3
		Me.txtRemoveGoaliesSecond.Name = "txtRemoveGoaliesSecond"
		Me.txtRemoveGoaliesSecond.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRemoveGoaliesSecond.Size = New System.Drawing.Size(54, 20)
		Me.txtRemoveGoaliesSecond.TabIndex = 211
		Me.txtRemoveGoaliesSecond.TabStop = False
		Me.txtPullGoalerMinPct.AcceptsReturn = True
		Me.txtPullGoalerMinPct.BackColor = System.Drawing.SystemColors.Window
		Me.txtPullGoalerMinPct.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPullGoalerMinPct.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPullGoalerMinPct.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPullGoalerMinPct.Location = New System.Drawing.Point(358, 232)
		Me.txtPullGoalerMinPct.MaxLength = 2
		Me.txtPullGoalerMinPct.Name = "txtPullGoalerMinPct"
		Me.txtPullGoalerMinPct.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPullGoalerMinPct.Size = New System.Drawing.Size(54, 20)
		Me.txtPullGoalerMinPct.TabIndex = 207
		Me.txtPullGoalerMinPct.TabStop = False
		Me.txtPullGoalerMinGoal.AcceptsReturn = True
		Me.txtPullGoalerMinGoal.BackColor = System.Drawing.SystemColors.Window
		Me.txtPullGoalerMinGoal.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPullGoalerMinGoal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPullGoalerMinGoal.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPullGoalerMinGoal.Location = New System.Drawing.Point(358, 206)
		Me.txtPullGoalerMinGoal.MaxLength = 2
		Me.txtPullGoalerMinGoal.Name = "txtPullGoalerMinGoal"
		Me.txtPullGoalerMinGoal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPullGoalerMinGoal.Size = New System.Drawing.Size(54, 20)
		Me.txtPullGoalerMinGoal.TabIndex = 208
		Me.txtPullGoalerMinGoal.TabStop = False
		Me.lblExtraForward1.BackColor = System.Drawing.SystemColors.Window
		Me.lblExtraForward1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtraForward1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExtraForward1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblExtraForward1.Location = New System.Drawing.Point(245, 30)
		Me.lblExtraForward1.Name = "lblExtraForward1"
		Me.lblExtraForward1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtraForward1.Size = New System.Drawing.Size(175, 13)
		Me.lblExtraForward1.TabIndex = 187
		Me.lblExtraForward2.BackColor = System.Drawing.SystemColors.Window
		Me.lblExtraForward2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtraForward2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExtraForward2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblExtraForward2.Location = New System.Drawing.Point(245, 50)
		Me.lblExtraForward2.Name = "lblExtraForward2"
		Me.lblExtraForward2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtraForward2.Size = New System.Drawing.Size(175, 13)
		Me.lblExtraForward2.TabIndex = 186
		Me.lblExtraForward3.BackColor = System.Drawing.SystemColors.Window
		Me.lblExtraForward3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtraForward3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExtraForward3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblExtraForward3.Location = New System.Drawing.Point(245, 70)
		Me.lblExtraForward3.Name = "lblExtraForward3"
		Me.lblExtraForward3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtraForward3.Size = New System.Drawing.Size(175, 13)
		Me.lblExtraForward3.TabIndex = 185
		Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage4.Controls.Add(Me.lblPKDefenseTimePCT2)
		Me.TabPage4.Controls.Add(Me.hscPKDefenseTimePCT2)
		Me.TabPage4.Controls.Add(Me.lblPKDefenseOF2)
		Me.TabPage4.Controls.Add(Me.lblPKDefenseDF2)
		Me.TabPage4.Controls.Add(Me.lblPKDefensePhy2)
		Me.TabPage4.Controls.Add(Me.hscPKDefensePhy2)
		Me.TabPage4.Controls.Add(Me.hscPKDefenseDF2)
		Me.TabPage4.Controls.Add(Me.hscPKDefenseOF2)
		Me.TabPage4.Controls.Add(Me.lblPKDefenseTimePCT1)
		Me.TabPage4.Controls.Add(Me.hscPKDefenseTimePCT1)
		Me.TabPage4.Controls.Add(Me.lblPKDefenseOF1)
		Me.TabPage4.Controls.Add(Me.lblPKDefenseDF1)
		Me.TabPage4.Controls.Add(Me.lblPKDefensePhy1)
		Me.TabPage4.Controls.Add(Me.hscPKDefensePhy1)
		Me.TabPage4.Controls.Add(Me.hscPKDefenseDF1)
		Me.TabPage4.Controls.Add(Me.hscPKDefenseOF1)
		Me.TabPage4.Controls.Add(Me.Label84)
		Me.TabPage4.Controls.Add(Me.lblPKDefense11)
		Me.TabPage4.Controls.Add(Me.Label94)
		Me.TabPage4.Controls.Add(Me.lblPKDefense21)
		Me.TabPage4.Controls.Add(Me.Label98)
		Me.TabPage4.Controls.Add(Me.Label100)
		Me.TabPage4.Controls.Add(Me.lblPKDefense12)
		Me.TabPage4.Controls.Add(Me.Label105)
		Me.TabPage4.Controls.Add(Me.lblPKDefense22)
		Me.TabPage4.Controls.Add(Me.Label107)
		Me.TabPage4.Controls.Add(Me.Label108)
		Me.TabPage4.Controls.Add(Me.Label109)
		Me.TabPage4.Controls.Add(Me.lblPKTimePCT2)
		Me.TabPage4.Controls.Add(Me.hscPKTimePCT2)
		Me.TabPage4.Controls.Add(Me.lblPKOF2)
		Me.TabPage4.Controls.Add(Me.lblPKDF2)
		Me.TabPage4.Controls.Add(Me.lblPKPhy2)
		Me.TabPage4.Controls.Add(Me.hscPKPhy2)
		Me.TabPage4.Controls.Add(Me.hscPKDF2)
		Me.TabPage4.Controls.Add(Me.hscPKOF2)
		Me.TabPage4.Controls.Add(Me.lblPKTimePCT1)
		Me.TabPage4.Controls.Add(Me.hscPKTimePCT1)
		Me.TabPage4.Controls.Add(Me.lblPKOF1)
		Me.TabPage4.Controls.Add(Me.lblPKDF1)
		Me.TabPage4.Controls.Add(Me.lblPKPhy1)
		Me.TabPage4.Controls.Add(Me.hscPKPhy1)
		Me.TabPage4.Controls.Add(Me.hscPKDF1)
		Me.TabPage4.Controls.Add(Me.hscPKOF1)
		Me.TabPage4.Controls.Add(Me.Label126)
		Me.TabPage4.Controls.Add(Me.lblPKF11)
		Me.TabPage4.Controls.Add(Me.Label128)
		Me.TabPage4.Controls.Add(Me.lblPKF21)
		Me.TabPage4.Controls.Add(Me.Label130)
		Me.TabPage4.Controls.Add(Me.Label131)
		Me.TabPage4.Controls.Add(Me.lblPKF12)
		Me.TabPage4.Controls.Add(Me.Label133)
		Me.TabPage4.Controls.Add(Me.lblPKF22)
		Me.TabPage4.Controls.Add(Me.Label135)
		Me.TabPage4.Location = New System.Drawing.Point(4, 22)
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.Size = New System.Drawing.Size(449, 293)
		Me.TabPage4.TabIndex = 2
		Me.TabPage4.Text = "PK4"
		Me.lblPKDefenseTimePCT2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefenseTimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefenseTimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefenseTimePCT2.Location = New System.Drawing.Point(242, 270)
		Me.lblPKDefenseTimePCT2.Name = "lblPKDefenseTimePCT2"
		Me.lblPKDefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefenseTimePCT2.Size = New System.Drawing.Size(68, 17)
		Me.lblPKDefenseTimePCT2.TabIndex = 408
		Me.lblPKDefenseTimePCT2.Text = "Time % : "
		Me.hscPKDefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefenseTimePCT2.LargeChange = 1
		Me.hscPKDefenseTimePCT2.Location = New System.Drawing.Point(318, 270)
		Me.hscPKDefenseTimePCT2.Maximum = 99
		Me.hscPKDefenseTimePCT2.Name = "hscPKDefenseTimePCT2"
		Me.hscPKDefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefenseTimePCT2.Size = New System.Drawing.Size(112, 13)
		Me.hscPKDefenseTimePCT2.TabIndex = 409
		Me.hscPKDefenseTimePCT2.TabStop = True
		Me.lblPKDefenseOF2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefenseOF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefenseOF2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefenseOF2.Location = New System.Drawing.Point(375, 231)
		Me.lblPKDefenseOF2.Name = "lblPKDefenseOF2"
		Me.lblPKDefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefenseOF2.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDefenseOF2.TabIndex = 402
		Me.lblPKDefenseOF2.Text = "OF : 2"
		Me.lblPKDefenseDF2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefenseDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefenseDF2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefenseDF2.Location = New System.Drawing.Point(305, 231)
		Me.lblPKDefenseDF2.Name = "lblPKDefenseDF2"
		Me.lblPKDefenseDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefenseDF2.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDefenseDF2.TabIndex = 403
		Me.lblPKDefenseDF2.Text = "DF : 2"
		Me.lblPKDefensePhy2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefensePhy2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefensePhy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefensePhy2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefensePhy2.Location = New System.Drawing.Point(240, 231)
		Me.lblPKDefensePhy2.Name = "lblPKDefensePhy2"
		Me.lblPKDefensePhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefensePhy2.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDefensePhy2.TabIndex = 404
		Me.lblPKDefensePhy2.Text = "Phy : 1"
		Me.hscPKDefensePhy2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefensePhy2.LargeChange = 1
		Me.hscPKDefensePhy2.Location = New System.Drawing.Point(243, 248)
		Me.hscPKDefensePhy2.Maximum = 5
		Me.hscPKDefensePhy2.Name = "hscPKDefensePhy2"
		Me.hscPKDefensePhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefensePhy2.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDefensePhy2.TabIndex = 405
		Me.hscPKDefensePhy2.TabStop = True
		Me.hscPKDefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefenseDF2.LargeChange = 1
		Me.hscPKDefenseDF2.Location = New System.Drawing.Point(308, 248)
		Me.hscPKDefenseDF2.Maximum = 5
		Me.hscPKDefenseDF2.Name = "hscPKDefenseDF2"
		Me.hscPKDefenseDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefenseDF2.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDefenseDF2.TabIndex = 406
		Me.hscPKDefenseDF2.TabStop = True
		Me.hscPKDefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefenseOF2.LargeChange = 1
		Me.hscPKDefenseOF2.Location = New System.Drawing.Point(378, 248)
		Me.hscPKDefenseOF2.Maximum = 5
		Me.hscPKDefenseOF2.Name = "hscPKDefenseOF2"
		Me.hscPKDefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefenseOF2.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDefenseOF2.TabIndex = 407
		Me.hscPKDefenseOF2.TabStop = True
		Me.lblPKDefenseTimePCT1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefenseTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefenseTimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefenseTimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefenseTimePCT1.Location = New System.Drawing.Point(17, 270)
		Me.lblPKDefenseTimePCT1.Name = "lblPKDefenseTimePCT1"
		Me.lblPKDefenseTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefenseTimePCT1.Size = New System.Drawing.Size(68, 17)
		Me.lblPKDefenseTimePCT1.TabIndex = 400
		Me.lblPKDefenseTimePCT1.Text = "Time % : "
		Me.hscPKDefenseTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefenseTimePCT1.LargeChange = 1
		Me.hscPKDefenseTimePCT1.Location = New System.Drawing.Point(93, 270)
		Me.hscPKDefenseTimePCT1.Maximum = 99
		Me.hscPKDefenseTimePCT1.Name = "hscPKDefenseTimePCT1"
		Me.hscPKDefenseTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefenseTimePCT1.Size = New System.Drawing.Size(112, 13)
		Me.hscPKDefenseTimePCT1.TabIndex = 401
		Me.hscPKDefenseTimePCT1.TabStop = True
		Me.lblPKDefenseOF1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefenseOF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefenseOF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefenseOF1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefenseOF1.Location = New System.Drawing.Point(150, 231)
		Me.lblPKDefenseOF1.Name = "lblPKDefenseOF1"
		Me.lblPKDefenseOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefenseOF1.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDefenseOF1.TabIndex = 394
		Me.lblPKDefenseOF1.Text = "OF : 2"
		Me.lblPKDefenseDF1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefenseDF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefenseDF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefenseDF1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefenseDF1.Location = New System.Drawing.Point(80, 231)
		Me.lblPKDefenseDF1.Name = "lblPKDefenseDF1"
		Me.lblPKDefenseDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefenseDF1.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDefenseDF1.TabIndex = 395
		Me.lblPKDefenseDF1.Text = "DF : 2"
		Me.lblPKDefensePhy1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDefensePhy1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefensePhy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefensePhy1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDefensePhy1.Location = New System.Drawing.Point(15, 231)
		Me.lblPKDefensePhy1.Name = "lblPKDefensePhy1"
		Me.lblPKDefensePhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefensePhy1.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDefensePhy1.TabIndex = 396
		Me.lblPKDefensePhy1.Text = "Phy : 1"
		Me.hscPKDefensePhy1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefensePhy1.LargeChange = 1
		Me.hscPKDefensePhy1.Location = New System.Drawing.Point(18, 248)
		Me.hscPKDefensePhy1.Maximum = 5
		Me.hscPKDefensePhy1.Name = "hscPKDefensePhy1"
		Me.hscPKDefensePhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefensePhy1.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDefensePhy1.TabIndex = 397
		Me.hscPKDefensePhy1.TabStop = True
		Me.hscPKDefenseDF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefenseDF1.LargeChange = 1
		Me.hscPKDefenseDF1.Location = New System.Drawing.Point(83, 248)
		Me.hscPKDefenseDF1.Maximum = 5
		Me.hscPKDefenseDF1.Name = "hscPKDefenseDF1"
		Me.hscPKDefenseDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefenseDF1.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDefenseDF1.TabIndex = 398
		Me.hscPKDefenseDF1.TabStop = True
		Me.hscPKDefenseOF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDefenseOF1.LargeChange = 1
		Me.hscPKDefenseOF1.Location = New System.Drawing.Point(153, 248)
		Me.hscPKDefenseOF1.Maximum = 5
		Me.hscPKDefenseOF1.Name = "hscPKDefenseOF1"
		Me.hscPKDefenseOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDefenseOF1.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDefenseOF1.TabIndex = 399
		Me.hscPKDefenseOF1.TabStop = True
		Me.Label84.BackColor = System.Drawing.SystemColors.Control
		Me.Label84.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label84.Location = New System.Drawing.Point(8, 156)
		Me.Label84.Name = "Label84"
		Me.Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label84.Size = New System.Drawing.Size(183, 13)
		Me.Label84.TabIndex = 384
		Me.Label84.Text = "PK4 Pair #1"
		Me.Label84.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblPKDefense11.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKDefense11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefense11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefense11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKDefense11.Location = New System.Drawing.Point(36, 180)
		Me.lblPKDefense11.Name = "lblPKDefense11"
		Me.lblPKDefense11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefense11.Size = New System.Drawing.Size(175, 13)
		Me.lblPKDefense11.TabIndex = 385
		Me.Label94.BackColor = System.Drawing.SystemColors.Control
		Me.Label94.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label94.Location = New System.Drawing.Point(8, 180)
		Me.Label94.Name = "Label94"
		Me.Label94.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label94.Size = New System.Drawing.Size(21, 13)
		Me.Label94.TabIndex = 386
		Me.Label94.Text = "D"
		Me.lblPKDefense21.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKDefense21.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefense21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefense21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKDefense21.Location = New System.Drawing.Point(36, 198)
		Me.lblPKDefense21.Name = "lblPKDefense21"
		Me.lblPKDefense21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefense21.Size = New System.Drawing.Size(175, 13)
		Me.lblPKDefense21.TabIndex = 387
		Me.Label98.BackColor = System.Drawing.SystemColors.Control
		Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label98.Location = New System.Drawing.Point(8, 198)
		Me.Label98.Name = "Label98"
		Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label98.Size = New System.Drawing.Size(21, 13)
		Me.Label98.TabIndex = 388
		Me.Label98.Text = "D"
		Me.Label100.BackColor = System.Drawing.SystemColors.Control
		Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label100.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label100.Location = New System.Drawing.Point(238, 156)
		Me.Label100.Name = "Label100"
		Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label100.Size = New System.Drawing.Size(183, 13)
		Me.Label100.TabIndex = 389
		Me.Label100.Text = "PK4 Pair #2"
		Me.Label100.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblPKDefense12.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKDefense12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefense12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefense12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKDefense12.Location = New System.Drawing.Point(258, 180)
		Me.lblPKDefense12.Name = "lblPKDefense12"
		Me.lblPKDefense12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefense12.Size = New System.Drawing.Size(175, 13)
		Me.lblPKDefense12.TabIndex = 390
		Me.Label105.BackColor = System.Drawing.SystemColors.Control
		Me.Label105.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label105.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label105.Location = New System.Drawing.Point(230, 180)
		Me.Label105.Name = "Label105"
		Me.Label105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label105.Size = New System.Drawing.Size(21, 13)
		Me.Label105.TabIndex = 391
		Me.Label105.Text = "D"
		Me.lblPKDefense22.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKDefense22.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDefense22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDefense22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKDefense22.Location = New System.Drawing.Point(258, 198)
		Me.lblPKDefense22.Name = "lblPKDefense22"
		Me.lblPKDefense22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDefense22.Size = New System.Drawing.Size(175, 13)
		Me.lblPKDefense22.TabIndex = 392
		Me.Label107.BackColor = System.Drawing.SystemColors.Control
		Me.Label107.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label107.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label107.Location = New System.Drawing.Point(230, 198)
		Me.Label107.Name = "Label107"
		Me.Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label107.Size = New System.Drawing.Size(21, 13)
		Me.Label107.TabIndex = 393
		Me.Label107.Text = "D"
		Me.Label108.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label108.Location = New System.Drawing.Point(226, 1)
		Me.Label108.Name = "Label108"
		Me.Label108.Size = New System.Drawing.Size(1, 290)
		Me.Label108.TabIndex = 383
		Me.Label109.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label109.Location = New System.Drawing.Point(1, 146)
		Me.Label109.Name = "Label109"
		Me.Label109.Size = New System.Drawing.Size(440, 1)
		Me.Label109.TabIndex = 382
		Me.lblPKTimePCT2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKTimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKTimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKTimePCT2.Location = New System.Drawing.Point(242, 124)
		Me.lblPKTimePCT2.Name = "lblPKTimePCT2"
		Me.lblPKTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKTimePCT2.Size = New System.Drawing.Size(68, 17)
		Me.lblPKTimePCT2.TabIndex = 380
		Me.lblPKTimePCT2.Text = "Time % : "
		Me.hscPKTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKTimePCT2.LargeChange = 1
		Me.hscPKTimePCT2.Location = New System.Drawing.Point(318, 124)
		Me.hscPKTimePCT2.Maximum = 99
		Me.hscPKTimePCT2.Name = "hscPKTimePCT2"
		Me.hscPKTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKTimePCT2.Size = New System.Drawing.Size(112, 13)
		Me.hscPKTimePCT2.TabIndex = 381
		Me.hscPKTimePCT2.TabStop = True
		Me.lblPKOF2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKOF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKOF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKOF2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKOF2.Location = New System.Drawing.Point(375, 85)
		Me.lblPKOF2.Name = "lblPKOF2"
		Me.lblPKOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKOF2.Size = New System.Drawing.Size(50, 17)
		Me.lblPKOF2.TabIndex = 374
		Me.lblPKOF2.Text = "OF : 2"
		Me.lblPKDF2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDF2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDF2.Location = New System.Drawing.Point(305, 85)
		Me.lblPKDF2.Name = "lblPKDF2"
		Me.lblPKDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDF2.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDF2.TabIndex = 375
		Me.lblPKDF2.Text = "DF : 2"
		Me.lblPKPhy2.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKPhy2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKPhy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKPhy2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKPhy2.Location = New System.Drawing.Point(240, 85)
		Me.lblPKPhy2.Name = "lblPKPhy2"
		Me.lblPKPhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKPhy2.Size = New System.Drawing.Size(50, 17)
		Me.lblPKPhy2.TabIndex = 376
		Me.lblPKPhy2.Text = "Phy : 1"
		Me.hscPKPhy2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKPhy2.LargeChange = 1
		Me.hscPKPhy2.Location = New System.Drawing.Point(243, 102)
		Me.hscPKPhy2.Maximum = 5
		Me.hscPKPhy2.Name = "hscPKPhy2"
		Me.hscPKPhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKPhy2.Size = New System.Drawing.Size(50, 13)
		Me.hscPKPhy2.TabIndex = 377
		Me.hscPKPhy2.TabStop = True
		Me.hscPKDF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDF2.LargeChange = 1
		Me.hscPKDF2.Location = New System.Drawing.Point(308, 102)
		Me.hscPKDF2.Maximum = 5
		Me.hscPKDF2.Name = "hscPKDF2"
		Me.hscPKDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDF2.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDF2.TabIndex = 378
		Me.hscPKDF2.TabStop = True
		Me.hscPKOF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKOF2.LargeChange = 1
		Me.hscPKOF2.Location = New System.Drawing.Point(378, 102)
		Me.hscPKOF2.Maximum = 5
		Me.hscPKOF2.Name = "hscPKOF2"
		Me.hscPKOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKOF2.Size = New System.Drawing.Size(50, 13)
		Me.hscPKOF2.TabIndex = 379
		Me.hscPKOF2.TabStop = True
		Me.lblPKTimePCT1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKTimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKTimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKTimePCT1.Location = New System.Drawing.Point(17, 124)
		Me.lblPKTimePCT1.Name = "lblPKTimePCT1"
		Me.lblPKTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKTimePCT1.Size = New System.Drawing.Size(68, 17)
		Me.lblPKTimePCT1.TabIndex = 372
		Me.lblPKTimePCT1.Text = "Time % : "
		Me.hscPKTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKTimePCT1.LargeChange = 1
		Me.hscPKTimePCT1.Location = New System.Drawing.Point(93, 124)
		Me.hscPKTimePCT1.Maximum = 99
		Me.hscPKTimePCT1.Name = "hscPKTimePCT1"
		Me.hscPKTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKTimePCT1.Size = New System.Drawing.Size(112, 13)
		Me.hscPKTimePCT1.TabIndex = 373
		Me.hscPKTimePCT1.TabStop = True
		Me.lblPKOF1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKOF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKOF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKOF1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKOF1.Location = New System.Drawing.Point(150, 85)
		Me.lblPKOF1.Name = "lblPKOF1"
		Me.lblPKOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKOF1.Size = New System.Drawing.Size(50, 17)
		Me.lblPKOF1.TabIndex = 366
		Me.lblPKOF1.Text = "OF : 2"
		Me.lblPKDF1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKDF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKDF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKDF1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKDF1.Location = New System.Drawing.Point(80, 85)
		Me.lblPKDF1.Name = "lblPKDF1"
		Me.lblPKDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKDF1.Size = New System.Drawing.Size(50, 17)
		Me.lblPKDF1.TabIndex = 367
		Me.lblPKDF1.Text = "DF : 2"
		Me.lblPKPhy1.BackColor = System.Drawing.SystemColors.Control
		Me.lblPKPhy1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKPhy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKPhy1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPKPhy1.Location = New System.Drawing.Point(15, 85)
		Me.lblPKPhy1.Name = "lblPKPhy1"
		Me.lblPKPhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKPhy1.Size = New System.Drawing.Size(50, 17)
		Me.lblPKPhy1.TabIndex = 368
		Me.lblPKPhy1.Text = "Phy : 1"
		Me.hscPKPhy1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKPhy1.LargeChange = 1
		Me.hscPKPhy1.Location = New System.Drawing.Point(18, 102)
		Me.hscPKPhy1.Maximum = 5
		Me.hscPKPhy1.Name = "hscPKPhy1"
		Me.hscPKPhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKPhy1.Size = New System.Drawing.Size(50, 13)
		Me.hscPKPhy1.TabIndex = 369
		Me.hscPKPhy1.TabStop = True
		Me.hscPKDF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKDF1.LargeChange = 1
		Me.hscPKDF1.Location = New System.Drawing.Point(83, 102)
		Me.hscPKDF1.Maximum = 5
		Me.hscPKDF1.Name = "hscPKDF1"
		Me.hscPKDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKDF1.Size = New System.Drawing.Size(50, 13)
		Me.hscPKDF1.TabIndex = 370
		Me.hscPKDF1.TabStop = True
		Me.hscPKOF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscPKOF1.LargeChange = 1
		Me.hscPKOF1.Location = New System.Drawing.Point(153, 102)
		Me.hscPKOF1.Maximum = 5
		Me.hscPKOF1.Name = "hscPKOF1"
		Me.hscPKOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscPKOF1.Size = New System.Drawing.Size(50, 13)
		Me.hscPKOF1.TabIndex = 371
		Me.hscPKOF1.TabStop = True
		Me.Label126.BackColor = System.Drawing.SystemColors.Control
		Me.Label126.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label126.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label126.Location = New System.Drawing.Point(8, 10)
		Me.Label126.Name = "Label126"
		Me.Label126.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label126.Size = New System.Drawing.Size(183, 13)
		Me.Label126.TabIndex = 356
		Me.Label126.Text = "PK4 Lines #1"
		Me.Label126.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblPKF11.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKF11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKF11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKF11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKF11.Location = New System.Drawing.Point(34, 28)
		Me.lblPKF11.Name = "lblPKF11"
		Me.lblPKF11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKF11.Size = New System.Drawing.Size(175, 13)
		Me.lblPKF11.TabIndex = 357
		Me.Label128.BackColor = System.Drawing.SystemColors.Control
		Me.Label128.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label128.Location = New System.Drawing.Point(6, 28)
		Me.Label128.Name = "Label128"
		Me.Label128.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label128.Size = New System.Drawing.Size(21, 13)
		Me.Label128.TabIndex = 358
		Me.Label128.Text = "C"
		Me.lblPKF21.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKF21.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKF21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKF21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKF21.Location = New System.Drawing.Point(34, 46)
		Me.lblPKF21.Name = "lblPKF21"
		Me.lblPKF21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKF21.Size = New System.Drawing.Size(175, 13)
		Me.lblPKF21.TabIndex = 359
		Me.Label130.BackColor = System.Drawing.SystemColors.Control
		Me.Label130.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label130.Location = New System.Drawing.Point(6, 46)
		Me.Label130.Name = "Label130"
		Me.Label130.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label130.Size = New System.Drawing.Size(21, 13)
		Me.Label130.TabIndex = 360
		Me.Label130.Text = "W"
		Me.Label131.BackColor = System.Drawing.SystemColors.Control
		Me.Label131.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label131.Location = New System.Drawing.Point(235, 10)
		Me.Label131.Name = "Label131"
		Me.Label131.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label131.Size = New System.Drawing.Size(183, 13)
		Me.Label131.TabIndex = 361
		Me.Label131.Text = "PK4 Lines #2"
		Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblPKF12.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKF12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKF12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKF12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKF12.Location = New System.Drawing.Point(261, 28)
		Me.lblPKF12.Name = "lblPKF12"
		Me.lblPKF12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKF12.Size = New System.Drawing.Size(175, 13)
		Me.lblPKF12.TabIndex = 362
		Me.Label133.BackColor = System.Drawing.SystemColors.Control
		Me.Label133.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label133.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label133.Location = New System.Drawing.Point(233, 28)
		Me.Label133.Name = "Label133"
		Me.Label133.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label133.Size = New System.Drawing.Size(21, 13)
		Me.Label133.TabIndex = 363
		Me.Label133.Text = "C"
		Me.lblPKF22.BackColor = System.Drawing.SystemColors.Window
		Me.lblPKF22.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPKF22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPKF22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPKF22.Location = New System.Drawing.Point(261, 46)
		Me.lblPKF22.Name = "lblPKF22"
		Me.lblPKF22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPKF22.Size = New System.Drawing.Size(175, 13)
		Me.lblPKF22.TabIndex = 364
		Me.Label135.BackColor = System.Drawing.SystemColors.Control
		Me.Label135.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label135.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label135.Location = New System.Drawing.Point(233, 46)
		Me.Label135.Name = "Label135"
		Me.Label135.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label135.Size = New System.Drawing.Size(21, 13)
		Me.Label135.TabIndex = 365
		Me.Label135.Text = "W"
		Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage6.Controls.Add(Me.Label52)
		Me.TabPage6.Controls.Add(Me.Label56)
		Me.TabPage6.Controls.Add(Me.Label59)
		Me.TabPage6.Controls.Add(Me.Label61)
		Me.TabPage6.Controls.Add(Me.Label66)
		Me.TabPage6.Controls.Add(Me.Label67)
		Me.TabPage6.Controls.Add(Me.Label47)
		Me.TabPage6.Controls.Add(Me.Label45)
		Me.TabPage6.Controls.Add(Me.Label28)
		Me.TabPage6.Controls.Add(Me.Label68)
		Me.TabPage6.Controls.Add(Me.Label82)
		Me.TabPage6.Controls.Add(Me.Label86)
		Me.TabPage6.Controls.Add(Me.lblExtraDefense0)
		Me.TabPage6.Controls.Add(Me.lblExtraForward0)
		Me.TabPage6.Controls.Add(Me.lblThirdGoalerText)
		Me.TabPage6.Controls.Add(Me.lblThirdGoaler)
		Me.TabPage6.Controls.Add(Me.lblBackupGoalerText)
		Me.TabPage6.Controls.Add(Me.lblBackupGoaler)
		Me.TabPage6.Controls.Add(Me.lblStartGoalerText)
		Me.TabPage6.Controls.Add(Me.lblStartGoaler)
		Me.TabPage6.Controls.Add(Me.Label87)
		Me.TabPage6.Controls.Add(Me.lblExtraForward1)
		Me.TabPage6.Controls.Add(Me.lblExtraForward2)
		Me.TabPage6.Controls.Add(Me.lblExtraForward3)
		Me.TabPage6.Controls.Add(Me.lblExtraForward4)
		Me.TabPage6.Controls.Add(Me.lblExtraForward5)
		Me.TabPage6.Controls.Add(Me.Label81)
		Me.TabPage6.Controls.Add(Me.lblExtraDefense1)
		Me.TabPage6.Controls.Add(Me.lblExtraDefense2)
		Me.TabPage6.Controls.Add(Me.lblExtraDefense3)
		Me.TabPage6.Controls.Add(Me.lblExtraDefense4)
		Me.TabPage6.Controls.Add(Me.lblExtraDefense5)
		Me.TabPage6.Controls.Add(Me.Label75)
		Me.TabPage6.Controls.Add(Me.lblPenaltyShot1)
		Me.TabPage6.Controls.Add(Me.lblPenaltyShot5)
		Me.TabPage6.Controls.Add(Me.lblPenaltyShot4)
		Me.TabPage6.Controls.Add(Me.lblPenaltyShot2)
		Me.TabPage6.Controls.Add(Me.lblPenaltyShot3)
		Me.TabPage6.Location = New System.Drawing.Point(4, 22)
		Me.TabPage6.Name = "TabPage6"
		Me.TabPage6.Size = New System.Drawing.Size(449, 293)
		Me.TabPage6.TabIndex = 3
		Me.TabPage6.Text = "Others"
		Me.Label52.BackColor = System.Drawing.SystemColors.Control
		Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label52.Location = New System.Drawing.Point(202, 271)
		Me.Label52.Name = "Label52"
		Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label52.Size = New System.Drawing.Size(37, 16)
		Me.Label52.TabIndex = 220
		Me.Label52.Text = "PK2"
		Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label56.BackColor = System.Drawing.SystemColors.Control
		Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label56.Location = New System.Drawing.Point(203, 251)
		Me.Label56.Name = "Label56"
		Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label56.Size = New System.Drawing.Size(37, 16)
		Me.Label56.TabIndex = 219
		Me.Label56.Text = "PK1"
		Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label59.BackColor = System.Drawing.SystemColors.Control
		Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label59.Location = New System.Drawing.Point(203, 231)
	End Sub
#End Region 
End Class
