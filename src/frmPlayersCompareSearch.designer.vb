Partial Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblConditionP1 = New System.Windows.Forms.Label()
        Me.lblConditionP1Label = New System.Windows.Forms.Label()
        Me.lblStatP1_17 = New System.Windows.Forms.Label()
        Me.lblStatP1_18 = New System.Windows.Forms.Label()
        Me.lblStatP1_14 = New System.Windows.Forms.Label()
        Me.lblStatP1_15 = New System.Windows.Forms.Label()
        Me.lblStatP1_16 = New System.Windows.Forms.Label()
        Me.lblStatP1_9 = New System.Windows.Forms.Label()
        Me.lblStatP1_10 = New System.Windows.Forms.Label()
        Me.lblStatP1_11 = New System.Windows.Forms.Label()
        Me.lblStatP1_12 = New System.Windows.Forms.Label()
        Me.lblStatP1_13 = New System.Windows.Forms.Label()
        Me.lblStatP1_4 = New System.Windows.Forms.Label()
        Me.lblStatP1_5 = New System.Windows.Forms.Label()
        Me.lblStatP1_6 = New System.Windows.Forms.Label()
        Me.lblStatP1_7 = New System.Windows.Forms.Label()
        Me.lblStatP1_8 = New System.Windows.Forms.Label()
        Me.lblStatP1_3 = New System.Windows.Forms.Label()
        Me.lblStatP1_2 = New System.Windows.Forms.Label()
        Me.lblStatP1_1 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_18 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_17 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_16 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_15 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_14 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_13 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_12 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_11 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_10 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_9 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_8 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_7 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_6 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_5 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_4 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_3 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_2 = New System.Windows.Forms.Label()
        Me.lblStatLabelP1_1 = New System.Windows.Forms.Label()
        Me.cmbPlayer1 = New System.Windows.Forms.ComboBox()
        Me.lblConditionP2 = New System.Windows.Forms.Label()
        Me.lblConditionP2Label = New System.Windows.Forms.Label()
        Me.lblStatP2_17 = New System.Windows.Forms.Label()
        Me.lblStatP2_18 = New System.Windows.Forms.Label()
        Me.lblStatP2_14 = New System.Windows.Forms.Label()
        Me.lblStatP2_15 = New System.Windows.Forms.Label()
        Me.lblStatP2_16 = New System.Windows.Forms.Label()
        Me.lblStatP2_9 = New System.Windows.Forms.Label()
        Me.lblStatP2_10 = New System.Windows.Forms.Label()
        Me.lblStatP2_11 = New System.Windows.Forms.Label()
        Me.lblStatP2_12 = New System.Windows.Forms.Label()
        Me.lblStatP2_13 = New System.Windows.Forms.Label()
        Me.lblStatP2_4 = New System.Windows.Forms.Label()
        Me.lblStatP2_5 = New System.Windows.Forms.Label()
        Me.lblStatP2_6 = New System.Windows.Forms.Label()
        Me.lblStatP2_7 = New System.Windows.Forms.Label()
        Me.lblStatP2_8 = New System.Windows.Forms.Label()
        Me.lblStatP2_3 = New System.Windows.Forms.Label()
        Me.lblStatP2_2 = New System.Windows.Forms.Label()
        Me.lblStatP2_1 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_18 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_17 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_16 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_15 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_14 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_13 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_12 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_11 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_10 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_9 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_8 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_7 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_6 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_5 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_4 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_3 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_2 = New System.Windows.Forms.Label()
        Me.lblStatLabelP2_1 = New System.Windows.Forms.Label()
        Me.cmbPlayer2 = New System.Windows.Forms.ComboBox()
        Me.lblNameP2Label = New System.Windows.Forms.Label()
        Me.lblNameP1Label = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_17 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_18 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_14 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_15 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_16 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_9 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_10 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_11 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_12 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_13 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_4 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_5 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_6 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_7 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_8 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_3 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_2 = New System.Windows.Forms.Label()
        Me.lblStatP2Result_1 = New System.Windows.Forms.Label()
        Me.lblConditionResultP2 = New System.Windows.Forms.Label()
        Me.lblConditionP3Label = New System.Windows.Forms.Label()
        Me.lblStatP3_17 = New System.Windows.Forms.Label()
        Me.lblStatP3_18 = New System.Windows.Forms.Label()
        Me.lblStatP3_14 = New System.Windows.Forms.Label()
        Me.lblStatP3_15 = New System.Windows.Forms.Label()
        Me.lblStatP3_16 = New System.Windows.Forms.Label()
        Me.lblStatP3_9 = New System.Windows.Forms.Label()
        Me.lblStatP3_10 = New System.Windows.Forms.Label()
        Me.lblStatP3_11 = New System.Windows.Forms.Label()
        Me.lblStatP3_12 = New System.Windows.Forms.Label()
        Me.lblStatP3_13 = New System.Windows.Forms.Label()
        Me.lblStatP3_4 = New System.Windows.Forms.Label()
        Me.lblStatP3_5 = New System.Windows.Forms.Label()
        Me.lblStatP3_6 = New System.Windows.Forms.Label()
        Me.lblStatP3_7 = New System.Windows.Forms.Label()
        Me.lblStatP3_8 = New System.Windows.Forms.Label()
        Me.lblStatP3_3 = New System.Windows.Forms.Label()
        Me.lblStatP3_2 = New System.Windows.Forms.Label()
        Me.lblStatP3_1 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_18 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_17 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_16 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_15 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_14 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_13 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_12 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_11 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_10 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_9 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_8 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_7 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_6 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_5 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_4 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_3 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_2 = New System.Windows.Forms.Label()
        Me.lblStatLabelP3_1 = New System.Windows.Forms.Label()
        Me.cmbPlayer3 = New System.Windows.Forms.ComboBox()
        Me.lblNameP3Label = New System.Windows.Forms.Label()
        Me.lblStatP3Result_17 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_18 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_14 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_15 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_16 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_9 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_10 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_11 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_12 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_13 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_4 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_5 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_6 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_7 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_8 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_3 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_2 = New System.Windows.Forms.Label()
        Me.lblStatP3Result_1 = New System.Windows.Forms.Label()
        Me.lblConditionResultP3 = New System.Windows.Forms.Label()
        Me.lblConditionP4Label = New System.Windows.Forms.Label()
        Me.lblStatP4_17 = New System.Windows.Forms.Label()
        Me.lblStatP4_18 = New System.Windows.Forms.Label()
        Me.lblStatP4_14 = New System.Windows.Forms.Label()
        Me.lblStatP4_15 = New System.Windows.Forms.Label()
        Me.lblStatP4_16 = New System.Windows.Forms.Label()
        Me.lblStatP4_9 = New System.Windows.Forms.Label()
        Me.lblStatP4_10 = New System.Windows.Forms.Label()
        Me.lblStatP4_11 = New System.Windows.Forms.Label()
        Me.lblStatP4_12 = New System.Windows.Forms.Label()
        Me.lblStatP4_13 = New System.Windows.Forms.Label()
        Me.lblStatP4_4 = New System.Windows.Forms.Label()
        Me.lblStatP4_5 = New System.Windows.Forms.Label()
        Me.lblStatP4_6 = New System.Windows.Forms.Label()
        Me.lblStatP4_7 = New System.Windows.Forms.Label()
        Me.lblStatP4_8 = New System.Windows.Forms.Label()
        Me.lblStatP4_3 = New System.Windows.Forms.Label()
        Me.lblStatP4_2 = New System.Windows.Forms.Label()
        Me.lblStatP4_1 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_18 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_17 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_16 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_15 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_14 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_13 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_12 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_11 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_10 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_9 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_8 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_7 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_6 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_5 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_4 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_3 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_2 = New System.Windows.Forms.Label()
        Me.lblStatLabelP4_1 = New System.Windows.Forms.Label()
        Me.cmbPlayer4 = New System.Windows.Forms.ComboBox()
        Me.lblNameP4Label = New System.Windows.Forms.Label()
        Me.lblStatP4Result_17 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_18 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_14 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_15 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_16 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_9 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_10 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_11 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_12 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_13 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_4 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_5 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_6 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_7 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_8 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_3 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_2 = New System.Windows.Forms.Label()
        Me.lblStatP4Result_1 = New System.Windows.Forms.Label()
        Me.lblConditionResultP4 = New System.Windows.Forms.Label()
        Me.LblResult1 = New System.Windows.Forms.Label()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblResult2 = New System.Windows.Forms.Label()
        Me.LblResult3 = New System.Windows.Forms.Label()
        Me.lblConditionP3 = New System.Windows.Forms.Label()
        Me.lblConditionP4 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtCondition2 = New System.Windows.Forms.TextBox()
        Me.txtCondition1 = New System.Windows.Forms.TextBox()
        Me.cmbCondition2 = New System.Windows.Forms.ComboBox()
        Me.cmbCondition1 = New System.Windows.Forms.ComboBox()
        Me.optChoose1 = New System.Windows.Forms.RadioButton()
        Me.optChoose0 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.lstPlayer = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdSelectAsBasePlayers = New System.Windows.Forms.Button()
        Me.cmdSelectAsPlayer1 = New System.Windows.Forms.Button()
        Me.cmdSelectAsPlayer2 = New System.Windows.Forms.Button()
        Me.cmdSelectAsPlayer3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(802, 379)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(129, 37)
        Me.cmdExit.TabIndex = 226
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lblConditionP1
        '
        Me.lblConditionP1.BackColor = System.Drawing.SystemColors.Window
        Me.lblConditionP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblConditionP1.Location = New System.Drawing.Point(483, 75)
        Me.lblConditionP1.Name = "lblConditionP1"
        Me.lblConditionP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP1.Size = New System.Drawing.Size(42, 20)
        Me.lblConditionP1.TabIndex = 328
        Me.lblConditionP1.Text = "100"
        Me.lblConditionP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionP1.Visible = False
        '
        'lblConditionP1Label
        '
        Me.lblConditionP1Label.BackColor = System.Drawing.SystemColors.Control
        Me.lblConditionP1Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP1Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP1Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConditionP1Label.Location = New System.Drawing.Point(486, 57)
        Me.lblConditionP1Label.Name = "lblConditionP1Label"
        Me.lblConditionP1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP1Label.Size = New System.Drawing.Size(34, 17)
        Me.lblConditionP1Label.TabIndex = 327
        Me.lblConditionP1Label.Text = "CON"
        Me.lblConditionP1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblConditionP1Label.Visible = False
        '
        'lblStatP1_17
        '
        Me.lblStatP1_17.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_17.Location = New System.Drawing.Point(906, 75)
        Me.lblStatP1_17.Name = "lblStatP1_17"
        Me.lblStatP1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_17.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_17.TabIndex = 326
        Me.lblStatP1_17.Text = "ST"
        Me.lblStatP1_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_17.Visible = False
        '
        'lblStatP1_18
        '
        Me.lblStatP1_18.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_18.Location = New System.Drawing.Point(930, 75)
        Me.lblStatP1_18.Name = "lblStatP1_18"
        Me.lblStatP1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_18.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_18.TabIndex = 325
        Me.lblStatP1_18.Text = "ST"
        Me.lblStatP1_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_18.Visible = False
        '
        'lblStatP1_14
        '
        Me.lblStatP1_14.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_14.Location = New System.Drawing.Point(834, 75)
        Me.lblStatP1_14.Name = "lblStatP1_14"
        Me.lblStatP1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_14.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_14.TabIndex = 324
        Me.lblStatP1_14.Text = "ST"
        Me.lblStatP1_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_14.Visible = False
        '
        'lblStatP1_15
        '
        Me.lblStatP1_15.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_15.Location = New System.Drawing.Point(858, 75)
        Me.lblStatP1_15.Name = "lblStatP1_15"
        Me.lblStatP1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_15.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_15.TabIndex = 323
        Me.lblStatP1_15.Text = "ST"
        Me.lblStatP1_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_15.Visible = False
        '
        'lblStatP1_16
        '
        Me.lblStatP1_16.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_16.Location = New System.Drawing.Point(882, 75)
        Me.lblStatP1_16.Name = "lblStatP1_16"
        Me.lblStatP1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_16.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_16.TabIndex = 322
        Me.lblStatP1_16.Text = "ST"
        Me.lblStatP1_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_16.Visible = False
        '
        'lblStatP1_9
        '
        Me.lblStatP1_9.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_9.Location = New System.Drawing.Point(714, 75)
        Me.lblStatP1_9.Name = "lblStatP1_9"
        Me.lblStatP1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_9.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_9.TabIndex = 321
        Me.lblStatP1_9.Text = "ST"
        Me.lblStatP1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_9.Visible = False
        '
        'lblStatP1_10
        '
        Me.lblStatP1_10.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_10.Location = New System.Drawing.Point(738, 75)
        Me.lblStatP1_10.Name = "lblStatP1_10"
        Me.lblStatP1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_10.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_10.TabIndex = 320
        Me.lblStatP1_10.Text = "ST"
        Me.lblStatP1_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_10.Visible = False
        '
        'lblStatP1_11
        '
        Me.lblStatP1_11.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_11.Location = New System.Drawing.Point(762, 75)
        Me.lblStatP1_11.Name = "lblStatP1_11"
        Me.lblStatP1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_11.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_11.TabIndex = 319
        Me.lblStatP1_11.Text = "ST"
        Me.lblStatP1_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_11.Visible = False
        '
        'lblStatP1_12
        '
        Me.lblStatP1_12.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_12.Location = New System.Drawing.Point(786, 75)
        Me.lblStatP1_12.Name = "lblStatP1_12"
        Me.lblStatP1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_12.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_12.TabIndex = 318
        Me.lblStatP1_12.Text = "ST"
        Me.lblStatP1_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_12.Visible = False
        '
        'lblStatP1_13
        '
        Me.lblStatP1_13.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_13.Location = New System.Drawing.Point(810, 75)
        Me.lblStatP1_13.Name = "lblStatP1_13"
        Me.lblStatP1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_13.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_13.TabIndex = 317
        Me.lblStatP1_13.Text = "ST"
        Me.lblStatP1_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_13.Visible = False
        '
        'lblStatP1_4
        '
        Me.lblStatP1_4.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_4.Location = New System.Drawing.Point(594, 75)
        Me.lblStatP1_4.Name = "lblStatP1_4"
        Me.lblStatP1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_4.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_4.TabIndex = 316
        Me.lblStatP1_4.Text = "ST"
        Me.lblStatP1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_4.Visible = False
        '
        'lblStatP1_5
        '
        Me.lblStatP1_5.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_5.Location = New System.Drawing.Point(618, 75)
        Me.lblStatP1_5.Name = "lblStatP1_5"
        Me.lblStatP1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_5.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_5.TabIndex = 315
        Me.lblStatP1_5.Text = "ST"
        Me.lblStatP1_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_5.Visible = False
        '
        'lblStatP1_6
        '
        Me.lblStatP1_6.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_6.Location = New System.Drawing.Point(642, 75)
        Me.lblStatP1_6.Name = "lblStatP1_6"
        Me.lblStatP1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_6.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_6.TabIndex = 314
        Me.lblStatP1_6.Text = "ST"
        Me.lblStatP1_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_6.Visible = False
        '
        'lblStatP1_7
        '
        Me.lblStatP1_7.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_7.Location = New System.Drawing.Point(666, 75)
        Me.lblStatP1_7.Name = "lblStatP1_7"
        Me.lblStatP1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_7.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_7.TabIndex = 313
        Me.lblStatP1_7.Text = "ST"
        Me.lblStatP1_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_7.Visible = False
        '
        'lblStatP1_8
        '
        Me.lblStatP1_8.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_8.Location = New System.Drawing.Point(690, 75)
        Me.lblStatP1_8.Name = "lblStatP1_8"
        Me.lblStatP1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_8.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_8.TabIndex = 312
        Me.lblStatP1_8.Text = "ST"
        Me.lblStatP1_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_8.Visible = False
        '
        'lblStatP1_3
        '
        Me.lblStatP1_3.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_3.Location = New System.Drawing.Point(570, 75)
        Me.lblStatP1_3.Name = "lblStatP1_3"
        Me.lblStatP1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_3.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_3.TabIndex = 311
        Me.lblStatP1_3.Text = "ST"
        Me.lblStatP1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_3.Visible = False
        '
        'lblStatP1_2
        '
        Me.lblStatP1_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_2.Location = New System.Drawing.Point(546, 75)
        Me.lblStatP1_2.Name = "lblStatP1_2"
        Me.lblStatP1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_2.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_2.TabIndex = 310
        Me.lblStatP1_2.Text = "ST"
        Me.lblStatP1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_2.Visible = False
        '
        'lblStatP1_1
        '
        Me.lblStatP1_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP1_1.Location = New System.Drawing.Point(522, 75)
        Me.lblStatP1_1.Name = "lblStatP1_1"
        Me.lblStatP1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP1_1.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP1_1.TabIndex = 309
        Me.lblStatP1_1.Text = "ST"
        Me.lblStatP1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP1_1.Visible = False
        '
        'lblStatLabelP1_18
        '
        Me.lblStatLabelP1_18.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_18.Location = New System.Drawing.Point(930, 57)
        Me.lblStatLabelP1_18.Name = "lblStatLabelP1_18"
        Me.lblStatLabelP1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_18.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_18.TabIndex = 308
        Me.lblStatLabelP1_18.Text = "ST"
        Me.lblStatLabelP1_18.Visible = False
        '
        'lblStatLabelP1_17
        '
        Me.lblStatLabelP1_17.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_17.Location = New System.Drawing.Point(906, 57)
        Me.lblStatLabelP1_17.Name = "lblStatLabelP1_17"
        Me.lblStatLabelP1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_17.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_17.TabIndex = 307
        Me.lblStatLabelP1_17.Text = "ST"
        Me.lblStatLabelP1_17.Visible = False
        '
        'lblStatLabelP1_16
        '
        Me.lblStatLabelP1_16.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_16.Location = New System.Drawing.Point(882, 57)
        Me.lblStatLabelP1_16.Name = "lblStatLabelP1_16"
        Me.lblStatLabelP1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_16.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_16.TabIndex = 305
        Me.lblStatLabelP1_16.Text = "ST"
        Me.lblStatLabelP1_16.Visible = False
        '
        'lblStatLabelP1_15
        '
        Me.lblStatLabelP1_15.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_15.Location = New System.Drawing.Point(858, 57)
        Me.lblStatLabelP1_15.Name = "lblStatLabelP1_15"
        Me.lblStatLabelP1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_15.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_15.TabIndex = 304
        Me.lblStatLabelP1_15.Text = "ST"
        Me.lblStatLabelP1_15.Visible = False
        '
        'lblStatLabelP1_14
        '
        Me.lblStatLabelP1_14.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_14.Location = New System.Drawing.Point(834, 57)
        Me.lblStatLabelP1_14.Name = "lblStatLabelP1_14"
        Me.lblStatLabelP1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_14.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_14.TabIndex = 303
        Me.lblStatLabelP1_14.Text = "ST"
        Me.lblStatLabelP1_14.Visible = False
        '
        'lblStatLabelP1_13
        '
        Me.lblStatLabelP1_13.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_13.Location = New System.Drawing.Point(810, 57)
        Me.lblStatLabelP1_13.Name = "lblStatLabelP1_13"
        Me.lblStatLabelP1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_13.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_13.TabIndex = 302
        Me.lblStatLabelP1_13.Text = "ST"
        Me.lblStatLabelP1_13.Visible = False
        '
        'lblStatLabelP1_12
        '
        Me.lblStatLabelP1_12.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_12.Location = New System.Drawing.Point(786, 57)
        Me.lblStatLabelP1_12.Name = "lblStatLabelP1_12"
        Me.lblStatLabelP1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_12.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_12.TabIndex = 301
        Me.lblStatLabelP1_12.Text = "ST"
        Me.lblStatLabelP1_12.Visible = False
        '
        'lblStatLabelP1_11
        '
        Me.lblStatLabelP1_11.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_11.Location = New System.Drawing.Point(762, 57)
        Me.lblStatLabelP1_11.Name = "lblStatLabelP1_11"
        Me.lblStatLabelP1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_11.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_11.TabIndex = 300
        Me.lblStatLabelP1_11.Text = "ST"
        Me.lblStatLabelP1_11.Visible = False
        '
        'lblStatLabelP1_10
        '
        Me.lblStatLabelP1_10.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_10.Location = New System.Drawing.Point(738, 57)
        Me.lblStatLabelP1_10.Name = "lblStatLabelP1_10"
        Me.lblStatLabelP1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_10.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_10.TabIndex = 299
        Me.lblStatLabelP1_10.Text = "ST"
        Me.lblStatLabelP1_10.Visible = False
        '
        'lblStatLabelP1_9
        '
        Me.lblStatLabelP1_9.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_9.Location = New System.Drawing.Point(714, 57)
        Me.lblStatLabelP1_9.Name = "lblStatLabelP1_9"
        Me.lblStatLabelP1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_9.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_9.TabIndex = 298
        Me.lblStatLabelP1_9.Text = "ST"
        Me.lblStatLabelP1_9.Visible = False
        '
        'lblStatLabelP1_8
        '
        Me.lblStatLabelP1_8.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_8.Location = New System.Drawing.Point(690, 57)
        Me.lblStatLabelP1_8.Name = "lblStatLabelP1_8"
        Me.lblStatLabelP1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_8.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_8.TabIndex = 297
        Me.lblStatLabelP1_8.Text = "ST"
        Me.lblStatLabelP1_8.Visible = False
        '
        'lblStatLabelP1_7
        '
        Me.lblStatLabelP1_7.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_7.Location = New System.Drawing.Point(666, 57)
        Me.lblStatLabelP1_7.Name = "lblStatLabelP1_7"
        Me.lblStatLabelP1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_7.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_7.TabIndex = 296
        Me.lblStatLabelP1_7.Text = "ST"
        Me.lblStatLabelP1_7.Visible = False
        '
        'lblStatLabelP1_6
        '
        Me.lblStatLabelP1_6.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_6.Location = New System.Drawing.Point(642, 57)
        Me.lblStatLabelP1_6.Name = "lblStatLabelP1_6"
        Me.lblStatLabelP1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_6.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_6.TabIndex = 295
        Me.lblStatLabelP1_6.Text = "ST"
        Me.lblStatLabelP1_6.Visible = False
        '
        'lblStatLabelP1_5
        '
        Me.lblStatLabelP1_5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_5.Location = New System.Drawing.Point(618, 57)
        Me.lblStatLabelP1_5.Name = "lblStatLabelP1_5"
        Me.lblStatLabelP1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_5.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_5.TabIndex = 294
        Me.lblStatLabelP1_5.Text = "ST"
        Me.lblStatLabelP1_5.Visible = False
        '
        'lblStatLabelP1_4
        '
        Me.lblStatLabelP1_4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_4.Location = New System.Drawing.Point(594, 57)
        Me.lblStatLabelP1_4.Name = "lblStatLabelP1_4"
        Me.lblStatLabelP1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_4.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_4.TabIndex = 293
        Me.lblStatLabelP1_4.Text = "ST"
        Me.lblStatLabelP1_4.Visible = False
        '
        'lblStatLabelP1_3
        '
        Me.lblStatLabelP1_3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_3.Location = New System.Drawing.Point(570, 57)
        Me.lblStatLabelP1_3.Name = "lblStatLabelP1_3"
        Me.lblStatLabelP1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_3.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_3.TabIndex = 292
        Me.lblStatLabelP1_3.Text = "ST"
        Me.lblStatLabelP1_3.Visible = False
        '
        'lblStatLabelP1_2
        '
        Me.lblStatLabelP1_2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_2.Location = New System.Drawing.Point(546, 57)
        Me.lblStatLabelP1_2.Name = "lblStatLabelP1_2"
        Me.lblStatLabelP1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_2.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_2.TabIndex = 291
        Me.lblStatLabelP1_2.Text = "ST"
        Me.lblStatLabelP1_2.Visible = False
        '
        'lblStatLabelP1_1
        '
        Me.lblStatLabelP1_1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabelP1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabelP1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabelP1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabelP1_1.Location = New System.Drawing.Point(522, 57)
        Me.lblStatLabelP1_1.Name = "lblStatLabelP1_1"
        Me.lblStatLabelP1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabelP1_1.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabelP1_1.TabIndex = 290
        Me.lblStatLabelP1_1.Text = "ST"
        Me.lblStatLabelP1_1.Visible = False
        '
        'cmbPlayer1
        '
        Me.cmbPlayer1.FormattingEnabled = True
        Me.cmbPlayer1.Location = New System.Drawing.Point(337, 75)
        Me.cmbPlayer1.Name = "cmbPlayer1"
        Me.cmbPlayer1.Size = New System.Drawing.Size(140, 21)
        Me.cmbPlayer1.Sorted = True
        Me.cmbPlayer1.TabIndex = 329
        Me.cmbPlayer1.Text = "Select Base Player"
        '
        'lblConditionP2
        '
        Me.lblConditionP2.BackColor = System.Drawing.SystemColors.Window
        Me.lblConditionP2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblConditionP2.Location = New System.Drawing.Point(483, 136)
        Me.lblConditionP2.Name = "lblConditionP2"
        Me.lblConditionP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP2.Size = New System.Drawing.Size(42, 20)
        Me.lblConditionP2.TabIndex = 328
        Me.lblConditionP2.Text = "100"
        Me.lblConditionP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConditionP2.Visible = False
        '
        'lblConditionP2Label
        '
        Me.lblConditionP2Label.BackColor = System.Drawing.SystemColors.Control
        Me.lblConditionP2Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionP2Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionP2Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConditionP2Label.Location = New System.Drawing.Point(486, 118)
        Me.lblConditionP2Label.Name = "lblConditionP2Label"
        Me.lblConditionP2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionP2Label.Size = New System.Drawing.Size(34, 17)
        Me.lblConditionP2Label.TabIndex = 327
        Me.lblConditionP2Label.Text = "CON"
        Me.lblConditionP2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblConditionP2Label.Visible = False
        '
        'lblStatP2_17
        '
        Me.lblStatP2_17.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_17.Location = New System.Drawing.Point(906, 136)
        Me.lblStatP2_17.Name = "lblStatP2_17"
        Me.lblStatP2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_17.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_17.TabIndex = 326
        Me.lblStatP2_17.Text = "ST"
        Me.lblStatP2_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_17.Visible = False
        '
        'lblStatP2_18
        '
        Me.lblStatP2_18.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_18.Location = New System.Drawing.Point(930, 136)
        Me.lblStatP2_18.Name = "lblStatP2_18"
        Me.lblStatP2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_18.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_18.TabIndex = 325
        Me.lblStatP2_18.Text = "ST"
        Me.lblStatP2_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_18.Visible = False
        '
        'lblStatP2_14
        '
        Me.lblStatP2_14.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_14.Location = New System.Drawing.Point(834, 136)
        Me.lblStatP2_14.Name = "lblStatP2_14"
        Me.lblStatP2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_14.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_14.TabIndex = 324
        Me.lblStatP2_14.Text = "ST"
        Me.lblStatP2_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_14.Visible = False
        '
        'lblStatP2_15
        '
        Me.lblStatP2_15.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_15.Location = New System.Drawing.Point(858, 136)
        Me.lblStatP2_15.Name = "lblStatP2_15"
        Me.lblStatP2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_15.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_15.TabIndex = 323
        Me.lblStatP2_15.Text = "ST"
        Me.lblStatP2_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_15.Visible = False
        '
        'lblStatP2_16
        '
        Me.lblStatP2_16.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_16.Location = New System.Drawing.Point(882, 136)
        Me.lblStatP2_16.Name = "lblStatP2_16"
        Me.lblStatP2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_16.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_16.TabIndex = 322
        Me.lblStatP2_16.Text = "ST"
        Me.lblStatP2_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_16.Visible = False
        '
        'lblStatP2_9
        '
        Me.lblStatP2_9.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_9.Location = New System.Drawing.Point(714, 136)
        Me.lblStatP2_9.Name = "lblStatP2_9"
        Me.lblStatP2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_9.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_9.TabIndex = 321
        Me.lblStatP2_9.Text = "ST"
        Me.lblStatP2_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_9.Visible = False
        '
        'lblStatP2_10
        '
        Me.lblStatP2_10.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_10.Location = New System.Drawing.Point(738, 136)
        Me.lblStatP2_10.Name = "lblStatP2_10"
        Me.lblStatP2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_10.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_10.TabIndex = 320
        Me.lblStatP2_10.Text = "ST"
        Me.lblStatP2_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_10.Visible = False
        '
        'lblStatP2_11
        '
        Me.lblStatP2_11.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_11.Location = New System.Drawing.Point(762, 136)
        Me.lblStatP2_11.Name = "lblStatP2_11"
        Me.lblStatP2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_11.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_11.TabIndex = 319
        Me.lblStatP2_11.Text = "ST"
        Me.lblStatP2_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_11.Visible = False
        '
        'lblStatP2_12
        '
        Me.lblStatP2_12.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_12.Location = New System.Drawing.Point(786, 136)
        Me.lblStatP2_12.Name = "lblStatP2_12"
        Me.lblStatP2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_12.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_12.TabIndex = 318
        Me.lblStatP2_12.Text = "ST"
        Me.lblStatP2_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_12.Visible = False
        '
        'lblStatP2_13
        '
        Me.lblStatP2_13.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_13.Location = New System.Drawing.Point(810, 136)
        Me.lblStatP2_13.Name = "lblStatP2_13"
        Me.lblStatP2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_13.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_13.TabIndex = 317
        Me.lblStatP2_13.Text = "ST"
        Me.lblStatP2_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_13.Visible = False
        '
        'lblStatP2_4
        '
        Me.lblStatP2_4.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_4.Location = New System.Drawing.Point(594, 136)
        Me.lblStatP2_4.Name = "lblStatP2_4"
        Me.lblStatP2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_4.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_4.TabIndex = 316
        Me.lblStatP2_4.Text = "ST"
        Me.lblStatP2_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_4.Visible = False
        '
        'lblStatP2_5
        '
        Me.lblStatP2_5.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_5.Location = New System.Drawing.Point(618, 136)
        Me.lblStatP2_5.Name = "lblStatP2_5"
        Me.lblStatP2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatP2_5.Size = New System.Drawing.Size(25, 20)
        Me.lblStatP2_5.TabIndex = 315
        Me.lblStatP2_5.Text = "ST"
        Me.lblStatP2_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatP2_5.Visible = False
        '
        'lblStatP2_6
        '
        Me.lblStatP2_6.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatP2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatP2_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatP2_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStatP2_6.Location = New System.Drawing.Point(642, 136)
        Me.lblStatP2_6.Name = "lblStatP2_6"
        Me.lblStatP2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
