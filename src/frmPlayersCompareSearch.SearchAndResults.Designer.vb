Partial Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlayersCompareSearch))
        '
        'lblStatP4Result_18
        '
        Me.lblStatP4Result_18.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_18.TabIndex = 325
        Me.lblStatP4Result_18.Text = "ST"
        Me.lblStatP4Result_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_18.Visible = False
        '
        'lblStatP4Result_14
        '
        Me.lblStatP4Result_14.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_14.Location = New System.Drawing.Point(834, 333)
        Me.lblStatP4Result_14.Name = "lblStatP4Result_14"
        Me.lblStatP4Result_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_14.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_14.TabIndex = 324
        Me.lblStatP4Result_14.Text = "ST"
        Me.lblStatP4Result_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_14.Visible = False
        '
        'lblStatP4Result_15
        '
        Me.lblStatP4Result_15.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_15.Location = New System.Drawing.Point(858, 333)
        Me.lblStatP4Result_15.Name = "lblStatP4Result_15"
        Me.lblStatP4Result_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_15.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_15.TabIndex = 323
        Me.lblStatP4Result_15.Text = "ST"
        Me.lblStatP4Result_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_15.Visible = False
        '
        'lblStatP4Result_16
        '
        Me.lblStatP4Result_16.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_16.Location = New System.Drawing.Point(882, 333)
        Me.lblStatP4Result_16.Name = "lblStatP4Result_16"
        Me.lblStatP4Result_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_16.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_16.TabIndex = 322
        Me.lblStatP4Result_16.Text = "ST"
        Me.lblStatP4Result_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_16.Visible = False
        '
        'lblStatP4Result_9
        '
        Me.lblStatP4Result_9.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_9.Location = New System.Drawing.Point(714, 333)
        Me.lblStatP4Result_9.Name = "lblStatP4Result_9"
        Me.lblStatP4Result_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_9.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_9.TabIndex = 321
        Me.lblStatP4Result_9.Text = "ST"
        Me.lblStatP4Result_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_9.Visible = False
        '
        'lblStatP4Result_10
        '
        Me.lblStatP4Result_10.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_10.Location = New System.Drawing.Point(738, 333)
        Me.lblStatP4Result_10.Name = "lblStatP4Result_10"
        Me.lblStatP4Result_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_10.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_10.TabIndex = 320
        Me.lblStatP4Result_10.Text = "ST"
        Me.lblStatP4Result_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_10.Visible = False
        '
        'lblStatP4Result_11
        '
        Me.lblStatP4Result_11.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_11.Location = New System.Drawing.Point(762, 333)
        Me.lblStatP4Result_11.Name = "lblStatP4Result_11"
        Me.lblStatP4Result_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_11.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_11.TabIndex = 319
        Me.lblStatP4Result_11.Text = "ST"
        Me.lblStatP4Result_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_11.Visible = False
        '
        'lblStatP4Result_12
        '
        Me.lblStatP4Result_12.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_12.Location = New System.Drawing.Point(786, 333)
        Me.lblStatP4Result_12.Name = "lblStatP4Result_12"
        Me.lblStatP4Result_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_12.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_12.TabIndex = 318
        Me.lblStatP4Result_12.Text = "ST"
        Me.lblStatP4Result_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_12.Visible = False
        '
        'lblStatP4Result_13
        '
        Me.lblStatP4Result_13.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_13.Location = New System.Drawing.Point(810, 333)
        Me.lblStatP4Result_13.Name = "lblStatP4Result_13"
        Me.lblStatP4Result_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_13.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_13.TabIndex = 317
        Me.lblStatP4Result_13.Text = "ST"
        Me.lblStatP4Result_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_13.Visible = False
        '
        'lblStatP4Result_4
        '
        Me.lblStatP4Result_4.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_4.Location = New System.Drawing.Point(594, 333)
        Me.lblStatP4Result_4.Name = "lblStatP4Result_4"
        Me.lblStatP4Result_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_4.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_4.TabIndex = 316
        Me.lblStatP4Result_4.Text = "ST"
        Me.lblStatP4Result_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_4.Visible = False
        '
        'lblStatP4Result_5
        '
        Me.lblStatP4Result_5.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_5.Location = New System.Drawing.Point(618, 333)
        Me.lblStatP4Result_5.Name = "lblStatP4Result_5"
        Me.lblStatP4Result_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_5.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_5.TabIndex = 315
        Me.lblStatP4Result_5.Text = "ST"
        Me.lblStatP4Result_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_5.Visible = False
        '
        'lblStatP4Result_6
        '
        Me.lblStatP4Result_6.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_6.Location = New System.Drawing.Point(642, 333)
        Me.lblStatP4Result_6.Name = "lblStatP4Result_6"
        Me.lblStatP4Result_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_6.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_6.TabIndex = 314
        Me.lblStatP4Result_6.Text = "ST"
        Me.lblStatP4Result_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_6.Visible = False
        '
        'lblStatP4Result_7
        '
        Me.lblStatP4Result_7.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_7.Location = New System.Drawing.Point(666, 333)
        Me.lblStatP4Result_7.Name = "lblStatP4Result_7"
        Me.lblStatP4Result_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_7.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_7.TabIndex = 313
        Me.lblStatP4Result_7.Text = "ST"
        Me.lblStatP4Result_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_7.Visible = False
        '
        'lblStatP4Result_8
        '
        Me.lblStatP4Result_8.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_8.Location = New System.Drawing.Point(690, 333)
        Me.lblStatP4Result_8.Name = "lblStatP4Result_8"
        Me.lblStatP4Result_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_8.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_8.TabIndex = 312
        Me.lblStatP4Result_8.Text = "ST"
        Me.lblStatP4Result_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_8.Visible = False
        '
        'lblStatP4Result_3
        '
        Me.lblStatP4Result_3.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_3.Location = New System.Drawing.Point(570, 333)
        Me.lblStatP4Result_3.Name = "lblStatP4Result_3"
        Me.lblStatP4Result_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_3.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_3.TabIndex = 311
        Me.lblStatP4Result_3.Text = "ST"
        Me.lblStatP4Result_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_3.Visible = False
        '
        'lblStatP4Result_2
        '
        Me.lblStatP4Result_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_2.Location = New System.Drawing.Point(546, 333)
        Me.lblStatP4Result_2.Name = "lblStatP4Result_2"
        Me.lblStatP4Result_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_2.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_2.TabIndex = 310
        Me.lblStatP4Result_2.Text = "ST"
        Me.lblStatP4Result_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_2.Visible = False
        '
        'lblStatP4Result_1
        '
        Me.lblStatP4Result_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_1.Location = New System.Drawing.Point(522, 333)
        Me.lblStatP4Result_1.Name = "lblStatP4Result_1"
        Me.lblStatP4Result_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_1.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_1.TabIndex = 309
        Me.lblStatP4Result_1.Text = "ST"
        Me.lblStatP4Result_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_1.Visible = False
        '
        'lblConditionResultP4
        '
        Me.lblConditionResultP4.BackColor = System.Drawing.SystemColors.Window
        Me.lblConditionResultP4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionResultP4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionResultP4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblConditionResultP4.Location = New System.Drawing.Point(483, 333)
        Me.lblConditionResultP4.Name = "lblConditionResultP4"
        Me.lblConditionResultP4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionResultP4.Size = New System.Drawing.Size(42, 20)
        Me.lblConditionResultP4.TabIndex = 333
        Me.lblConditionResultP4.Text = "100"
        Me.lblConditionResultP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionResultP4.Visible = False
        '
        'LblResult1
        '
        Me.LblResult1.BackColor = System.Drawing.SystemColors.Control
        Me.LblResult1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblResult1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResult1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblResult1.Location = New System.Drawing.Point(339, 164)
        Me.LblResult1.Name = "LblResult1"
        Me.LblResult1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblResult1.Size = New System.Drawing.Size(138, 17)
        Me.LblResult1.TabIndex = 334
        Me.LblResult1.Text = "Result :"
        Me.LblResult1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(486, 381)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(129, 37)
        Me.cmdReset.TabIndex = 335
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(332, 194)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(640, 1)
        Me.Line2.TabIndex = 336
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(332, 280)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(640, 1)
        Me.Line3.TabIndex = 337
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(332, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(640, 1)
        Me.Label2.TabIndex = 338
        '
        'LblResult2
        '
        Me.LblResult2.BackColor = System.Drawing.SystemColors.Control
        Me.LblResult2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblResult2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResult2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblResult2.Location = New System.Drawing.Point(339, 250)
        Me.LblResult2.Name = "LblResult2"
        Me.LblResult2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblResult2.Size = New System.Drawing.Size(138, 17)
        Me.LblResult2.TabIndex = 339
        Me.LblResult2.Text = "Result :"
        Me.LblResult2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblResult3
        '
        Me.LblResult3.BackColor = System.Drawing.SystemColors.Control
        Me.LblResult3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblResult3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResult3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblResult3.Location = New System.Drawing.Point(339, 336)
        Me.LblResult3.Name = "LblResult3"
        Me.LblResult3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblResult3.Size = New System.Drawing.Size(138, 17)
        Me.LblResult3.TabIndex = 340
        Me.LblResult3.Text = "Result :"
        Me.LblResult3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblConditionP3
        '
        Me.lblConditionP3.BackColor = System.Drawing.SystemColors.Window
        Me.lblConditionP3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblConditionP3.Location = New System.Drawing.Point(483, 222)
        Me.lblConditionP3.Name = "lblConditionP3"
        Me.lblConditionP3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP3.Size = New System.Drawing.Size(42, 20)
        Me.lblConditionP3.TabIndex = 341
        Me.lblConditionP3.Text = "100"
        Me.lblConditionP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionP3.Visible = False
        '
        'lblConditionP4
        '
        Me.lblConditionP4.BackColor = System.Drawing.SystemColors.Window
        Me.lblConditionP4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblConditionP4.Location = New System.Drawing.Point(483, 308)
        Me.lblConditionP4.Name = "lblConditionP4"
        Me.lblConditionP4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP4.Size = New System.Drawing.Size(42, 20)
        Me.lblConditionP4.TabIndex = 342
        Me.lblConditionP4.Text = "100"
        Me.lblConditionP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionP4.Visible = False
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label77.Location = New System.Drawing.Point(331, 12)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1, 410)
        Me.Label77.TabIndex = 343
        '
        'txtCondition2
        '
        Me.txtCondition2.AcceptsReturn = True
        Me.txtCondition2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCondition2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCondition2.Enabled = False
        Me.txtCondition2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondition2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCondition2.Location = New System.Drawing.Point(210, 106)
        Me.txtCondition2.MaxLength = 9
        Me.txtCondition2.Name = "txtCondition2"
        Me.txtCondition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCondition2.Size = New System.Drawing.Size(108, 20)
        Me.txtCondition2.TabIndex = 355
        '
        'txtCondition1
        '
        Me.txtCondition1.AcceptsReturn = True
        Me.txtCondition1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCondition1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCondition1.Enabled = False
        Me.txtCondition1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondition1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCondition1.Location = New System.Drawing.Point(95, 106)
        Me.txtCondition1.MaxLength = 9
        Me.txtCondition1.Name = "txtCondition1"
        Me.txtCondition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCondition1.Size = New System.Drawing.Size(108, 20)
        Me.txtCondition1.TabIndex = 354
        '
        'cmbCondition2
        '
        Me.cmbCondition2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCondition2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCondition2.Enabled = False
        Me.cmbCondition2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCondition2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCondition2.Location = New System.Drawing.Point(210, 75)
        Me.cmbCondition2.Name = "cmbCondition2"
        Me.cmbCondition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCondition2.Size = New System.Drawing.Size(108, 22)
        Me.cmbCondition2.TabIndex = 352
        Me.cmbCondition2.TabStop = False
        '
        'cmbCondition1
        '
        Me.cmbCondition1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCondition1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCondition1.Enabled = False
        Me.cmbCondition1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCondition1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCondition1.Location = New System.Drawing.Point(95, 76)
        Me.cmbCondition1.Name = "cmbCondition1"
        Me.cmbCondition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCondition1.Size = New System.Drawing.Size(108, 22)
        Me.cmbCondition1.TabIndex = 349
        Me.cmbCondition1.TabStop = False
        '
        'optChoose1
        '
        Me.optChoose1.BackColor = System.Drawing.SystemColors.Control
        Me.optChoose1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChoose1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optChoose1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChoose1.Location = New System.Drawing.Point(9, 103)
        Me.optChoose1.Name = "optChoose1"
        Me.optChoose1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChoose1.Size = New System.Drawing.Size(76, 22)
        Me.optChoose1.TabIndex = 345
        Me.optChoose1.Text = "Goalies"
        Me.optChoose1.UseVisualStyleBackColor = False
        '
        'optChoose0
        '
        Me.optChoose0.BackColor = System.Drawing.SystemColors.Control
        Me.optChoose0.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChoose0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optChoose0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChoose0.Location = New System.Drawing.Point(9, 75)
        Me.optChoose0.Name = "optChoose0"
        Me.optChoose0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChoose0.Size = New System.Drawing.Size(76, 22)
        Me.optChoose0.TabIndex = 344
        Me.optChoose0.Text = "Players"
        Me.optChoose0.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(213, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(105, 16)
        Me.Label5.TabIndex = 353
        Me.Label5.Text = "Condition #2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(98, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(105, 16)
        Me.Label3.TabIndex = 350
        Me.Label3.Text = "Condition #1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(6, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(965, 1)
        Me.Label6.TabIndex = 356
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(290, 24)
        Me.Label7.TabIndex = 357
        Me.Label7.Text = "Players Search"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(338, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(617, 24)
        Me.Label8.TabIndex = 358
        Me.Label8.Text = "Players Comparison"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.Enabled = False
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(9, 139)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(309, 31)
        Me.cmdSearch.TabIndex = 360
        Me.cmdSearch.TabStop = False
        Me.cmdSearch.Text = "Search Player"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'lstPlayer
        '
        Me.lstPlayer.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstPlayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer.ItemHeight = 14
        Me.lstPlayer.Location = New System.Drawing.Point(5, 199)
        Me.lstPlayer.Name = "lstPlayer"
        Me.lstPlayer.Size = New System.Drawing.Size(204, 212)
        Me.lstPlayer.Sorted = True
        Me.lstPlayer.TabIndex = 359
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(5, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(313, 20)
        Me.Label9.TabIndex = 361
        Me.Label9.Text = "Result"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdSelectAsBasePlayers
        '
        Me.cmdSelectAsBasePlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectAsBasePlayers.Location = New System.Drawing.Point(218, 205)
        Me.cmdSelectAsBasePlayers.Name = "cmdSelectAsBasePlayers"
        Me.cmdSelectAsBasePlayers.Size = New System.Drawing.Size(100, 44)
        Me.cmdSelectAsBasePlayers.TabIndex = 362
        Me.cmdSelectAsBasePlayers.Text = "Select as Base Players"
        Me.cmdSelectAsBasePlayers.UseVisualStyleBackColor = True
        '
        'cmdSelectAsPlayer1
        '
        Me.cmdSelectAsPlayer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectAsPlayer1.Location = New System.Drawing.Point(218, 256)
        Me.cmdSelectAsPlayer1.Name = "cmdSelectAsPlayer1"
        Me.cmdSelectAsPlayer1.Size = New System.Drawing.Size(100, 44)
        Me.cmdSelectAsPlayer1.TabIndex = 363
        Me.cmdSelectAsPlayer1.Text = "Select as Player #1"
        Me.cmdSelectAsPlayer1.UseVisualStyleBackColor = True
        '
        'cmdSelectAsPlayer2
        '
        Me.cmdSelectAsPlayer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectAsPlayer2.Location = New System.Drawing.Point(218, 306)
        Me.cmdSelectAsPlayer2.Name = "cmdSelectAsPlayer2"
        Me.cmdSelectAsPlayer2.Size = New System.Drawing.Size(100, 44)
        Me.cmdSelectAsPlayer2.TabIndex = 364
        Me.cmdSelectAsPlayer2.Text = "Select as Player #2"
        Me.cmdSelectAsPlayer2.UseVisualStyleBackColor = True
        '
        'cmdSelectAsPlayer3
        '
        Me.cmdSelectAsPlayer3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectAsPlayer3.Location = New System.Drawing.Point(218, 356)
        Me.cmdSelectAsPlayer3.Name = "cmdSelectAsPlayer3"
        Me.cmdSelectAsPlayer3.Size = New System.Drawing.Size(100, 44)
        Me.cmdSelectAsPlayer3.TabIndex = 365
        Me.cmdSelectAsPlayer3.Text = "Select as Player #3"
        Me.cmdSelectAsPlayer3.UseVisualStyleBackColor = True
        '
        'frmPlayersCompareSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 431)
        Me.Controls.Add(Me.cmdSelectAsPlayer3)
        Me.Controls.Add(Me.cmdSelectAsPlayer2)
        Me.Controls.Add(Me.cmdSelectAsPlayer1)
        Me.Controls.Add(Me.cmdSelectAsBasePlayers)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.lstPlayer)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCondition2)
        Me.Controls.Add(Me.txtCondition1)
        Me.Controls.Add(Me.cmbCondition2)
        Me.Controls.Add(Me.cmbCondition1)
        Me.Controls.Add(Me.optChoose1)
        Me.Controls.Add(Me.optChoose0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.lblConditionP4)
        Me.Controls.Add(Me.lblConditionP3)
        Me.Controls.Add(Me.LblResult3)
        Me.Controls.Add(Me.LblResult2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.LblResult1)
        Me.Controls.Add(Me.lblConditionResultP2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblNameP1Label)
        Me.Controls.Add(Me.cmbPlayer1)
        Me.Controls.Add(Me.lblConditionP1)
        Me.Controls.Add(Me.lblConditionP1Label)
        Me.Controls.Add(Me.lblStatP1_17)
        Me.Controls.Add(Me.lblStatP1_18)
        Me.Controls.Add(Me.lblStatP1_14)
        Me.Controls.Add(Me.lblStatP1_15)
        Me.Controls.Add(Me.lblStatP1_16)
        Me.Controls.Add(Me.lblStatP1_9)
        Me.Controls.Add(Me.lblStatP1_10)
        Me.Controls.Add(Me.lblStatP1_11)
        Me.Controls.Add(Me.lblStatP1_12)
        Me.Controls.Add(Me.lblStatP1_13)
        Me.Controls.Add(Me.lblStatP1_4)
        Me.Controls.Add(Me.lblStatP1_5)
        Me.Controls.Add(Me.lblStatP1_6)
        Me.Controls.Add(Me.lblStatP1_7)
        Me.Controls.Add(Me.lblStatP1_8)
        Me.Controls.Add(Me.lblStatP1_3)
        Me.Controls.Add(Me.lblStatP1_2)
        Me.Controls.Add(Me.lblStatP1_1)
        Me.Controls.Add(Me.lblStatLabelP1_18)
        Me.Controls.Add(Me.lblStatLabelP1_17)
        Me.Controls.Add(Me.lblStatLabelP1_16)
        Me.Controls.Add(Me.lblStatLabelP1_15)
        Me.Controls.Add(Me.lblStatLabelP1_14)
        Me.Controls.Add(Me.lblStatLabelP1_13)
        Me.Controls.Add(Me.lblStatLabelP1_12)
        Me.Controls.Add(Me.lblStatLabelP1_11)
        Me.Controls.Add(Me.lblStatLabelP1_10)
        Me.Controls.Add(Me.lblStatLabelP1_9)
        Me.Controls.Add(Me.lblStatLabelP1_8)
        Me.Controls.Add(Me.lblStatLabelP1_7)
        Me.Controls.Add(Me.lblStatLabelP1_6)
        Me.Controls.Add(Me.lblStatLabelP1_5)
        Me.Controls.Add(Me.lblStatLabelP1_4)
        Me.Controls.Add(Me.lblStatLabelP1_3)
        Me.Controls.Add(Me.lblStatLabelP1_2)
        Me.Controls.Add(Me.lblStatLabelP1_1)
        Me.Controls.Add(Me.lblNameP2Label)
        Me.Controls.Add(Me.cmbPlayer2)
        Me.Controls.Add(Me.lblConditionP2)
        Me.Controls.Add(Me.lblConditionP2Label)
        Me.Controls.Add(Me.lblStatP2_17)
        Me.Controls.Add(Me.lblStatP2_18)
        Me.Controls.Add(Me.lblStatP2_14)
        Me.Controls.Add(Me.lblStatP2_15)
        Me.Controls.Add(Me.lblStatP2_16)
        Me.Controls.Add(Me.lblStatP2_9)
        Me.Controls.Add(Me.lblStatP2_10)
        Me.Controls.Add(Me.lblStatP2_11)
        Me.Controls.Add(Me.lblStatP2_12)
        Me.Controls.Add(Me.lblStatP2_13)
        Me.Controls.Add(Me.lblStatP2_4)
        Me.Controls.Add(Me.lblStatP2_5)
        Me.Controls.Add(Me.lblStatP2_6)
        Me.Controls.Add(Me.lblStatP2_7)
        Me.Controls.Add(Me.lblStatP2_8)
        Me.Controls.Add(Me.lblStatP2_3)
        Me.Controls.Add(Me.lblStatP2_2)
        Me.Controls.Add(Me.lblStatP2_1)
        Me.Controls.Add(Me.lblStatLabelP2_18)
        Me.Controls.Add(Me.lblStatLabelP2_17)
        Me.Controls.Add(Me.lblStatLabelP2_16)
        Me.Controls.Add(Me.lblStatLabelP2_15)
        Me.Controls.Add(Me.lblStatLabelP2_14)
        Me.Controls.Add(Me.lblStatLabelP2_13)
        Me.Controls.Add(Me.lblStatLabelP2_12)
        Me.Controls.Add(Me.lblStatLabelP2_11)
        Me.Controls.Add(Me.lblStatLabelP2_10)
        Me.Controls.Add(Me.lblStatLabelP2_9)
        Me.Controls.Add(Me.lblStatLabelP2_8)
        Me.Controls.Add(Me.lblStatLabelP2_7)
        Me.Controls.Add(Me.lblStatLabelP2_6)
        Me.Controls.Add(Me.lblStatLabelP2_5)
        Me.Controls.Add(Me.lblStatLabelP2_4)
        Me.Controls.Add(Me.lblStatLabelP2_3)
        Me.Controls.Add(Me.lblStatLabelP2_2)
        Me.Controls.Add(Me.lblStatLabelP2_1)
        Me.Controls.Add(Me.lblStatP2Result_18)
        Me.Controls.Add(Me.lblStatP2Result_17)
        Me.Controls.Add(Me.lblStatP2Result_16)
        Me.Controls.Add(Me.lblStatP2Result_15)
        Me.Controls.Add(Me.lblStatP2Result_14)
        Me.Controls.Add(Me.lblStatP2Result_13)
        Me.Controls.Add(Me.lblStatP2Result_12)
        Me.Controls.Add(Me.lblStatP2Result_11)
        Me.Controls.Add(Me.lblStatP2Result_10)
        Me.Controls.Add(Me.lblStatP2Result_9)
        Me.Controls.Add(Me.lblStatP2Result_8)
        Me.Controls.Add(Me.lblStatP2Result_7)
        Me.Controls.Add(Me.lblStatP2Result_6)
        Me.Controls.Add(Me.lblStatP2Result_5)
        Me.Controls.Add(Me.lblStatP2Result_4)
        Me.Controls.Add(Me.lblStatP2Result_3)
        Me.Controls.Add(Me.lblStatP2Result_2)
        Me.Controls.Add(Me.lblStatP2Result_1)
        Me.Controls.Add(Me.cmbPlayer3)
        Me.Controls.Add(Me.lblConditionP3Label)
        Me.Controls.Add(Me.lblStatP3_17)
        Me.Controls.Add(Me.lblStatP3_18)
        Me.Controls.Add(Me.lblStatP3_14)
        Me.Controls.Add(Me.lblStatP3_15)
        Me.Controls.Add(Me.lblStatP3_16)
        Me.Controls.Add(Me.lblStatP3_9)
        Me.Controls.Add(Me.lblStatP3_10)
        Me.Controls.Add(Me.lblStatP3_11)
        Me.Controls.Add(Me.lblStatP3_12)
        Me.Controls.Add(Me.lblStatP3_13)
        Me.Controls.Add(Me.lblStatP3_4)
        Me.Controls.Add(Me.lblStatP3_5)
        Me.Controls.Add(Me.lblStatP3_6)
        Me.Controls.Add(Me.lblStatP3_7)
        Me.Controls.Add(Me.lblStatP3_8)
        Me.Controls.Add(Me.lblStatP3_3)
        Me.Controls.Add(Me.lblStatP3_2)
        Me.Controls.Add(Me.lblStatP3_1)
        Me.Controls.Add(Me.lblStatLabelP3_18)
        Me.Controls.Add(Me.lblStatLabelP3_17)
        Me.Controls.Add(Me.lblStatLabelP3_16)
        Me.Controls.Add(Me.lblStatLabelP3_15)
        Me.Controls.Add(Me.lblStatLabelP3_14)
        Me.Controls.Add(Me.lblStatLabelP3_13)
        Me.Controls.Add(Me.lblStatLabelP3_12)
        Me.Controls.Add(Me.lblStatLabelP3_11)
        Me.Controls.Add(Me.lblStatLabelP3_10)
        Me.Controls.Add(Me.lblStatLabelP3_9)
        Me.Controls.Add(Me.lblStatLabelP3_8)
        Me.Controls.Add(Me.lblStatLabelP3_7)
        Me.Controls.Add(Me.lblStatLabelP3_6)
        Me.Controls.Add(Me.lblStatLabelP3_5)
        Me.Controls.Add(Me.lblStatLabelP3_4)
        Me.Controls.Add(Me.lblStatLabelP3_3)
        Me.Controls.Add(Me.lblStatLabelP3_2)
        Me.Controls.Add(Me.lblStatLabelP3_1)
        Me.Controls.Add(Me.lblStatP3Result_18)
        Me.Controls.Add(Me.lblStatP3Result_17)
        Me.Controls.Add(Me.lblStatP3Result_16)
        Me.Controls.Add(Me.lblStatP3Result_15)
        Me.Controls.Add(Me.lblStatP3Result_14)
        Me.Controls.Add(Me.lblStatP3Result_13)
        Me.Controls.Add(Me.lblStatP3Result_12)
        Me.Controls.Add(Me.lblStatP3Result_11)
        Me.Controls.Add(Me.lblStatP3Result_10)
        Me.Controls.Add(Me.lblStatP3Result_9)
        Me.Controls.Add(Me.lblStatP3Result_8)
        Me.Controls.Add(Me.lblStatP3Result_7)
        Me.Controls.Add(Me.lblStatP3Result_6)
        Me.Controls.Add(Me.lblStatP3Result_5)
        Me.Controls.Add(Me.lblStatP3Result_4)
        Me.Controls.Add(Me.lblStatP3Result_3)
        Me.Controls.Add(Me.lblStatP3Result_2)
        Me.Controls.Add(Me.lblStatP3Result_1)
        Me.Controls.Add(Me.lblConditionResultP3)
        Me.Controls.Add(Me.cmbPlayer4)
        Me.Controls.Add(Me.lblConditionP4Label)
        Me.Controls.Add(Me.lblStatP4_17)
        Me.Controls.Add(Me.lblStatP4_18)
        Me.Controls.Add(Me.lblStatP4_14)
        Me.Controls.Add(Me.lblStatP4_15)
        Me.Controls.Add(Me.lblStatP4_16)
        Me.Controls.Add(Me.lblStatP4_9)
        Me.Controls.Add(Me.lblStatP4_10)
        Me.Controls.Add(Me.lblStatP4_11)
        Me.Controls.Add(Me.lblStatP4_12)
        Me.Controls.Add(Me.lblStatP4_13)
        Me.Controls.Add(Me.lblStatP4_4)
        Me.Controls.Add(Me.lblStatP4_5)
        Me.Controls.Add(Me.lblStatP4_6)
        Me.Controls.Add(Me.lblStatP4_7)
        Me.Controls.Add(Me.lblStatP4_8)
        Me.Controls.Add(Me.lblStatP4_3)
        Me.Controls.Add(Me.lblStatP4_2)
        Me.Controls.Add(Me.lblStatP4_1)
        Me.Controls.Add(Me.lblStatLabelP4_18)
        Me.Controls.Add(Me.lblStatLabelP4_17)
        Me.Controls.Add(Me.lblStatLabelP4_16)
        Me.Controls.Add(Me.lblStatLabelP4_15)
        Me.Controls.Add(Me.lblStatLabelP4_14)
        Me.Controls.Add(Me.lblStatLabelP4_13)
        Me.Controls.Add(Me.lblStatLabelP4_12)
        Me.Controls.Add(Me.lblStatLabelP4_11)
        Me.Controls.Add(Me.lblStatLabelP4_10)
        Me.Controls.Add(Me.lblStatLabelP4_9)
        Me.Controls.Add(Me.lblStatLabelP4_8)
        Me.Controls.Add(Me.lblStatLabelP4_7)
        Me.Controls.Add(Me.lblStatLabelP4_6)
        Me.Controls.Add(Me.lblStatLabelP4_5)
        Me.Controls.Add(Me.lblStatLabelP4_4)
        Me.Controls.Add(Me.lblStatLabelP4_3)
        Me.Controls.Add(Me.lblStatLabelP4_2)
        Me.Controls.Add(Me.lblStatLabelP4_1)
        Me.Controls.Add(Me.lblStatP4Result_18)
        Me.Controls.Add(Me.lblStatP4Result_17)
        Me.Controls.Add(Me.lblStatP4Result_16)
        Me.Controls.Add(Me.lblStatP4Result_15)
        Me.Controls.Add(Me.lblStatP4Result_14)
        Me.Controls.Add(Me.lblStatP4Result_13)
        Me.Controls.Add(Me.lblStatP4Result_12)
        Me.Controls.Add(Me.lblStatP4Result_11)
        Me.Controls.Add(Me.lblStatP4Result_10)
        Me.Controls.Add(Me.lblStatP4Result_9)
        Me.Controls.Add(Me.lblStatP4Result_8)
        Me.Controls.Add(Me.lblStatP4Result_7)
        Me.Controls.Add(Me.lblStatP4Result_6)
        Me.Controls.Add(Me.lblStatP4Result_5)
        Me.Controls.Add(Me.lblStatP4Result_4)
        Me.Controls.Add(Me.lblStatP4Result_3)
        Me.Controls.Add(Me.lblStatP4Result_2)
        Me.Controls.Add(Me.lblStatP4Result_1)
        Me.Controls.Add(Me.lblConditionResultP4)
        Me.Controls.Add(Me.lblNameP3Label)
        Me.Controls.Add(Me.lblNameP4Label)
        Me.Controls.Add(Me.cmdExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPlayersCompareSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
