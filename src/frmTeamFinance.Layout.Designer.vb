Partial Class frmTeamFinance
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeamFinance))
        Me.txtTicket5 = New System.Windows.Forms.TextBox
        Me.txtArenaCapacity5 = New System.Windows.Forms.TextBox
        Me.txtTicket4 = New System.Windows.Forms.TextBox
        Me.txtArenaCapacity4 = New System.Windows.Forms.TextBox
        Me.txtTicket3 = New System.Windows.Forms.TextBox
        Me.txtArenaCapacity3 = New System.Windows.Forms.TextBox
        Me.txtTicket2 = New System.Windows.Forms.TextBox
        Me.txtArenaCapacity2 = New System.Windows.Forms.TextBox
        Me.txtTicket1 = New System.Windows.Forms.TextBox
        Me.txtArenaCapacity1 = New System.Windows.Forms.TextBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblArenaCapacityTotal = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblEstimatedBankAccount = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblEstimatedSeasonExpense = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblProExpensesPerDays = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblProEstimatedExpenses = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblProEstimatedRevenue = New System.Windows.Forms.Label
        Me.lblProAverageIncome = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblProAverageAttendance = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblProHGLeft = New System.Windows.Forms.Label
        Me.lblFinance = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdChangeFinance = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblTeamName = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblFarmExpensesPerDays = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblFarmEstimatedExpenses = New System.Windows.Forms.Label
        Me.txtProSeasonTicket = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblSalaryCap = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblCoachSalaries = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblProPlayerSalaries = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblFarmPlayerSalaries = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtFarmTicket2 = New System.Windows.Forms.TextBox
        Me.txtFarmArenaCapacity2 = New System.Windows.Forms.TextBox
        Me.txtFarmTicket1 = New System.Windows.Forms.TextBox
        Me.txtFarmArenaCapacity1 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtFarmSeasonTicket = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblFarmArenaCapacityTotal = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblFarmEstimatedRevenue = New System.Windows.Forms.Label
        Me.txtProTeamPopularity = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtFarmTeamPopularity = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lblProSalaryCapToDate = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblFarmSalaryCapToDate = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lblProYearToDateExpenses = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblFarmYearToDateExpenses = New System.Windows.Forms.Label
        Me.txtSalaryCapSpecial4 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial3 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial2 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial1 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtSalaryCapSpecial8 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial7 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial6 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial5 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtSalaryCapSpecial10 = New System.Windows.Forms.TextBox
        Me.txtSalaryCapSpecial9 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtTicket5
        '
        Me.txtTicket5.AcceptsReturn = True
        Me.txtTicket5.BackColor = System.Drawing.SystemColors.Window
        Me.txtTicket5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTicket5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTicket5.Location = New System.Drawing.Point(595, 177)
        Me.txtTicket5.MaxLength = 3
        Me.txtTicket5.Name = "txtTicket5"
        Me.txtTicket5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTicket5.Size = New System.Drawing.Size(107, 22)
        Me.txtTicket5.TabIndex = 11
        '
        'txtArenaCapacity5
        '
        Me.txtArenaCapacity5.AcceptsReturn = True
        Me.txtArenaCapacity5.BackColor = System.Drawing.SystemColors.Window
        Me.txtArenaCapacity5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArenaCapacity5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArenaCapacity5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArenaCapacity5.Location = New System.Drawing.Point(479, 177)
        Me.txtArenaCapacity5.MaxLength = 5
        Me.txtArenaCapacity5.Name = "txtArenaCapacity5"
        Me.txtArenaCapacity5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArenaCapacity5.Size = New System.Drawing.Size(87, 22)
        Me.txtArenaCapacity5.TabIndex = 10
        '
        'txtTicket4
        '
        Me.txtTicket4.AcceptsReturn = True
        Me.txtTicket4.BackColor = System.Drawing.SystemColors.Window
        Me.txtTicket4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTicket4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTicket4.Location = New System.Drawing.Point(595, 147)
        Me.txtTicket4.MaxLength = 3
        Me.txtTicket4.Name = "txtTicket4"
        Me.txtTicket4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTicket4.Size = New System.Drawing.Size(107, 22)
        Me.txtTicket4.TabIndex = 9
        '
        'txtArenaCapacity4
        '
        Me.txtArenaCapacity4.AcceptsReturn = True
        Me.txtArenaCapacity4.BackColor = System.Drawing.SystemColors.Window
        Me.txtArenaCapacity4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArenaCapacity4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArenaCapacity4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArenaCapacity4.Location = New System.Drawing.Point(479, 147)
        Me.txtArenaCapacity4.MaxLength = 5
        Me.txtArenaCapacity4.Name = "txtArenaCapacity4"
        Me.txtArenaCapacity4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArenaCapacity4.Size = New System.Drawing.Size(87, 22)
        Me.txtArenaCapacity4.TabIndex = 8
        '
        'txtTicket3
        '
        Me.txtTicket3.AcceptsReturn = True
        Me.txtTicket3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTicket3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTicket3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTicket3.Location = New System.Drawing.Point(595, 117)
        Me.txtTicket3.MaxLength = 3
        Me.txtTicket3.Name = "txtTicket3"
        Me.txtTicket3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTicket3.Size = New System.Drawing.Size(107, 22)
        Me.txtTicket3.TabIndex = 7
        '
        'txtArenaCapacity3
        '
        Me.txtArenaCapacity3.AcceptsReturn = True
        Me.txtArenaCapacity3.BackColor = System.Drawing.SystemColors.Window
        Me.txtArenaCapacity3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArenaCapacity3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArenaCapacity3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArenaCapacity3.Location = New System.Drawing.Point(479, 117)
        Me.txtArenaCapacity3.MaxLength = 5
        Me.txtArenaCapacity3.Name = "txtArenaCapacity3"
        Me.txtArenaCapacity3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArenaCapacity3.Size = New System.Drawing.Size(87, 22)
        Me.txtArenaCapacity3.TabIndex = 6
        '
        'txtTicket2
        '
        Me.txtTicket2.AcceptsReturn = True
        Me.txtTicket2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTicket2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTicket2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTicket2.Location = New System.Drawing.Point(595, 87)
        Me.txtTicket2.MaxLength = 3
        Me.txtTicket2.Name = "txtTicket2"
        Me.txtTicket2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTicket2.Size = New System.Drawing.Size(107, 22)
        Me.txtTicket2.TabIndex = 5
        '
        'txtArenaCapacity2
        '
        Me.txtArenaCapacity2.AcceptsReturn = True
        Me.txtArenaCapacity2.BackColor = System.Drawing.SystemColors.Window
        Me.txtArenaCapacity2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArenaCapacity2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArenaCapacity2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArenaCapacity2.Location = New System.Drawing.Point(479, 87)
        Me.txtArenaCapacity2.MaxLength = 5
        Me.txtArenaCapacity2.Name = "txtArenaCapacity2"
        Me.txtArenaCapacity2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArenaCapacity2.Size = New System.Drawing.Size(87, 22)
        Me.txtArenaCapacity2.TabIndex = 4
        '
        'txtTicket1
        '
        Me.txtTicket1.AcceptsReturn = True
        Me.txtTicket1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTicket1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTicket1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTicket1.Location = New System.Drawing.Point(595, 57)
        Me.txtTicket1.MaxLength = 3
        Me.txtTicket1.Name = "txtTicket1"
        Me.txtTicket1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTicket1.Size = New System.Drawing.Size(107, 22)
        Me.txtTicket1.TabIndex = 3
        '
        'txtArenaCapacity1
        '
        Me.txtArenaCapacity1.AcceptsReturn = True
        Me.txtArenaCapacity1.BackColor = System.Drawing.SystemColors.Window
        Me.txtArenaCapacity1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArenaCapacity1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArenaCapacity1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArenaCapacity1.Location = New System.Drawing.Point(478, 57)
        Me.txtArenaCapacity1.MaxLength = 5
        Me.txtArenaCapacity1.Name = "txtArenaCapacity1"
        Me.txtArenaCapacity1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArenaCapacity1.Size = New System.Drawing.Size(87, 22)
        Me.txtArenaCapacity1.TabIndex = 2
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(727, 454)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(185, 39)
        Me.cmdExit.TabIndex = 31
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lblArenaCapacityTotal
        '
        Me.lblArenaCapacityTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblArenaCapacityTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArenaCapacityTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArenaCapacityTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArenaCapacityTotal.Location = New System.Drawing.Point(498, 208)
        Me.lblArenaCapacityTotal.Name = "lblArenaCapacityTotal"
        Me.lblArenaCapacityTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArenaCapacityTotal.Size = New System.Drawing.Size(66, 18)
        Me.lblArenaCapacityTotal.TabIndex = 46
        Me.lblArenaCapacityTotal.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(379, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(111, 20)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Total Capacity :"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(379, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(94, 20)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Luxury Box :"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(379, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(87, 20)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Level 4 :"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(379, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(87, 20)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Level 3 :"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(379, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(87, 20)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Level 2 :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(579, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(128, 18)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Level Ticket Price"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(475, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(108, 18)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Level Capacity"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(379, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(87, 20)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Level 1 :"
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(8, 67)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(363, 1)
        Me.Line5.TabIndex = 169
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(8, 476)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(363, 1)
        Me.Line4.TabIndex = 170
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(8, 180)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(363, 1)
        Me.Line3.TabIndex = 171
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(12, 115)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(228, 20)
        Me.Label19.TabIndex = 167
        Me.Label19.Text = "Pro Average Income Per Game"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 485)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(196, 20)
        Me.Label29.TabIndex = 166
        Me.Label29.Text = "Projected Bank Account"
        '
        'lblEstimatedBankAccount
        '
        Me.lblEstimatedBankAccount.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstimatedBankAccount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEstimatedBankAccount.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedBankAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstimatedBankAccount.Location = New System.Drawing.Point(231, 485)
        Me.lblEstimatedBankAccount.Name = "lblEstimatedBankAccount"
        Me.lblEstimatedBankAccount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEstimatedBankAccount.Size = New System.Drawing.Size(125, 20)
        Me.lblEstimatedBankAccount.TabIndex = 165
        Me.lblEstimatedBankAccount.Text = "0"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(10, 432)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(228, 20)
        Me.Label27.TabIndex = 164
        Me.Label27.Text = "Estimated Season Expenses"
        '
        'lblEstimatedSeasonExpense
        '
        Me.lblEstimatedSeasonExpense.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstimatedSeasonExpense.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEstimatedSeasonExpense.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedSeasonExpense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstimatedSeasonExpense.Location = New System.Drawing.Point(248, 432)
        Me.lblEstimatedSeasonExpense.Name = "lblEstimatedSeasonExpense"
        Me.lblEstimatedSeasonExpense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEstimatedSeasonExpense.Size = New System.Drawing.Size(112, 20)
        Me.lblEstimatedSeasonExpense.TabIndex = 163
        Me.lblEstimatedSeasonExpense.Text = "0"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(12, 348)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(228, 20)
        Me.Label25.TabIndex = 162
        Me.Label25.Text = "Pro Expenses Per Days"
        '
        'lblProExpensesPerDays
        '
        Me.lblProExpensesPerDays.BackColor = System.Drawing.SystemColors.Control
        Me.lblProExpensesPerDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProExpensesPerDays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProExpensesPerDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProExpensesPerDays.Location = New System.Drawing.Point(248, 348)
        Me.lblProExpensesPerDays.Name = "lblProExpensesPerDays"
        Me.lblProExpensesPerDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProExpensesPerDays.Size = New System.Drawing.Size(112, 20)
        Me.lblProExpensesPerDays.TabIndex = 161
        Me.lblProExpensesPerDays.Text = "0"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(12, 369)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(228, 20)
        Me.Label23.TabIndex = 160
        Me.Label23.Text = "Pro Estimated Expenses"
        '
        'lblProEstimatedExpenses
        '
        Me.lblProEstimatedExpenses.BackColor = System.Drawing.SystemColors.Control
        Me.lblProEstimatedExpenses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProEstimatedExpenses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProEstimatedExpenses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProEstimatedExpenses.Location = New System.Drawing.Point(248, 369)
        Me.lblProEstimatedExpenses.Name = "lblProEstimatedExpenses"
        Me.lblProEstimatedExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProEstimatedExpenses.Size = New System.Drawing.Size(112, 20)
        Me.lblProEstimatedExpenses.TabIndex = 159
        Me.lblProEstimatedExpenses.Text = "0"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(12, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(228, 20)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "Pro Estimated Season Revenue"
        '
        'lblProEstimatedRevenue
        '
        Me.lblProEstimatedRevenue.BackColor = System.Drawing.SystemColors.Control
        Me.lblProEstimatedRevenue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProEstimatedRevenue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProEstimatedRevenue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProEstimatedRevenue.Location = New System.Drawing.Point(248, 136)
        Me.lblProEstimatedRevenue.Name = "lblProEstimatedRevenue"
        Me.lblProEstimatedRevenue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProEstimatedRevenue.Size = New System.Drawing.Size(112, 20)
        Me.lblProEstimatedRevenue.TabIndex = 157
        Me.lblProEstimatedRevenue.Text = "0"
        '
        'lblProAverageIncome
        '
        Me.lblProAverageIncome.BackColor = System.Drawing.SystemColors.Control
        Me.lblProAverageIncome.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProAverageIncome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProAverageIncome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProAverageIncome.Location = New System.Drawing.Point(248, 115)
        Me.lblProAverageIncome.Name = "lblProAverageIncome"
        Me.lblProAverageIncome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProAverageIncome.Size = New System.Drawing.Size(112, 20)
        Me.lblProAverageIncome.TabIndex = 156
        Me.lblProAverageIncome.Text = "0"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(12, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(232, 20)
        Me.Label17.TabIndex = 155
        Me.Label17.Text = "Pro Average Attendance Per Game "
        '
        'lblProAverageAttendance
        '
        Me.lblProAverageAttendance.BackColor = System.Drawing.SystemColors.Control
        Me.lblProAverageAttendance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProAverageAttendance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProAverageAttendance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProAverageAttendance.Location = New System.Drawing.Point(248, 94)
        Me.lblProAverageAttendance.Name = "lblProAverageAttendance"
        Me.lblProAverageAttendance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProAverageAttendance.Size = New System.Drawing.Size(112, 20)
        Me.lblProAverageAttendance.TabIndex = 154
        Me.lblProAverageAttendance.Text = "0"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(12, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(228, 20)
        Me.Label14.TabIndex = 153
        Me.Label14.Text = "Pro Home Games Remaining "
        '
        'lblProHGLeft
        '
        Me.lblProHGLeft.BackColor = System.Drawing.SystemColors.Control
        Me.lblProHGLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProHGLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProHGLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProHGLeft.Location = New System.Drawing.Point(248, 73)
        Me.lblProHGLeft.Name = "lblProHGLeft"
        Me.lblProHGLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProHGLeft.Size = New System.Drawing.Size(70, 20)
        Me.lblProHGLeft.TabIndex = 152
        Me.lblProHGLeft.Text = "0"
        '
        'lblFinance
        '
        Me.lblFinance.BackColor = System.Drawing.SystemColors.Control
        Me.lblFinance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFinance.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinance.Location = New System.Drawing.Point(232, 44)
        Me.lblFinance.Name = "lblFinance"
        Me.lblFinance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFinance.Size = New System.Drawing.Size(125, 20)
        Me.lblFinance.TabIndex = 150
        Me.lblFinance.Text = "0"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(188, 20)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "Current Bank Account :"
        '
        'cmdChangeFinance
        '
        Me.cmdChangeFinance.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChangeFinance.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChangeFinance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChangeFinance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChangeFinance.Location = New System.Drawing.Point(727, 373)
        Me.cmdChangeFinance.Name = "cmdChangeFinance"
        Me.cmdChangeFinance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChangeFinance.Size = New System.Drawing.Size(185, 56)
        Me.cmdChangeFinance.TabIndex = 30
        Me.cmdChangeFinance.Text = "Add/Remove Money to Bank Account"
        Me.cmdChangeFinance.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(371, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1, 500)
        Me.Label4.TabIndex = 173
        '
        'lblTeamName
        '
        Me.lblTeamName.BackColor = System.Drawing.SystemColors.Control
        Me.lblTeamName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeamName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTeamName.Location = New System.Drawing.Point(12, 6)
        Me.lblTeamName.Name = "lblTeamName"
        Me.lblTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTeamName.Size = New System.Drawing.Size(318, 20)
        Me.lblTeamName.TabIndex = 174
        Me.lblTeamName.Text = "Team Name"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 390)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(228, 20)
        Me.Label11.TabIndex = 178
        Me.Label11.Text = "Farm Expenses Per Days"
        '
        'lblFarmExpensesPerDays
        '
        Me.lblFarmExpensesPerDays.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmExpensesPerDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmExpensesPerDays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmExpensesPerDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmExpensesPerDays.Location = New System.Drawing.Point(248, 390)
        Me.lblFarmExpensesPerDays.Name = "lblFarmExpensesPerDays"
        Me.lblFarmExpensesPerDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmExpensesPerDays.Size = New System.Drawing.Size(112, 20)
        Me.lblFarmExpensesPerDays.TabIndex = 177
        Me.lblFarmExpensesPerDays.Text = "0"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 411)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(228, 20)
        Me.Label15.TabIndex = 176
        Me.Label15.Text = "Farm Estimated Expenses"
        '
        'lblFarmEstimatedExpenses
        '
        Me.lblFarmEstimatedExpenses.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmEstimatedExpenses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmEstimatedExpenses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmEstimatedExpenses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmEstimatedExpenses.Location = New System.Drawing.Point(248, 411)
        Me.lblFarmEstimatedExpenses.Name = "lblFarmEstimatedExpenses"
        Me.lblFarmEstimatedExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmEstimatedExpenses.Size = New System.Drawing.Size(112, 20)
        Me.lblFarmEstimatedExpenses.TabIndex = 175
        Me.lblFarmEstimatedExpenses.Text = "0"
        '
        'txtProSeasonTicket
        '
        Me.txtProSeasonTicket.AcceptsReturn = True
        Me.txtProSeasonTicket.BackColor = System.Drawing.SystemColors.Window
        Me.txtProSeasonTicket.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProSeasonTicket.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProSeasonTicket.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProSeasonTicket.Location = New System.Drawing.Point(541, 232)
        Me.txtProSeasonTicket.MaxLength = 5
        Me.txtProSeasonTicket.Name = "txtProSeasonTicket"
        Me.txtProSeasonTicket.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProSeasonTicket.Size = New System.Drawing.Size(87, 22)
        Me.txtProSeasonTicket.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(379, 234)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(139, 20)
        Me.Label13.TabIndex = 180
        Me.Label13.Text = "Season Ticket PCT :"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(10, 454)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(228, 20)
        Me.Label16.TabIndex = 182
        Me.Label16.Text = "Estimated Season Salary Cap"
        '
        'lblSalaryCap
        '
        Me.lblSalaryCap.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryCap.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryCap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryCap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryCap.Location = New System.Drawing.Point(248, 454)
        Me.lblSalaryCap.Name = "lblSalaryCap"
        Me.lblSalaryCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryCap.Size = New System.Drawing.Size(112, 20)
        Me.lblSalaryCap.TabIndex = 181
        Me.lblSalaryCap.Text = "0"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(12, 231)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(228, 20)
        Me.Label18.TabIndex = 188
        Me.Label18.Text = "Coaches Total Salaries"
        '
        'lblCoachSalaries
        '
        Me.lblCoachSalaries.BackColor = System.Drawing.SystemColors.Control
        Me.lblCoachSalaries.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoachSalaries.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoachSalaries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoachSalaries.Location = New System.Drawing.Point(248, 231)
        Me.lblCoachSalaries.Name = "lblCoachSalaries"
        Me.lblCoachSalaries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoachSalaries.Size = New System.Drawing.Size(112, 20)
        Me.lblCoachSalaries.TabIndex = 187
        Me.lblCoachSalaries.Text = "0"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(12, 189)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(228, 20)
        Me.Label22.TabIndex = 186
        Me.Label22.Text = "Pro Players Total Salaries"
        '
        'lblProPlayerSalaries
        '
        Me.lblProPlayerSalaries.BackColor = System.Drawing.SystemColors.Control
        Me.lblProPlayerSalaries.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProPlayerSalaries.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlayerSalaries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProPlayerSalaries.Location = New System.Drawing.Point(248, 189)
        Me.lblProPlayerSalaries.Name = "lblProPlayerSalaries"
        Me.lblProPlayerSalaries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProPlayerSalaries.Size = New System.Drawing.Size(112, 20)
        Me.lblProPlayerSalaries.TabIndex = 185
        Me.lblProPlayerSalaries.Text = "0"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(12, 210)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(228, 20)
        Me.Label26.TabIndex = 184
        Me.Label26.Text = "Farm Players Total Salaries"
        '
        'lblFarmPlayerSalaries
        '
        Me.lblFarmPlayerSalaries.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmPlayerSalaries.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmPlayerSalaries.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmPlayerSalaries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmPlayerSalaries.Location = New System.Drawing.Point(248, 210)
        Me.lblFarmPlayerSalaries.Name = "lblFarmPlayerSalaries"
        Me.lblFarmPlayerSalaries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmPlayerSalaries.Size = New System.Drawing.Size(112, 20)
        Me.lblFarmPlayerSalaries.TabIndex = 183
        Me.lblFarmPlayerSalaries.Text = "0"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Location = New System.Drawing.Point(8, 339)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(363, 1)
        Me.Label20.TabIndex = 189
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(8, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(363, 1)
        Me.Label1.TabIndex = 190
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(371, 300)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(329, 1)
        Me.Label24.TabIndex = 191
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(375, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(100, 20)
        Me.Label28.TabIndex = 192
        Me.Label28.Text = "Pro Arena"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(375, 314)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(100, 20)
        Me.Label30.TabIndex = 201
        Me.Label30.Text = "Farm Arena"
        '
        'txtFarmTicket2
        '
        Me.txtFarmTicket2.AcceptsReturn = True
        Me.txtFarmTicket2.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmTicket2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmTicket2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmTicket2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmTicket2.Location = New System.Drawing.Point(595, 385)
        Me.txtFarmTicket2.MaxLength = 3
        Me.txtFarmTicket2.Name = "txtFarmTicket2"
        Me.txtFarmTicket2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmTicket2.Size = New System.Drawing.Size(107, 22)
        Me.txtFarmTicket2.TabIndex = 17
        '
        'txtFarmArenaCapacity2
        '
        Me.txtFarmArenaCapacity2.AcceptsReturn = True
        Me.txtFarmArenaCapacity2.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmArenaCapacity2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmArenaCapacity2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmArenaCapacity2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmArenaCapacity2.Location = New System.Drawing.Point(479, 385)
        Me.txtFarmArenaCapacity2.MaxLength = 5
        Me.txtFarmArenaCapacity2.Name = "txtFarmArenaCapacity2"
        Me.txtFarmArenaCapacity2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmArenaCapacity2.Size = New System.Drawing.Size(87, 22)
        Me.txtFarmArenaCapacity2.TabIndex = 16
        '
        'txtFarmTicket1
        '
        Me.txtFarmTicket1.AcceptsReturn = True
        Me.txtFarmTicket1.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmTicket1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmTicket1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmTicket1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmTicket1.Location = New System.Drawing.Point(595, 355)
        Me.txtFarmTicket1.MaxLength = 3
        Me.txtFarmTicket1.Name = "txtFarmTicket1"
        Me.txtFarmTicket1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmTicket1.Size = New System.Drawing.Size(107, 22)
        Me.txtFarmTicket1.TabIndex = 15
        '
        'txtFarmArenaCapacity1
        '
        Me.txtFarmArenaCapacity1.AcceptsReturn = True
        Me.txtFarmArenaCapacity1.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmArenaCapacity1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmArenaCapacity1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmArenaCapacity1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmArenaCapacity1.Location = New System.Drawing.Point(478, 355)
        Me.txtFarmArenaCapacity1.MaxLength = 5
        Me.txtFarmArenaCapacity1.Name = "txtFarmArenaCapacity1"
        Me.txtFarmArenaCapacity1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmArenaCapacity1.Size = New System.Drawing.Size(87, 22)
        Me.txtFarmArenaCapacity1.TabIndex = 14
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(379, 387)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(87, 20)
        Me.Label31.TabIndex = 200
        Me.Label31.Text = "Level 2 :"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(579, 331)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(128, 18)
        Me.Label32.TabIndex = 199
        Me.Label32.Text = "Level Ticket Price"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(475, 331)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(108, 18)
        Me.Label33.TabIndex = 198
        Me.Label33.Text = "Level Capacity"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(379, 357)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(87, 20)
        Me.Label34.TabIndex = 197
        Me.Label34.Text = "Level 1 :"
        '
        'txtFarmSeasonTicket
        '
        Me.txtFarmSeasonTicket.AcceptsReturn = True
        Me.txtFarmSeasonTicket.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmSeasonTicket.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmSeasonTicket.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmSeasonTicket.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmSeasonTicket.Location = New System.Drawing.Point(541, 441)
        Me.txtFarmSeasonTicket.MaxLength = 5
        Me.txtFarmSeasonTicket.Name = "txtFarmSeasonTicket"
        Me.txtFarmSeasonTicket.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmSeasonTicket.Size = New System.Drawing.Size(87, 22)
        Me.txtFarmSeasonTicket.TabIndex = 18
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(379, 443)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(139, 20)
        Me.Label35.TabIndex = 205
        Me.Label35.Text = "Season Ticket PCT :"
        '
        'lblFarmArenaCapacityTotal
        '
        Me.lblFarmArenaCapacityTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmArenaCapacityTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmArenaCapacityTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmArenaCapacityTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmArenaCapacityTotal.Location = New System.Drawing.Point(498, 416)
        Me.lblFarmArenaCapacityTotal.Name = "lblFarmArenaCapacityTotal"
        Me.lblFarmArenaCapacityTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmArenaCapacityTotal.Size = New System.Drawing.Size(66, 18)
        Me.lblFarmArenaCapacityTotal.TabIndex = 203
        Me.lblFarmArenaCapacityTotal.Text = "0"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(379, 416)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(111, 20)
        Me.Label37.TabIndex = 202
        Me.Label37.Text = "Total Capacity :"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(12, 157)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(228, 20)
        Me.Label36.TabIndex = 207
        Me.Label36.Text = "Farm Estimated Season Revenue"
        '
        'lblFarmEstimatedRevenue
        '
        Me.lblFarmEstimatedRevenue.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmEstimatedRevenue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmEstimatedRevenue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmEstimatedRevenue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmEstimatedRevenue.Location = New System.Drawing.Point(248, 157)
        Me.lblFarmEstimatedRevenue.Name = "lblFarmEstimatedRevenue"
        Me.lblFarmEstimatedRevenue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmEstimatedRevenue.Size = New System.Drawing.Size(112, 20)
        Me.lblFarmEstimatedRevenue.TabIndex = 206
        Me.lblFarmEstimatedRevenue.Text = "0"
        '
        'txtProTeamPopularity
        '
        Me.txtProTeamPopularity.AcceptsReturn = True
        Me.txtProTeamPopularity.BackColor = System.Drawing.SystemColors.Window
        Me.txtProTeamPopularity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProTeamPopularity.Enabled = False
        Me.txtProTeamPopularity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProTeamPopularity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProTeamPopularity.Location = New System.Drawing.Point(541, 262)
        Me.txtProTeamPopularity.MaxLength = 6
        Me.txtProTeamPopularity.Name = "txtProTeamPopularity"
        Me.txtProTeamPopularity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProTeamPopularity.Size = New System.Drawing.Size(87, 22)
        Me.txtProTeamPopularity.TabIndex = 13
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(379, 264)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(139, 20)
        Me.Label38.TabIndex = 209
        Me.Label38.Text = "Team Popularity :"
        '
        'txtFarmTeamPopularity
        '
        Me.txtFarmTeamPopularity.AcceptsReturn = True
        Me.txtFarmTeamPopularity.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmTeamPopularity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmTeamPopularity.Enabled = False
        Me.txtFarmTeamPopularity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmTeamPopularity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmTeamPopularity.Location = New System.Drawing.Point(541, 471)
        Me.txtFarmTeamPopularity.MaxLength = 6
        Me.txtFarmTeamPopularity.Name = "txtFarmTeamPopularity"
        Me.txtFarmTeamPopularity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmTeamPopularity.Size = New System.Drawing.Size(87, 22)
        Me.txtFarmTeamPopularity.TabIndex = 19
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(379, 473)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(139, 20)
        Me.Label39.TabIndex = 211
        Me.Label39.Text = "Team Popularity :"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(12, 295)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(228, 20)
        Me.Label40.TabIndex = 215
        Me.Label40.Text = "Pro Salary Cap To Date"
        '
        'lblProSalaryCapToDate
        '
        Me.lblProSalaryCapToDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblProSalaryCapToDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProSalaryCapToDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProSalaryCapToDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProSalaryCapToDate.Location = New System.Drawing.Point(248, 295)
        Me.lblProSalaryCapToDate.Name = "lblProSalaryCapToDate"
        Me.lblProSalaryCapToDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProSalaryCapToDate.Size = New System.Drawing.Size(112, 20)
        Me.lblProSalaryCapToDate.TabIndex = 214
        Me.lblProSalaryCapToDate.Text = "0"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(12, 316)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(228, 20)
        Me.Label42.TabIndex = 213
        Me.Label42.Text = "Farm Salary Cap To Date"
        '
        'lblFarmSalaryCapToDate
        '
        Me.lblFarmSalaryCapToDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmSalaryCapToDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmSalaryCapToDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmSalaryCapToDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmSalaryCapToDate.Location = New System.Drawing.Point(248, 316)
        Me.lblFarmSalaryCapToDate.Name = "lblFarmSalaryCapToDate"
        Me.lblFarmSalaryCapToDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmSalaryCapToDate.Size = New System.Drawing.Size(112, 20)
        Me.lblFarmSalaryCapToDate.TabIndex = 212
        Me.lblFarmSalaryCapToDate.Text = "0"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(12, 253)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(228, 20)
        Me.Label56.TabIndex = 217
        Me.Label56.Text = "Pro Year To Date Expenses"
        '
        'lblProYearToDateExpenses
        '
        Me.lblProYearToDateExpenses.BackColor = System.Drawing.SystemColors.Control
        Me.lblProYearToDateExpenses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProYearToDateExpenses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProYearToDateExpenses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProYearToDateExpenses.Location = New System.Drawing.Point(248, 253)
        Me.lblProYearToDateExpenses.Name = "lblProYearToDateExpenses"
        Me.lblProYearToDateExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProYearToDateExpenses.Size = New System.Drawing.Size(112, 20)
        Me.lblProYearToDateExpenses.TabIndex = 216
        Me.lblProYearToDateExpenses.Text = "0"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(12, 274)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(228, 20)
        Me.Label44.TabIndex = 219
        Me.Label44.Text = "Farm Year To Date Expenses"
        '
        'lblFarmYearToDateExpenses
        '
        Me.lblFarmYearToDateExpenses.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmYearToDateExpenses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmYearToDateExpenses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmYearToDateExpenses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmYearToDateExpenses.Location = New System.Drawing.Point(248, 274)
        Me.lblFarmYearToDateExpenses.Name = "lblFarmYearToDateExpenses"
        Me.lblFarmYearToDateExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmYearToDateExpenses.Size = New System.Drawing.Size(112, 20)
        Me.lblFarmYearToDateExpenses.TabIndex = 218
        Me.lblFarmYearToDateExpenses.Text = "0"
        '
        'txtSalaryCapSpecial4
        '
        Me.txtSalaryCapSpecial4.AcceptsReturn = True
        Me.txtSalaryCapSpecial4.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial4.Location = New System.Drawing.Point(805, 145)
        Me.txtSalaryCapSpecial4.MaxLength = 9
        Me.txtSalaryCapSpecial4.Name = "txtSalaryCapSpecial4"
        Me.txtSalaryCapSpecial4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial4.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial4.TabIndex = 23
        '
        'txtSalaryCapSpecial3
        '
        Me.txtSalaryCapSpecial3.AcceptsReturn = True
        Me.txtSalaryCapSpecial3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial3.Location = New System.Drawing.Point(805, 115)
        Me.txtSalaryCapSpecial3.MaxLength = 9
        Me.txtSalaryCapSpecial3.Name = "txtSalaryCapSpecial3"
        Me.txtSalaryCapSpecial3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial3.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial3.TabIndex = 22
        '
        'txtSalaryCapSpecial2
        '
        Me.txtSalaryCapSpecial2.AcceptsReturn = True
        Me.txtSalaryCapSpecial2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial2.Location = New System.Drawing.Point(805, 85)
        Me.txtSalaryCapSpecial2.MaxLength = 9
        Me.txtSalaryCapSpecial2.Name = "txtSalaryCapSpecial2"
        Me.txtSalaryCapSpecial2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial2.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial2.TabIndex = 21
        '
        'txtSalaryCapSpecial1
        '
        Me.txtSalaryCapSpecial1.AcceptsReturn = True
        Me.txtSalaryCapSpecial1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial1.Location = New System.Drawing.Point(805, 55)
        Me.txtSalaryCapSpecial1.MaxLength = 9
        Me.txtSalaryCapSpecial1.Name = "txtSalaryCapSpecial1"
        Me.txtSalaryCapSpecial1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial1.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial1.TabIndex = 20
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(724, 147)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(87, 20)
        Me.Label43.TabIndex = 229
        Me.Label43.Text = "Year 4 :"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(724, 117)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(87, 20)
        Me.Label45.TabIndex = 228
        Me.Label45.Text = "Year 3 :"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(724, 87)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(87, 20)
        Me.Label46.TabIndex = 227
        Me.Label46.Text = "Year 2 :"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(724, 57)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(87, 20)
        Me.Label47.TabIndex = 226
        Me.Label47.Text = "Year 1 :"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label48.Location = New System.Drawing.Point(706, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(1, 500)
        Me.Label48.TabIndex = 230
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(723, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(228, 20)
        Me.Label49.TabIndex = 231
        Me.Label49.Text = "Salary Cap Special Value"
        '
        'txtSalaryCapSpecial8
        '
        Me.txtSalaryCapSpecial8.AcceptsReturn = True
        Me.txtSalaryCapSpecial8.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial8.Location = New System.Drawing.Point(805, 265)
        Me.txtSalaryCapSpecial8.MaxLength = 9
        Me.txtSalaryCapSpecial8.Name = "txtSalaryCapSpecial8"
        Me.txtSalaryCapSpecial8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial8.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial8.TabIndex = 27
        '
        'txtSalaryCapSpecial7
        '
        Me.txtSalaryCapSpecial7.AcceptsReturn = True
        Me.txtSalaryCapSpecial7.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial7.Location = New System.Drawing.Point(805, 235)
        Me.txtSalaryCapSpecial7.MaxLength = 9
        Me.txtSalaryCapSpecial7.Name = "txtSalaryCapSpecial7"
        Me.txtSalaryCapSpecial7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial7.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial7.TabIndex = 26
        '
        'txtSalaryCapSpecial6
        '
        Me.txtSalaryCapSpecial6.AcceptsReturn = True
        Me.txtSalaryCapSpecial6.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial6.Location = New System.Drawing.Point(805, 205)
        Me.txtSalaryCapSpecial6.MaxLength = 9
        Me.txtSalaryCapSpecial6.Name = "txtSalaryCapSpecial6"
        Me.txtSalaryCapSpecial6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial6.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial6.TabIndex = 25
        '
        'txtSalaryCapSpecial5
        '
        Me.txtSalaryCapSpecial5.AcceptsReturn = True
        Me.txtSalaryCapSpecial5.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial5.Location = New System.Drawing.Point(805, 175)
        Me.txtSalaryCapSpecial5.MaxLength = 9
        Me.txtSalaryCapSpecial5.Name = "txtSalaryCapSpecial5"
        Me.txtSalaryCapSpecial5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial5.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial5.TabIndex = 24
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(724, 267)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(87, 20)
        Me.Label50.TabIndex = 239
        Me.Label50.Text = "Year 8 :"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(724, 237)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(87, 20)
        Me.Label51.TabIndex = 238
        Me.Label51.Text = "Year 7 :"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(724, 207)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(87, 20)
        Me.Label52.TabIndex = 237
        Me.Label52.Text = "Year 6 :"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(724, 177)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(87, 20)
        Me.Label53.TabIndex = 236
        Me.Label53.Text = "Year 5 :"
        '
        'txtSalaryCapSpecial10
        '
        Me.txtSalaryCapSpecial10.AcceptsReturn = True
        Me.txtSalaryCapSpecial10.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial10.Location = New System.Drawing.Point(805, 326)
        Me.txtSalaryCapSpecial10.MaxLength = 9
        Me.txtSalaryCapSpecial10.Name = "txtSalaryCapSpecial10"
        Me.txtSalaryCapSpecial10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial10.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial10.TabIndex = 29
        '
        'txtSalaryCapSpecial9
        '
        Me.txtSalaryCapSpecial9.AcceptsReturn = True
        Me.txtSalaryCapSpecial9.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalaryCapSpecial9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalaryCapSpecial9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryCapSpecial9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalaryCapSpecial9.Location = New System.Drawing.Point(805, 296)
        Me.txtSalaryCapSpecial9.MaxLength = 9
        Me.txtSalaryCapSpecial9.Name = "txtSalaryCapSpecial9"
        Me.txtSalaryCapSpecial9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalaryCapSpecial9.Size = New System.Drawing.Size(107, 22)
        Me.txtSalaryCapSpecial9.TabIndex = 28
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(724, 328)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(87, 20)
        Me.Label54.TabIndex = 243
        Me.Label54.Text = "Year 10 :"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(724, 298)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(87, 20)
        Me.Label55.TabIndex = 242
        Me.Label55.Text = "Year 9 :"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(706, 363)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(220, 1)
        Me.Line1.TabIndex = 47
        '
        'frmTeamFinance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 518)
        Me.Controls.Add(Me.txtSalaryCapSpecial10)
        Me.Controls.Add(Me.txtSalaryCapSpecial9)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.txtSalaryCapSpecial8)
        Me.Controls.Add(Me.txtSalaryCapSpecial7)
        Me.Controls.Add(Me.txtSalaryCapSpecial6)
        Me.Controls.Add(Me.txtSalaryCapSpecial5)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.txtSalaryCapSpecial4)
        Me.Controls.Add(Me.txtSalaryCapSpecial3)
        Me.Controls.Add(Me.txtSalaryCapSpecial2)
        Me.Controls.Add(Me.txtSalaryCapSpecial1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.lblFarmYearToDateExpenses)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.lblProYearToDateExpenses)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lblProSalaryCapToDate)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.lblFarmSalaryCapToDate)
        Me.Controls.Add(Me.txtFarmTeamPopularity)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txtProTeamPopularity)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblFarmEstimatedRevenue)
        Me.Controls.Add(Me.txtFarmSeasonTicket)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblFarmArenaCapacityTotal)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtFarmTicket2)
        Me.Controls.Add(Me.txtFarmArenaCapacity2)
        Me.Controls.Add(Me.txtFarmTicket1)
        Me.Controls.Add(Me.txtFarmArenaCapacity1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblCoachSalaries)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lblProPlayerSalaries)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblFarmPlayerSalaries)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblSalaryCap)
        Me.Controls.Add(Me.txtProSeasonTicket)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblFarmExpensesPerDays)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblFarmEstimatedExpenses)
        Me.Controls.Add(Me.lblTeamName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lblEstimatedBankAccount)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lblEstimatedSeasonExpense)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lblProExpensesPerDays)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblProEstimatedExpenses)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblProEstimatedRevenue)
        Me.Controls.Add(Me.lblProAverageIncome)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblProAverageAttendance)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblProHGLeft)
        Me.Controls.Add(Me.lblFinance)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmdChangeFinance)
        Me.Controls.Add(Me.txtTicket5)
        Me.Controls.Add(Me.txtArenaCapacity5)
        Me.Controls.Add(Me.txtTicket4)
        Me.Controls.Add(Me.txtArenaCapacity4)
        Me.Controls.Add(Me.txtTicket3)
        Me.Controls.Add(Me.txtArenaCapacity3)
        Me.Controls.Add(Me.txtTicket2)
        Me.Controls.Add(Me.txtArenaCapacity2)
        Me.Controls.Add(Me.txtTicket1)
        Me.Controls.Add(Me.txtArenaCapacity1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblArenaCapacityTotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTeamFinance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
