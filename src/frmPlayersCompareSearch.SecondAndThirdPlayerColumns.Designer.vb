Partial Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.lblStatLabelP3_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_11.Location = New System.Drawing.Point(762, 204)
        Me.lblStatLabelP3_11.Name = "lblStatLabelP3_11"
        Me.lblStatLabelP3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_11.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_11.TabIndex = 300
        Me.lblStatLabelP3_11.Text = "ST"
        Me.lblStatLabelP3_11.Visible = False
        '
        'lblStatLabelP3_10
        '
        Me.lblStatLabelP3_10.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_10.Location = New System.Drawing.Point(738, 204)
        Me.lblStatLabelP3_10.Name = "lblStatLabelP3_10"
        Me.lblStatLabelP3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_10.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_10.TabIndex = 299
        Me.lblStatLabelP3_10.Text = "ST"
        Me.lblStatLabelP3_10.Visible = False
        '
        'lblStatLabelP3_9
        '
        Me.lblStatLabelP3_9.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_9.Location = New System.Drawing.Point(714, 204)
        Me.lblStatLabelP3_9.Name = "lblStatLabelP3_9"
        Me.lblStatLabelP3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_9.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_9.TabIndex = 298
        Me.lblStatLabelP3_9.Text = "ST"
        Me.lblStatLabelP3_9.Visible = False
        '
        'lblStatLabelP3_8
        '
        Me.lblStatLabelP3_8.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_8.Location = New System.Drawing.Point(690, 204)
        Me.lblStatLabelP3_8.Name = "lblStatLabelP3_8"
        Me.lblStatLabelP3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_8.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_8.TabIndex = 297
        Me.lblStatLabelP3_8.Text = "ST"
        Me.lblStatLabelP3_8.Visible = False
        '
        'lblStatLabelP3_7
        '
        Me.lblStatLabelP3_7.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_7.Location = New System.Drawing.Point(666, 204)
        Me.lblStatLabelP3_7.Name = "lblStatLabelP3_7"
        Me.lblStatLabelP3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_7.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_7.TabIndex = 296
        Me.lblStatLabelP3_7.Text = "ST"
        Me.lblStatLabelP3_7.Visible = False
        '
        'lblStatLabelP3_6
        '
        Me.lblStatLabelP3_6.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_6.Location = New System.Drawing.Point(642, 204)
        Me.lblStatLabelP3_6.Name = "lblStatLabelP3_6"
        Me.lblStatLabelP3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_6.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_6.TabIndex = 295
        Me.lblStatLabelP3_6.Text = "ST"
        Me.lblStatLabelP3_6.Visible = False
        '
        'lblStatLabelP3_5
        '
        Me.lblStatLabelP3_5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_5.Location = New System.Drawing.Point(618, 204)
        Me.lblStatLabelP3_5.Name = "lblStatLabelP3_5"
        Me.lblStatLabelP3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_5.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_5.TabIndex = 294
        Me.lblStatLabelP3_5.Text = "ST"
        Me.lblStatLabelP3_5.Visible = False
        '
        'lblStatLabelP3_4
        '
        Me.lblStatLabelP3_4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_4.Location = New System.Drawing.Point(594, 204)
        Me.lblStatLabelP3_4.Name = "lblStatLabelP3_4"
        Me.lblStatLabelP3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_4.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_4.TabIndex = 293
        Me.lblStatLabelP3_4.Text = "ST"
        Me.lblStatLabelP3_4.Visible = False
        '
        'lblStatLabelP3_3
        '
        Me.lblStatLabelP3_3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_3.Location = New System.Drawing.Point(570, 204)
        Me.lblStatLabelP3_3.Name = "lblStatLabelP3_3"
        Me.lblStatLabelP3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_3.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_3.TabIndex = 292
        Me.lblStatLabelP3_3.Text = "ST"
        Me.lblStatLabelP3_3.Visible = False
        '
        'lblStatLabelP3_2
        '
        Me.lblStatLabelP3_2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_2.Location = New System.Drawing.Point(546, 204)
        Me.lblStatLabelP3_2.Name = "lblStatLabelP3_2"
        Me.lblStatLabelP3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_2.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_2.TabIndex = 291
        Me.lblStatLabelP3_2.Text = "ST"
        Me.lblStatLabelP3_2.Visible = False
        '
        'lblStatLabelP3_1
        '
        Me.lblStatLabelP3_1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP3_1.Location = New System.Drawing.Point(522, 204)
        Me.lblStatLabelP3_1.Name = "lblStatLabelP3_1"
        Me.lblStatLabelP3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP3_1.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP3_1.TabIndex = 290
        Me.lblStatLabelP3_1.Text = "ST"
        Me.lblStatLabelP3_1.Visible = False
        '
        'cmbPlayer3
        '
        Me.cmbPlayer3.Enabled = False
        Me.cmbPlayer3.FormattingEnabled = True
        Me.cmbPlayer3.Location = New System.Drawing.Point(337, 222)
        Me.cmbPlayer3.Name = "cmbPlayer3"
        Me.cmbPlayer3.Size = New System.Drawing.Size(140, 21)
        Me.cmbPlayer3.Sorted = True
        Me.cmbPlayer3.TabIndex = 329
        Me.cmbPlayer3.Text = "Select Player #2"
        '
        'lblNameP3Label
        '
        Me.lblNameP3Label.BackColor = System.Drawing.SystemColors.Control
        Me.lblNameP3Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNameP3Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameP3Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameP3Label.Location = New System.Drawing.Point(339, 204)
        Me.lblNameP3Label.Name = "lblNameP3Label"
        Me.lblNameP3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNameP3Label.Size = New System.Drawing.Size(138, 17)
        Me.lblNameP3Label.TabIndex = 330
        Me.lblNameP3Label.Text = "Player #2"
        Me.lblNameP3Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStatP3Result_17
        '
        Me.lblStatP3Result_17.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_17.Location = New System.Drawing.Point(906, 247)
        Me.lblStatP3Result_17.Name = "lblStatP3Result_17"
        Me.lblStatP3Result_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_17.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_17.TabIndex = 326
        Me.lblStatP3Result_17.Text = "ST"
        Me.lblStatP3Result_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_17.Visible = False
        '
        'lblStatP3Result_18
        '
        Me.lblStatP3Result_18.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_18.Location = New System.Drawing.Point(930, 247)
        Me.lblStatP3Result_18.Name = "lblStatP3Result_18"
        Me.lblStatP3Result_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_18.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_18.TabIndex = 325
        Me.lblStatP3Result_18.Text = "ST"
        Me.lblStatP3Result_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_18.Visible = False
        '
        'lblStatP3Result_14
        '
        Me.lblStatP3Result_14.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_14.Location = New System.Drawing.Point(834, 247)
        Me.lblStatP3Result_14.Name = "lblStatP3Result_14"
        Me.lblStatP3Result_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_14.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_14.TabIndex = 324
        Me.lblStatP3Result_14.Text = "ST"
        Me.lblStatP3Result_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_14.Visible = False
        '
        'lblStatP3Result_15
        '
        Me.lblStatP3Result_15.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_15.Location = New System.Drawing.Point(858, 247)
        Me.lblStatP3Result_15.Name = "lblStatP3Result_15"
        Me.lblStatP3Result_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_15.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_15.TabIndex = 323
        Me.lblStatP3Result_15.Text = "ST"
        Me.lblStatP3Result_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_15.Visible = False
        '
        'lblStatP3Result_16
        '
        Me.lblStatP3Result_16.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_16.Location = New System.Drawing.Point(882, 247)
        Me.lblStatP3Result_16.Name = "lblStatP3Result_16"
        Me.lblStatP3Result_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_16.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_16.TabIndex = 322
        Me.lblStatP3Result_16.Text = "ST"
        Me.lblStatP3Result_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_16.Visible = False
        '
        'lblStatP3Result_9
        '
        Me.lblStatP3Result_9.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_9.Location = New System.Drawing.Point(714, 247)
        Me.lblStatP3Result_9.Name = "lblStatP3Result_9"
        Me.lblStatP3Result_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_9.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_9.TabIndex = 321
        Me.lblStatP3Result_9.Text = "ST"
        Me.lblStatP3Result_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_9.Visible = False
        '
        'lblStatP3Result_10
        '
        Me.lblStatP3Result_10.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_10.Location = New System.Drawing.Point(738, 247)
        Me.lblStatP3Result_10.Name = "lblStatP3Result_10"
        Me.lblStatP3Result_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_10.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_10.TabIndex = 320
        Me.lblStatP3Result_10.Text = "ST"
        Me.lblStatP3Result_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_10.Visible = False
        '
        'lblStatP3Result_11
        '
        Me.lblStatP3Result_11.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_11.Location = New System.Drawing.Point(762, 247)
        Me.lblStatP3Result_11.Name = "lblStatP3Result_11"
        Me.lblStatP3Result_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_11.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_11.TabIndex = 319
        Me.lblStatP3Result_11.Text = "ST"
        Me.lblStatP3Result_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_11.Visible = False
        '
        'lblStatP3Result_12
        '
        Me.lblStatP3Result_12.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_12.Location = New System.Drawing.Point(786, 247)
        Me.lblStatP3Result_12.Name = "lblStatP3Result_12"
        Me.lblStatP3Result_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_12.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_12.TabIndex = 318
        Me.lblStatP3Result_12.Text = "ST"
        Me.lblStatP3Result_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_12.Visible = False
        '
        'lblStatP3Result_13
        '
        Me.lblStatP3Result_13.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_13.Location = New System.Drawing.Point(810, 247)
        Me.lblStatP3Result_13.Name = "lblStatP3Result_13"
        Me.lblStatP3Result_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_13.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_13.TabIndex = 317
        Me.lblStatP3Result_13.Text = "ST"
        Me.lblStatP3Result_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_13.Visible = False
        '
        'lblStatP3Result_4
        '
        Me.lblStatP3Result_4.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_4.Location = New System.Drawing.Point(594, 247)
        Me.lblStatP3Result_4.Name = "lblStatP3Result_4"
        Me.lblStatP3Result_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_4.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_4.TabIndex = 316
        Me.lblStatP3Result_4.Text = "ST"
        Me.lblStatP3Result_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_4.Visible = False
        '
        'lblStatP3Result_5
        '
        Me.lblStatP3Result_5.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_5.Location = New System.Drawing.Point(618, 247)
        Me.lblStatP3Result_5.Name = "lblStatP3Result_5"
        Me.lblStatP3Result_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_5.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_5.TabIndex = 315
        Me.lblStatP3Result_5.Text = "ST"
        Me.lblStatP3Result_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_5.Visible = False
        '
        'lblStatP3Result_6
        '
        Me.lblStatP3Result_6.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_6.Location = New System.Drawing.Point(642, 247)
        Me.lblStatP3Result_6.Name = "lblStatP3Result_6"
        Me.lblStatP3Result_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_6.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_6.TabIndex = 314
        Me.lblStatP3Result_6.Text = "ST"
        Me.lblStatP3Result_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_6.Visible = False
        '
        'lblStatP3Result_7
        '
        Me.lblStatP3Result_7.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_7.Location = New System.Drawing.Point(666, 247)
        Me.lblStatP3Result_7.Name = "lblStatP3Result_7"
        Me.lblStatP3Result_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_7.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_7.TabIndex = 313
        Me.lblStatP3Result_7.Text = "ST"
        Me.lblStatP3Result_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_7.Visible = False
        '
        'lblStatP3Result_8
        '
        Me.lblStatP3Result_8.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_8.Location = New System.Drawing.Point(690, 247)
        Me.lblStatP3Result_8.Name = "lblStatP3Result_8"
        Me.lblStatP3Result_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_8.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_8.TabIndex = 312
        Me.lblStatP3Result_8.Text = "ST"
        Me.lblStatP3Result_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_8.Visible = False
        '
        'lblStatP3Result_3
        '
        Me.lblStatP3Result_3.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_3.Location = New System.Drawing.Point(570, 247)
        Me.lblStatP3Result_3.Name = "lblStatP3Result_3"
        Me.lblStatP3Result_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_3.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_3.TabIndex = 311
        Me.lblStatP3Result_3.Text = "ST"
        Me.lblStatP3Result_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_3.Visible = False
        '
        'lblStatP3Result_2
        '
        Me.lblStatP3Result_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_2.Location = New System.Drawing.Point(546, 247)
        Me.lblStatP3Result_2.Name = "lblStatP3Result_2"
        Me.lblStatP3Result_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_2.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_2.TabIndex = 310
        Me.lblStatP3Result_2.Text = "ST"
        Me.lblStatP3Result_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_2.Visible = False
        '
        'lblStatP3Result_1
        '
        Me.lblStatP3Result_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP3Result_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP3Result_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP3Result_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP3Result_1.Location = New System.Drawing.Point(522, 247)
        Me.lblStatP3Result_1.Name = "lblStatP3Result_1"
        Me.lblStatP3Result_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP3Result_1.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP3Result_1.TabIndex = 309
        Me.lblStatP3Result_1.Text = "ST"
        Me.lblStatP3Result_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP3Result_1.Visible = False
        '
        'lblConditionResultP3
        '
        Me.lblConditionResultP3.BackColor = System.Drawing.SystemColors.Window
        Me.lblConditionResultP3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionResultP3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionResultP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblConditionResultP3.Location = New System.Drawing.Point(483, 247)
        Me.lblConditionResultP3.Name = "lblConditionResultP3"
        Me.lblConditionResultP3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionResultP3.Size = New System.Drawing.Size(42, 20)
        Me.lblConditionResultP3.TabIndex = 333
        Me.lblConditionResultP3.Text = "100"
        Me.lblConditionResultP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionResultP3.Visible = False
        '
        'lblConditionP4Label
        '
        Me.lblConditionP4Label.BackColor = System.Drawing.SystemColors.Control
        Me.lblConditionP4Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP4Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP4Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConditionP4Label.Location = New System.Drawing.Point(486, 290)
        Me.lblConditionP4Label.Name = "lblConditionP4Label"
        Me.lblConditionP4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP4Label.Size = New System.Drawing.Size(34, 17)
        Me.lblConditionP4Label.TabIndex = 327
        Me.lblConditionP4Label.Text = "CON"
        Me.lblConditionP4Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionP4Label.Visible = False
        '
        'lblStatP4_17
        '
        Me.lblStatP4_17.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_17.Location = New System.Drawing.Point(906, 308)
        Me.lblStatP4_17.Name = "lblStatP4_17"
        Me.lblStatP4_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_17.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_17.TabIndex = 326
        Me.lblStatP4_17.Text = "ST"
        Me.lblStatP4_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_17.Visible = False
        '
        'lblStatP4_18
        '
        Me.lblStatP4_18.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_18.Location = New System.Drawing.Point(930, 308)
        Me.lblStatP4_18.Name = "lblStatP4_18"
        Me.lblStatP4_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_18.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_18.TabIndex = 325
        Me.lblStatP4_18.Text = "ST"
        Me.lblStatP4_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_18.Visible = False
        '
        'lblStatP4_14
        '
        Me.lblStatP4_14.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_14.Location = New System.Drawing.Point(834, 308)
        Me.lblStatP4_14.Name = "lblStatP4_14"
        Me.lblStatP4_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_14.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_14.TabIndex = 324
        Me.lblStatP4_14.Text = "ST"
        Me.lblStatP4_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_14.Visible = False
        '
        'lblStatP4_15
        '
        Me.lblStatP4_15.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_15.Location = New System.Drawing.Point(858, 308)
        Me.lblStatP4_15.Name = "lblStatP4_15"
        Me.lblStatP4_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_15.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_15.TabIndex = 323
        Me.lblStatP4_15.Text = "ST"
        Me.lblStatP4_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_15.Visible = False
        '
        'lblStatP4_16
        '
        Me.lblStatP4_16.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_16.Location = New System.Drawing.Point(882, 308)
        Me.lblStatP4_16.Name = "lblStatP4_16"
        Me.lblStatP4_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_16.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_16.TabIndex = 322
        Me.lblStatP4_16.Text = "ST"
        Me.lblStatP4_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_16.Visible = False
        '
        'lblStatP4_9
        '
        Me.lblStatP4_9.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_9.Location = New System.Drawing.Point(714, 308)
        Me.lblStatP4_9.Name = "lblStatP4_9"
        Me.lblStatP4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_9.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_9.TabIndex = 321
        Me.lblStatP4_9.Text = "ST"
        Me.lblStatP4_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_9.Visible = False
        '
        'lblStatP4_10
        '
        Me.lblStatP4_10.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_10.Location = New System.Drawing.Point(738, 308)
        Me.lblStatP4_10.Name = "lblStatP4_10"
        Me.lblStatP4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_10.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_10.TabIndex = 320
        Me.lblStatP4_10.Text = "ST"
        Me.lblStatP4_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_10.Visible = False
        '
        'lblStatP4_11
        '
        Me.lblStatP4_11.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_11.Location = New System.Drawing.Point(762, 308)
        Me.lblStatP4_11.Name = "lblStatP4_11"
        Me.lblStatP4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_11.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_11.TabIndex = 319
        Me.lblStatP4_11.Text = "ST"
        Me.lblStatP4_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_11.Visible = False
        '
        'lblStatP4_12
        '
        Me.lblStatP4_12.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_12.Location = New System.Drawing.Point(786, 308)
        Me.lblStatP4_12.Name = "lblStatP4_12"
        Me.lblStatP4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_12.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_12.TabIndex = 318
        Me.lblStatP4_12.Text = "ST"
        Me.lblStatP4_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_12.Visible = False
        '
        'lblStatP4_13
        '
        Me.lblStatP4_13.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_13.Location = New System.Drawing.Point(810, 308)
        Me.lblStatP4_13.Name = "lblStatP4_13"
        Me.lblStatP4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_13.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_13.TabIndex = 317
        Me.lblStatP4_13.Text = "ST"
        Me.lblStatP4_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_13.Visible = False
        '
        'lblStatP4_4
        '
        Me.lblStatP4_4.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_4.Location = New System.Drawing.Point(594, 308)
        Me.lblStatP4_4.Name = "lblStatP4_4"
        Me.lblStatP4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_4.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_4.TabIndex = 316
        Me.lblStatP4_4.Text = "ST"
        Me.lblStatP4_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_4.Visible = False
        '
        'lblStatP4_5
        '
        Me.lblStatP4_5.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_5.Location = New System.Drawing.Point(618, 308)
        Me.lblStatP4_5.Name = "lblStatP4_5"
        Me.lblStatP4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_5.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_5.TabIndex = 315
        Me.lblStatP4_5.Text = "ST"
        Me.lblStatP4_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_5.Visible = False
        '
        'lblStatP4_6
        '
        Me.lblStatP4_6.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_6.Location = New System.Drawing.Point(642, 308)
        Me.lblStatP4_6.Name = "lblStatP4_6"
        Me.lblStatP4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_6.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_6.TabIndex = 314
        Me.lblStatP4_6.Text = "ST"
        Me.lblStatP4_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_6.Visible = False
        '
        'lblStatP4_7
        '
        Me.lblStatP4_7.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_7.Location = New System.Drawing.Point(666, 308)
        Me.lblStatP4_7.Name = "lblStatP4_7"
        Me.lblStatP4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_7.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_7.TabIndex = 313
        Me.lblStatP4_7.Text = "ST"
        Me.lblStatP4_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_7.Visible = False
        '
        'lblStatP4_8
        '
        Me.lblStatP4_8.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_8.Location = New System.Drawing.Point(690, 308)
        Me.lblStatP4_8.Name = "lblStatP4_8"
        Me.lblStatP4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_8.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_8.TabIndex = 312
        Me.lblStatP4_8.Text = "ST"
        Me.lblStatP4_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_8.Visible = False
        '
        'lblStatP4_3
        '
        Me.lblStatP4_3.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_3.Location = New System.Drawing.Point(570, 308)
        Me.lblStatP4_3.Name = "lblStatP4_3"
        Me.lblStatP4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_3.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_3.TabIndex = 311
        Me.lblStatP4_3.Text = "ST"
        Me.lblStatP4_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_3.Visible = False
        '
        'lblStatP4_2
        '
        Me.lblStatP4_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_2.Location = New System.Drawing.Point(546, 308)
        Me.lblStatP4_2.Name = "lblStatP4_2"
        Me.lblStatP4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_2.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_2.TabIndex = 310
        Me.lblStatP4_2.Text = "ST"
        Me.lblStatP4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_2.Visible = False
        '
        'lblStatP4_1
        '
        Me.lblStatP4_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4_1.Location = New System.Drawing.Point(522, 308)
        Me.lblStatP4_1.Name = "lblStatP4_1"
        Me.lblStatP4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4_1.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4_1.TabIndex = 309
        Me.lblStatP4_1.Text = "ST"
        Me.lblStatP4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4_1.Visible = False
        '
        'lblStatLabelP4_18
        '
        Me.lblStatLabelP4_18.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_18.Location = New System.Drawing.Point(930, 290)
        Me.lblStatLabelP4_18.Name = "lblStatLabelP4_18"
        Me.lblStatLabelP4_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_18.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_18.TabIndex = 308
        Me.lblStatLabelP4_18.Text = "ST"
        Me.lblStatLabelP4_18.Visible = False
        '
        'lblStatLabelP4_17
        '
        Me.lblStatLabelP4_17.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_17.Location = New System.Drawing.Point(906, 290)
        Me.lblStatLabelP4_17.Name = "lblStatLabelP4_17"
        Me.lblStatLabelP4_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_17.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_17.TabIndex = 307
        Me.lblStatLabelP4_17.Text = "ST"
        Me.lblStatLabelP4_17.Visible = False
        '
        'lblStatLabelP4_16
        '
        Me.lblStatLabelP4_16.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_16.Location = New System.Drawing.Point(882, 290)
        Me.lblStatLabelP4_16.Name = "lblStatLabelP4_16"
        Me.lblStatLabelP4_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_16.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_16.TabIndex = 305
        Me.lblStatLabelP4_16.Text = "ST"
        Me.lblStatLabelP4_16.Visible = False
        '
        'lblStatLabelP4_15
        '
        Me.lblStatLabelP4_15.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_15.Location = New System.Drawing.Point(858, 290)
        Me.lblStatLabelP4_15.Name = "lblStatLabelP4_15"
        Me.lblStatLabelP4_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_15.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_15.TabIndex = 304
        Me.lblStatLabelP4_15.Text = "ST"
        Me.lblStatLabelP4_15.Visible = False
        '
        'lblStatLabelP4_14
        '
        Me.lblStatLabelP4_14.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_14.Location = New System.Drawing.Point(834, 290)
        Me.lblStatLabelP4_14.Name = "lblStatLabelP4_14"
        Me.lblStatLabelP4_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_14.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_14.TabIndex = 303
        Me.lblStatLabelP4_14.Text = "ST"
        Me.lblStatLabelP4_14.Visible = False
        '
        'lblStatLabelP4_13
        '
        Me.lblStatLabelP4_13.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_13.Location = New System.Drawing.Point(810, 290)
        Me.lblStatLabelP4_13.Name = "lblStatLabelP4_13"
        Me.lblStatLabelP4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_13.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_13.TabIndex = 302
        Me.lblStatLabelP4_13.Text = "ST"
        Me.lblStatLabelP4_13.Visible = False
        '
        'lblStatLabelP4_12
        '
        Me.lblStatLabelP4_12.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_12.Location = New System.Drawing.Point(786, 290)
        Me.lblStatLabelP4_12.Name = "lblStatLabelP4_12"
        Me.lblStatLabelP4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_12.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_12.TabIndex = 301
        Me.lblStatLabelP4_12.Text = "ST"
        Me.lblStatLabelP4_12.Visible = False
        '
        'lblStatLabelP4_11
        '
        Me.lblStatLabelP4_11.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_11.Location = New System.Drawing.Point(762, 290)
        Me.lblStatLabelP4_11.Name = "lblStatLabelP4_11"
        Me.lblStatLabelP4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_11.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_11.TabIndex = 300
        Me.lblStatLabelP4_11.Text = "ST"
        Me.lblStatLabelP4_11.Visible = False
        '
        'lblStatLabelP4_10
        '
        Me.lblStatLabelP4_10.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_10.Location = New System.Drawing.Point(738, 290)
        Me.lblStatLabelP4_10.Name = "lblStatLabelP4_10"
        Me.lblStatLabelP4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_10.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_10.TabIndex = 299
        Me.lblStatLabelP4_10.Text = "ST"
        Me.lblStatLabelP4_10.Visible = False
        '
        'lblStatLabelP4_9
        '
        Me.lblStatLabelP4_9.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_9.Location = New System.Drawing.Point(714, 290)
        Me.lblStatLabelP4_9.Name = "lblStatLabelP4_9"
        Me.lblStatLabelP4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_9.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_9.TabIndex = 298
        Me.lblStatLabelP4_9.Text = "ST"
        Me.lblStatLabelP4_9.Visible = False
        '
        'lblStatLabelP4_8
        '
        Me.lblStatLabelP4_8.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_8.Location = New System.Drawing.Point(690, 290)
        Me.lblStatLabelP4_8.Name = "lblStatLabelP4_8"
        Me.lblStatLabelP4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_8.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_8.TabIndex = 297
        Me.lblStatLabelP4_8.Text = "ST"
        Me.lblStatLabelP4_8.Visible = False
        '
        'lblStatLabelP4_7
        '
        Me.lblStatLabelP4_7.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_7.Location = New System.Drawing.Point(666, 290)
        Me.lblStatLabelP4_7.Name = "lblStatLabelP4_7"
        Me.lblStatLabelP4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_7.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_7.TabIndex = 296
        Me.lblStatLabelP4_7.Text = "ST"
        Me.lblStatLabelP4_7.Visible = False
        '
        'lblStatLabelP4_6
        '
        Me.lblStatLabelP4_6.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_6.Location = New System.Drawing.Point(642, 290)
        Me.lblStatLabelP4_6.Name = "lblStatLabelP4_6"
        Me.lblStatLabelP4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_6.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_6.TabIndex = 295
        Me.lblStatLabelP4_6.Text = "ST"
        Me.lblStatLabelP4_6.Visible = False
        '
        'lblStatLabelP4_5
        '
        Me.lblStatLabelP4_5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_5.Location = New System.Drawing.Point(618, 290)
        Me.lblStatLabelP4_5.Name = "lblStatLabelP4_5"
        Me.lblStatLabelP4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_5.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_5.TabIndex = 294
        Me.lblStatLabelP4_5.Text = "ST"
        Me.lblStatLabelP4_5.Visible = False
        '
        'lblStatLabelP4_4
        '
        Me.lblStatLabelP4_4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_4.Location = New System.Drawing.Point(594, 290)
        Me.lblStatLabelP4_4.Name = "lblStatLabelP4_4"
        Me.lblStatLabelP4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_4.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_4.TabIndex = 293
        Me.lblStatLabelP4_4.Text = "ST"
        Me.lblStatLabelP4_4.Visible = False
        '
        'lblStatLabelP4_3
        '
        Me.lblStatLabelP4_3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_3.Location = New System.Drawing.Point(570, 290)
        Me.lblStatLabelP4_3.Name = "lblStatLabelP4_3"
        Me.lblStatLabelP4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_3.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_3.TabIndex = 292
        Me.lblStatLabelP4_3.Text = "ST"
        Me.lblStatLabelP4_3.Visible = False
        '
        'lblStatLabelP4_2
        '
        Me.lblStatLabelP4_2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_2.Location = New System.Drawing.Point(546, 290)
        Me.lblStatLabelP4_2.Name = "lblStatLabelP4_2"
        Me.lblStatLabelP4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_2.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_2.TabIndex = 291
        Me.lblStatLabelP4_2.Text = "ST"
        Me.lblStatLabelP4_2.Visible = False
        '
        'lblStatLabelP4_1
        '
        Me.lblStatLabelP4_1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP4_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP4_1.Location = New System.Drawing.Point(522, 290)
        Me.lblStatLabelP4_1.Name = "lblStatLabelP4_1"
        Me.lblStatLabelP4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP4_1.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP4_1.TabIndex = 290
        Me.lblStatLabelP4_1.Text = "ST"
        Me.lblStatLabelP4_1.Visible = False
        '
        'cmbPlayer4
        '
        Me.cmbPlayer4.Enabled = False
        Me.cmbPlayer4.FormattingEnabled = True
        Me.cmbPlayer4.Location = New System.Drawing.Point(337, 308)
        Me.cmbPlayer4.Name = "cmbPlayer4"
        Me.cmbPlayer4.Size = New System.Drawing.Size(140, 21)
        Me.cmbPlayer4.Sorted = True
        Me.cmbPlayer4.TabIndex = 329
        Me.cmbPlayer4.Text = "Select Player #3"
        '
        'lblNameP4Label
        '
        Me.lblNameP4Label.BackColor = System.Drawing.SystemColors.Control
        Me.lblNameP4Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNameP4Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameP4Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameP4Label.Location = New System.Drawing.Point(339, 290)
        Me.lblNameP4Label.Name = "lblNameP4Label"
        Me.lblNameP4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNameP4Label.Size = New System.Drawing.Size(138, 17)
        Me.lblNameP4Label.TabIndex = 330
        Me.lblNameP4Label.Text = "Player #3"
        Me.lblNameP4Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStatP4Result_17
        '
        Me.lblStatP4Result_17.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_17.Location = New System.Drawing.Point(906, 333)
        Me.lblStatP4Result_17.Name = "lblStatP4Result_17"
        Me.lblStatP4Result_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP4Result_17.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP4Result_17.TabIndex = 326
        Me.lblStatP4Result_17.Text = "ST"
        Me.lblStatP4Result_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP4Result_17.Visible = False
        '
        'lblStatP4Result_18
        '
        Me.lblStatP4Result_18.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP4Result_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP4Result_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP4Result_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP4Result_18.Location = New System.Drawing.Point(930, 333)
        Me.lblStatP4Result_18.Name = "lblStatP4Result_18"
        Me.lblStatP4Result_18.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub
#End Region
End Class
