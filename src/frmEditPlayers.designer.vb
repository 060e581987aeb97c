Partial Class frmEditPlayers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditPlayers))
        Me.txtTeam = New System.Windows.Forms.TextBox()
        Me.chkEdit = New System.Windows.Forms.CheckBox()
        Me.chkNoApplyRerate = New System.Windows.Forms.CheckBox()
        Me.chkNoTrade = New System.Windows.Forms.CheckBox()
        Me.chkRookie = New System.Windows.Forms.CheckBox()
        Me.txtSuspension = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdNewGoaler = New System.Windows.Forms.Button()
        Me.cmdNewPlayer = New System.Windows.Forms.Button()
        Me.cmdErase = New System.Windows.Forms.Button()
        Me.txtSalary1 = New System.Windows.Forms.TextBox()
        Me.txtContract = New System.Windows.Forms.TextBox()
        Me.txtInjury = New System.Windows.Forms.TextBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lstPlayer = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSalaryYear1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkC = New System.Windows.Forms.CheckBox()
        Me.chkLW = New System.Windows.Forms.CheckBox()
        Me.chkRW = New System.Windows.Forms.CheckBox()
        Me.chkD = New System.Windows.Forms.CheckBox()
        Me.txtStats15 = New System.Windows.Forms.TextBox()
        Me.txtStats14 = New System.Windows.Forms.TextBox()
        Me.txtStats13 = New System.Windows.Forms.TextBox()
        Me.txtStats12 = New System.Windows.Forms.TextBox()
        Me.txtStats11 = New System.Windows.Forms.TextBox()
        Me.txtStats10 = New System.Windows.Forms.TextBox()
        Me.txtStats9 = New System.Windows.Forms.TextBox()
        Me.txtStats8 = New System.Windows.Forms.TextBox()
        Me.txtStats7 = New System.Windows.Forms.TextBox()
        Me.txtStats6 = New System.Windows.Forms.TextBox()
        Me.txtStats5 = New System.Windows.Forms.TextBox()
        Me.txtStats4 = New System.Windows.Forms.TextBox()
        Me.txtStats3 = New System.Windows.Forms.TextBox()
        Me.txtStats2 = New System.Windows.Forms.TextBox()
        Me.txtStats1 = New System.Windows.Forms.TextBox()
        Me.txtStats16 = New System.Windows.Forms.TextBox()
        Me.lblStatLabel16 = New System.Windows.Forms.Label()
        Me.lblStatLabel15 = New System.Windows.Forms.Label()
        Me.lblStatLabel14 = New System.Windows.Forms.Label()
        Me.lblStatLabel13 = New System.Windows.Forms.Label()
        Me.lblStatLabel12 = New System.Windows.Forms.Label()
        Me.lblStatLabel11 = New System.Windows.Forms.Label()
        Me.lblStatLabel10 = New System.Windows.Forms.Label()
        Me.lblStatLabel9 = New System.Windows.Forms.Label()
        Me.lblStatLabel8 = New System.Windows.Forms.Label()
        Me.lblStatLabel7 = New System.Windows.Forms.Label()
        Me.lblStatLabel6 = New System.Windows.Forms.Label()
        Me.lblStatLabel5 = New System.Windows.Forms.Label()
        Me.lblStatLabel4 = New System.Windows.Forms.Label()
        Me.lblStatLabel3 = New System.Windows.Forms.Label()
        Me.lblStatLabel2 = New System.Windows.Forms.Label()
        Me.lblStatLabel1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStats17 = New System.Windows.Forms.TextBox()
        Me.lblStatLabel17 = New System.Windows.Forms.Label()
        Me.txtStats18 = New System.Windows.Forms.TextBox()
        Me.lblStatLabel18 = New System.Windows.Forms.Label()
        Me.AgeDate = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSalary2 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear2 = New System.Windows.Forms.Label()
        Me.txtSalary4 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear4 = New System.Windows.Forms.Label()
        Me.txtSalary3 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear3 = New System.Windows.Forms.Label()
        Me.txtSalary8 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear8 = New System.Windows.Forms.Label()
        Me.txtSalary7 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear7 = New System.Windows.Forms.Label()
        Me.txtSalary6 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear6 = New System.Windows.Forms.Label()
        Me.txtSalary5 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear5 = New System.Windows.Forms.Label()
        Me.txtSalary10 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear10 = New System.Windows.Forms.Label()
        Me.txtSalary9 = New System.Windows.Forms.TextBox()
        Me.lblSalaryYear9 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkCanPlayFarm = New System.Windows.Forms.CheckBox()
        Me.chkCanPlayPro = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtURLLink = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkForceWaiver = New System.Windows.Forms.CheckBox()
        Me.txtStarPower = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkExcludefromPayroll = New System.Windows.Forms.CheckBox()
        Me.chkProSalaryInFarm = New System.Windows.Forms.CheckBox()
        Me.txtSalary0 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdCalculateCap = New System.Windows.Forms.Button()
        Me.txtNHLID = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdNotes = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblProGP = New System.Windows.Forms.Label()
        Me.lblProG = New System.Windows.Forms.Label()
        Me.lblProA = New System.Windows.Forms.Label()
        Me.lblProP = New System.Windows.Forms.Label()
        Me.lblProPlusMinus = New System.Windows.Forms.Label()
        Me.lblProPIM = New System.Windows.Forms.Label()
        Me.lblProHIT = New System.Windows.Forms.Label()
        Me.lblProSHT = New System.Windows.Forms.Label()
        Me.lblProSHTPCT = New System.Windows.Forms.Label()
        Me.lblProSB = New System.Windows.Forms.Label()
        Me.lblProMP = New System.Windows.Forms.Label()
        Me.lblFarmMP = New System.Windows.Forms.Label()
        Me.lblFarmSB = New System.Windows.Forms.Label()
        Me.lblFarmSHTPCT = New System.Windows.Forms.Label()
        Me.lblFarmSHT = New System.Windows.Forms.Label()
        Me.lblFarmHIT = New System.Windows.Forms.Label()
        Me.lblFarmPIM = New System.Windows.Forms.Label()
        Me.lblFarmPlusMinus = New System.Windows.Forms.Label()
        Me.lblFarmP = New System.Windows.Forms.Label()
        Me.lblFarmA = New System.Windows.Forms.Label()
        Me.lblFarmG = New System.Windows.Forms.Label()
        Me.lblFarmGP = New System.Windows.Forms.Label()
        Me.txtDraftOverallPick = New System.Windows.Forms.TextBox()
        Me.txtDraftYear = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmdRetire = New System.Windows.Forms.Button()
        Me.chkHideRetiredPlayers = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'txtTeam
        '
        Me.txtTeam.AcceptsReturn = True
        Me.txtTeam.BackColor = System.Drawing.SystemColors.Window
        Me.txtTeam.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeam.Enabled = False
        Me.txtTeam.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTeam.Location = New System.Drawing.Point(198, 74)
        Me.txtTeam.MaxLength = 40
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTeam.Size = New System.Drawing.Size(236, 20)
        Me.txtTeam.TabIndex = 2
        '
        'chkEdit
        '
        Me.chkEdit.BackColor = System.Drawing.SystemColors.Control
        Me.chkEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEdit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEdit.Location = New System.Drawing.Point(12, 371)
        Me.chkEdit.Name = "chkEdit"
        Me.chkEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEdit.Size = New System.Drawing.Size(155, 20)
        Me.chkEdit.TabIndex = 108
        Me.chkEdit.TabStop = False
        Me.chkEdit.Text = "Allow Editing"
        Me.chkEdit.UseVisualStyleBackColor = False
        '
        'chkNoApplyRerate
        '
        Me.chkNoApplyRerate.BackColor = System.Drawing.SystemColors.Control
        Me.chkNoApplyRerate.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoApplyRerate.Enabled = False
        Me.chkNoApplyRerate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoApplyRerate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoApplyRerate.Location = New System.Drawing.Point(322, 287)
        Me.chkNoApplyRerate.Name = "chkNoApplyRerate"
        Me.chkNoApplyRerate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoApplyRerate.Size = New System.Drawing.Size(139, 18)
        Me.chkNoApplyRerate.TabIndex = 18
        Me.chkNoApplyRerate.Text = "Do Not Apply Rerate"
        Me.chkNoApplyRerate.UseVisualStyleBackColor = False
        '
        'chkNoTrade
        '
        Me.chkNoTrade.BackColor = System.Drawing.SystemColors.Control
        Me.chkNoTrade.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoTrade.Enabled = False
        Me.chkNoTrade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoTrade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoTrade.Location = New System.Drawing.Point(322, 327)
        Me.chkNoTrade.Name = "chkNoTrade"
        Me.chkNoTrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoTrade.Size = New System.Drawing.Size(77, 18)
        Me.chkNoTrade.TabIndex = 20
        Me.chkNoTrade.Text = "No Trade"
        Me.chkNoTrade.UseVisualStyleBackColor = False
        '
        'chkRookie
        '
        Me.chkRookie.BackColor = System.Drawing.SystemColors.Control
        Me.chkRookie.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRookie.Enabled = False
        Me.chkRookie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRookie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRookie.Location = New System.Drawing.Point(322, 307)
        Me.chkRookie.Name = "chkRookie"
        Me.chkRookie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRookie.Size = New System.Drawing.Size(66, 18)
        Me.chkRookie.TabIndex = 19
        Me.chkRookie.Text = "Rookie"
        Me.chkRookie.UseVisualStyleBackColor = False
        '
        'txtSuspension
        '
        Me.txtSuspension.AcceptsReturn = True
        Me.txtSuspension.BackColor = System.Drawing.SystemColors.Window
        Me.txtSuspension.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSuspension.Enabled = False
        Me.txtSuspension.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuspension.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSuspension.Location = New System.Drawing.Point(408, 224)
        Me.txtSuspension.MaxLength = 2
        Me.txtSuspension.Name = "txtSuspension"
        Me.txtSuspension.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSuspension.Size = New System.Drawing.Size(25, 20)
        Me.txtSuspension.TabIndex = 9
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(12, 338)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(178, 27)
        Me.cmdSearch.TabIndex = 55
        Me.cmdSearch.TabStop = False
        Me.cmdSearch.Text = "Search Player"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmdNewGoaler
        '
        Me.cmdNewGoaler.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewGoaler.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewGoaler.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewGoaler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewGoaler.Location = New System.Drawing.Point(146, 515)
        Me.cmdNewGoaler.Name = "cmdNewGoaler"
        Me.cmdNewGoaler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewGoaler.Size = New System.Drawing.Size(102, 40)
        Me.cmdNewGoaler.TabIndex = 57
        Me.cmdNewGoaler.TabStop = False
        Me.cmdNewGoaler.Text = "New Goalie"
        Me.cmdNewGoaler.UseVisualStyleBackColor = False
        '
        'cmdNewPlayer
        '
        Me.cmdNewPlayer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewPlayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewPlayer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewPlayer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewPlayer.Location = New System.Drawing.Point(36, 515)
        Me.cmdNewPlayer.Name = "cmdNewPlayer"
        Me.cmdNewPlayer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewPlayer.Size = New System.Drawing.Size(102, 40)
        Me.cmdNewPlayer.TabIndex = 56
        Me.cmdNewPlayer.TabStop = False
        Me.cmdNewPlayer.Text = "New Player"
        Me.cmdNewPlayer.UseVisualStyleBackColor = False
        '
        'cmdErase
        '
        Me.cmdErase.BackColor = System.Drawing.SystemColors.Control
        Me.cmdErase.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdErase.Enabled = False
        Me.cmdErase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdErase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdErase.Location = New System.Drawing.Point(366, 515)
        Me.cmdErase.Name = "cmdErase"
        Me.cmdErase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdErase.Size = New System.Drawing.Size(102, 40)
        Me.cmdErase.TabIndex = 58
        Me.cmdErase.TabStop = False
        Me.cmdErase.Text = "Erase"
        Me.cmdErase.UseVisualStyleBackColor = False
        '
        'txtSalary1
        '
        Me.txtSalary1.AcceptsReturn = True
        Me.txtSalary1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary1.Enabled = False
        Me.txtSalary1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary1.Location = New System.Drawing.Point(522, 60)
        Me.txtSalary1.MaxLength = 9
        Me.txtSalary1.Name = "txtSalary1"
        Me.txtSalary1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary1.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary1.TabIndex = 25
        '
        'txtContract
        '
        Me.txtContract.AcceptsReturn = True
        Me.txtContract.BackColor = System.Drawing.SystemColors.Window
        Me.txtContract.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContract.Enabled = False
        Me.txtContract.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContract.Location = New System.Drawing.Point(538, 30)
        Me.txtContract.MaxLength = 2
        Me.txtContract.Name = "txtContract"
        Me.txtContract.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContract.Size = New System.Drawing.Size(33, 20)
        Me.txtContract.TabIndex = 24
        '
        'txtInjury
        '
        Me.txtInjury.AcceptsReturn = True
        Me.txtInjury.BackColor = System.Drawing.SystemColors.Window
        Me.txtInjury.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInjury.Enabled = False
        Me.txtInjury.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInjury.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInjury.Location = New System.Drawing.Point(267, 155)
        Me.txtInjury.MaxLength = 40
        Me.txtInjury.Name = "txtInjury"
        Me.txtInjury.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInjury.Size = New System.Drawing.Size(166, 20)
        Me.txtInjury.TabIndex = 6
        '
        'txtCondition
        '
        Me.txtCondition.AcceptsReturn = True
        Me.txtCondition.BackColor = System.Drawing.SystemColors.Window
        Me.txtCondition.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCondition.Enabled = False
        Me.txtCondition.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCondition.Location = New System.Drawing.Point(196, 155)
        Me.txtCondition.MaxLength = 6
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCondition.Size = New System.Drawing.Size(63, 20)
        Me.txtCondition.TabIndex = 5
        '
        'txtHeight
        '
        Me.txtHeight.AcceptsReturn = True
        Me.txtHeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeight.Enabled = False
        Me.txtHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeight.Location = New System.Drawing.Point(254, 288)
        Me.txtHeight.MaxLength = 2
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeight.Size = New System.Drawing.Size(57, 20)
        Me.txtHeight.TabIndex = 11
        '
        'txtWeight
        '
        Me.txtWeight.AcceptsReturn = True
        Me.txtWeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtWeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWeight.Enabled = False
        Me.txtWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWeight.Location = New System.Drawing.Point(198, 288)
        Me.txtWeight.MaxLength = 3
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWeight.Size = New System.Drawing.Size(46, 20)
        Me.txtWeight.TabIndex = 10
        '
        'txtAge
        '
        Me.txtAge.AcceptsReturn = True
        Me.txtAge.BackColor = System.Drawing.SystemColors.Window
        Me.txtAge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAge.Enabled = False
        Me.txtAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAge.Location = New System.Drawing.Point(270, 245)
        Me.txtAge.MaxLength = 2
        Me.txtAge.Name = "txtAge"
        Me.txtAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAge.Size = New System.Drawing.Size(37, 20)
        Me.txtAge.TabIndex = 8
        '
        'txtCountry
        '
        Me.txtCountry.AcceptsReturn = True
        Me.txtCountry.BackColor = System.Drawing.SystemColors.Window
        Me.txtCountry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCountry.Enabled = False
        Me.txtCountry.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCountry.Location = New System.Drawing.Point(198, 116)
        Me.txtCountry.MaxLength = 3
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCountry.Size = New System.Drawing.Size(47, 20)
        Me.txtCountry.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.Location = New System.Drawing.Point(198, 30)
        Me.txtName.MaxLength = 40
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(236, 20)
        Me.txtName.TabIndex = 1
        '
        'lstPlayer
        '
        Me.lstPlayer.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstPlayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer.ItemHeight = 14
        Me.lstPlayer.Location = New System.Drawing.Point(12, 12)
        Me.lstPlayer.Name = "lstPlayer"
        Me.lstPlayer.Size = New System.Drawing.Size(178, 324)
        Me.lstPlayer.Sorted = True
        Me.lstPlayer.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(480, 515)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(102, 40)
        Me.cmdExit.TabIndex = 59
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(194, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "Team : "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(318, 225)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(84, 17)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "Suspension :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(194, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(65, 15)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Position : "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSalaryYear1
        '
        Me.lblSalaryYear1.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear1.Location = New System.Drawing.Point(469, 63)
        Me.lblSalaryYear1.Name = "lblSalaryYear1"
        Me.lblSalaryYear1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear1.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear1.TabIndex = 100
        Me.lblSalaryYear1.Text = "Year 1:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(469, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(63, 17)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Contract :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(267, 139)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "Injury :"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(194, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(70, 17)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "Condition :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(257, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Height :"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(194, 268)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "Weight :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(260, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(92, 17)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "Birthday : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(194, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "Country :"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(195, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Name : "
        '
        'chkC
        '
        Me.chkC.AutoSize = True
        Me.chkC.Enabled = False
        Me.chkC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkC.Location = New System.Drawing.Point(203, 332)
        Me.chkC.Name = "chkC"
        Me.chkC.Size = New System.Drawing.Size(64, 18)
        Me.chkC.TabIndex = 12
        Me.chkC.Text = "Center"
        Me.chkC.UseVisualStyleBackColor = True
        '
        'chkLW
        '
        Me.chkLW.AutoSize = True
        Me.chkLW.Enabled = False
        Me.chkLW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkLW.Location = New System.Drawing.Point(203, 354)
        Me.chkLW.Name = "chkLW"
        Me.chkLW.Size = New System.Drawing.Size(78, 18)
        Me.chkLW.TabIndex = 13
        Me.chkLW.Text = "Left Wing"
        Me.chkLW.UseVisualStyleBackColor = True
        '
        'chkRW
        '
        Me.chkRW.AutoSize = True
        Me.chkRW.Enabled = False
        Me.chkRW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkRW.Location = New System.Drawing.Point(203, 376)
        Me.chkRW.Name = "chkRW"
        Me.chkRW.Size = New System.Drawing.Size(84, 18)
        Me.chkRW.TabIndex = 14
        Me.chkRW.Text = "Right Wing"
        Me.chkRW.UseVisualStyleBackColor = True
        '
        'chkD
        '
        Me.chkD.AutoSize = True
        Me.chkD.Enabled = False
        Me.chkD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkD.Location = New System.Drawing.Point(203, 398)
        Me.chkD.Name = "chkD"
        Me.chkD.Size = New System.Drawing.Size(72, 18)
        Me.chkD.TabIndex = 15
        Me.chkD.Text = "Defense"
        Me.chkD.UseVisualStyleBackColor = True
        '
        'txtStats15
        '
        Me.txtStats15.AcceptsReturn = True
        Me.txtStats15.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats15.Enabled = False
        Me.txtStats15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats15.Location = New System.Drawing.Point(429, 448)
        Me.txtStats15.MaxLength = 2
        Me.txtStats15.Name = "txtStats15"
        Me.txtStats15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats15.Size = New System.Drawing.Size(21, 20)
        Me.txtStats15.TabIndex = 51
        '
        'txtStats14
        '
        Me.txtStats14.AcceptsReturn = True
        Me.txtStats14.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats14.Enabled = False
        Me.txtStats14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats14.Location = New System.Drawing.Point(405, 448)
        Me.txtStats14.MaxLength = 2
        Me.txtStats14.Name = "txtStats14"
        Me.txtStats14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats14.Size = New System.Drawing.Size(21, 20)
        Me.txtStats14.TabIndex = 50
        '
        'txtStats13
        '
        Me.txtStats13.AcceptsReturn = True
        Me.txtStats13.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats13.Enabled = False
        Me.txtStats13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats13.Location = New System.Drawing.Point(381, 448)
        Me.txtStats13.MaxLength = 2
        Me.txtStats13.Name = "txtStats13"
        Me.txtStats13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats13.Size = New System.Drawing.Size(21, 20)
        Me.txtStats13.TabIndex = 49
        '
        'txtStats12
        '
        Me.txtStats12.AcceptsReturn = True
        Me.txtStats12.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats12.Enabled = False
        Me.txtStats12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats12.Location = New System.Drawing.Point(357, 448)
        Me.txtStats12.MaxLength = 2
        Me.txtStats12.Name = "txtStats12"
        Me.txtStats12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats12.Size = New System.Drawing.Size(21, 20)
        Me.txtStats12.TabIndex = 48
        '
        'txtStats11
        '
        Me.txtStats11.AcceptsReturn = True
        Me.txtStats11.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats11.Enabled = False
        Me.txtStats11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats11.Location = New System.Drawing.Point(333, 448)
        Me.txtStats11.MaxLength = 2
        Me.txtStats11.Name = "txtStats11"
        Me.txtStats11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats11.Size = New System.Drawing.Size(21, 20)
        Me.txtStats11.TabIndex = 47
        '
        'txtStats10
        '
        Me.txtStats10.AcceptsReturn = True
        Me.txtStats10.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats10.Enabled = False
        Me.txtStats10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats10.Location = New System.Drawing.Point(309, 448)
        Me.txtStats10.MaxLength = 2
        Me.txtStats10.Name = "txtStats10"
        Me.txtStats10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats10.Size = New System.Drawing.Size(21, 20)
        Me.txtStats10.TabIndex = 46
        '
        'txtStats9
        '
        Me.txtStats9.AcceptsReturn = True
        Me.txtStats9.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats9.Enabled = False
        Me.txtStats9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats9.Location = New System.Drawing.Point(285, 448)
        Me.txtStats9.MaxLength = 2
        Me.txtStats9.Name = "txtStats9"
        Me.txtStats9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats9.Size = New System.Drawing.Size(21, 20)
        Me.txtStats9.TabIndex = 45
        '
        'txtStats8
        '
        Me.txtStats8.AcceptsReturn = True
        Me.txtStats8.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats8.Enabled = False
        Me.txtStats8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats8.Location = New System.Drawing.Point(261, 448)
        Me.txtStats8.MaxLength = 2
        Me.txtStats8.Name = "txtStats8"
        Me.txtStats8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats8.Size = New System.Drawing.Size(21, 20)
        Me.txtStats8.TabIndex = 44
        '
        'txtStats7
        '
        Me.txtStats7.AcceptsReturn = True
        Me.txtStats7.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats7.Enabled = False
        Me.txtStats7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats7.Location = New System.Drawing.Point(237, 448)
        Me.txtStats7.MaxLength = 2
        Me.txtStats7.Name = "txtStats7"
        Me.txtStats7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats7.Size = New System.Drawing.Size(21, 20)
        Me.txtStats7.TabIndex = 43
        '
        'txtStats6
        '
        Me.txtStats6.AcceptsReturn = True
        Me.txtStats6.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats6.Enabled = False
        Me.txtStats6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats6.Location = New System.Drawing.Point(213, 448)
        Me.txtStats6.MaxLength = 2
        Me.txtStats6.Name = "txtStats6"
        Me.txtStats6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats6.Size = New System.Drawing.Size(21, 20)
        Me.txtStats6.TabIndex = 42
        '
        'txtStats5
        '
        Me.txtStats5.AcceptsReturn = True
        Me.txtStats5.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats5.Enabled = False
        Me.txtStats5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats5.Location = New System.Drawing.Point(189, 448)
        Me.txtStats5.MaxLength = 2
        Me.txtStats5.Name = "txtStats5"
        Me.txtStats5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats5.Size = New System.Drawing.Size(21, 20)
        Me.txtStats5.TabIndex = 41
        '
        'txtStats4
        '
        Me.txtStats4.AcceptsReturn = True
        Me.txtStats4.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats4.Enabled = False
        Me.txtStats4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats4.Location = New System.Drawing.Point(165, 448)
        Me.txtStats4.MaxLength = 2
        Me.txtStats4.Name = "txtStats4"
        Me.txtStats4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats4.Size = New System.Drawing.Size(21, 20)
        Me.txtStats4.TabIndex = 40
        '
        'txtStats3
        '
        Me.txtStats3.AcceptsReturn = True
        Me.txtStats3.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats3.Enabled = False
        Me.txtStats3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats3.Location = New System.Drawing.Point(141, 448)
        Me.txtStats3.MaxLength = 2
        Me.txtStats3.Name = "txtStats3"
        Me.txtStats3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats3.Size = New System.Drawing.Size(21, 20)
        Me.txtStats3.TabIndex = 39
        '
        'txtStats2
        '
        Me.txtStats2.AcceptsReturn = True
        Me.txtStats2.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats2.Enabled = False
        Me.txtStats2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats2.Location = New System.Drawing.Point(117, 448)
        Me.txtStats2.MaxLength = 2
        Me.txtStats2.Name = "txtStats2"
        Me.txtStats2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats2.Size = New System.Drawing.Size(21, 20)
        Me.txtStats2.TabIndex = 38
        '
        'txtStats1
        '
        Me.txtStats1.AcceptsReturn = True
        Me.txtStats1.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats1.Enabled = False
        Me.txtStats1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats1.Location = New System.Drawing.Point(93, 448)
        Me.txtStats1.MaxLength = 2
        Me.txtStats1.Name = "txtStats1"
        Me.txtStats1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats1.Size = New System.Drawing.Size(21, 20)
        Me.txtStats1.TabIndex = 37
        '
        'txtStats16
        '
        Me.txtStats16.AcceptsReturn = True
        Me.txtStats16.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats16.Enabled = False
        Me.txtStats16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats16.Location = New System.Drawing.Point(453, 448)
        Me.txtStats16.MaxLength = 2
        Me.txtStats16.Name = "txtStats16"
        Me.txtStats16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats16.Size = New System.Drawing.Size(21, 20)
        Me.txtStats16.TabIndex = 52
        '
        'lblStatLabel16
        '
        Me.lblStatLabel16.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel16.Location = New System.Drawing.Point(450, 428)
        Me.lblStatLabel16.Name = "lblStatLabel16"
        Me.lblStatLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel16.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel16.TabIndex = 145
        Me.lblStatLabel16.Text = "ST"
        Me.lblStatLabel16.Visible = False
        '
        'lblStatLabel15
        '
        Me.lblStatLabel15.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel15.Location = New System.Drawing.Point(426, 428)
        Me.lblStatLabel15.Name = "lblStatLabel15"
        Me.lblStatLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel15.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel15.TabIndex = 144
        Me.lblStatLabel15.Text = "ST"
        Me.lblStatLabel15.Visible = False
        '
        'lblStatLabel14
        '
        Me.lblStatLabel14.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel14.Location = New System.Drawing.Point(402, 428)
        Me.lblStatLabel14.Name = "lblStatLabel14"
        Me.lblStatLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel14.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel14.TabIndex = 143
        Me.lblStatLabel14.Text = "ST"
        Me.lblStatLabel14.Visible = False
        '
        'lblStatLabel13
        '
        Me.lblStatLabel13.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel13.Location = New System.Drawing.Point(378, 428)
        Me.lblStatLabel13.Name = "lblStatLabel13"
        Me.lblStatLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel13.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel13.TabIndex = 142
        Me.lblStatLabel13.Text = "ST"
        Me.lblStatLabel13.Visible = False
        '
        'lblStatLabel12
        '
        Me.lblStatLabel12.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel12.Location = New System.Drawing.Point(354, 428)
        Me.lblStatLabel12.Name = "lblStatLabel12"
        Me.lblStatLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel12.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel12.TabIndex = 141
        Me.lblStatLabel12.Text = "ST"
        Me.lblStatLabel12.Visible = False
        '
        'lblStatLabel11
        '
        Me.lblStatLabel11.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel11.Location = New System.Drawing.Point(330, 428)
        Me.lblStatLabel11.Name = "lblStatLabel11"
        Me.lblStatLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel11.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel11.TabIndex = 140
        Me.lblStatLabel11.Text = "ST"
        Me.lblStatLabel11.Visible = False
        '
        'lblStatLabel10
        '
        Me.lblStatLabel10.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel10.Location = New System.Drawing.Point(306, 428)
        Me.lblStatLabel10.Name = "lblStatLabel10"
        Me.lblStatLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel10.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel10.TabIndex = 139
        Me.lblStatLabel10.Text = "ST"
        Me.lblStatLabel10.Visible = False
        '
        'lblStatLabel9
        '
        Me.lblStatLabel9.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel9.Location = New System.Drawing.Point(282, 428)
        Me.lblStatLabel9.Name = "lblStatLabel9"
        Me.lblStatLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel9.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel9.TabIndex = 138
        Me.lblStatLabel9.Text = "ST"
        Me.lblStatLabel9.Visible = False
        '
        'lblStatLabel8
        '
        Me.lblStatLabel8.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel8.Location = New System.Drawing.Point(258, 428)
        Me.lblStatLabel8.Name = "lblStatLabel8"
        Me.lblStatLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel8.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel8.TabIndex = 137
        Me.lblStatLabel8.Text = "ST"
        Me.lblStatLabel8.Visible = False
        '
        'lblStatLabel7
        '
        Me.lblStatLabel7.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel7.Location = New System.Drawing.Point(234, 428)
        Me.lblStatLabel7.Name = "lblStatLabel7"
        Me.lblStatLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel7.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel7.TabIndex = 136
        Me.lblStatLabel7.Text = "ST"
        Me.lblStatLabel7.Visible = False
        '
        'lblStatLabel6
        '
        Me.lblStatLabel6.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel6.Location = New System.Drawing.Point(210, 428)
        Me.lblStatLabel6.Name = "lblStatLabel6"
        Me.lblStatLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel6.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel6.TabIndex = 135
        Me.lblStatLabel6.Text = "ST"
        Me.lblStatLabel6.Visible = False
        '
        'lblStatLabel5
        '
        Me.lblStatLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel5.Location = New System.Drawing.Point(186, 428)
        Me.lblStatLabel5.Name = "lblStatLabel5"
        Me.lblStatLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel5.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel5.TabIndex = 134
        Me.lblStatLabel5.Text = "ST"
        Me.lblStatLabel5.Visible = False
        '
        'lblStatLabel4
        '
        Me.lblStatLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel4.Location = New System.Drawing.Point(162, 428)
        Me.lblStatLabel4.Name = "lblStatLabel4"
        Me.lblStatLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel4.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel4.TabIndex = 133
        Me.lblStatLabel4.Text = "ST"
        Me.lblStatLabel4.Visible = False
        '
        'lblStatLabel3
        '
        Me.lblStatLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel3.Location = New System.Drawing.Point(138, 428)
        Me.lblStatLabel3.Name = "lblStatLabel3"
        Me.lblStatLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel3.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel3.TabIndex = 132
        Me.lblStatLabel3.Text = "ST"
        Me.lblStatLabel3.Visible = False
        '
        'lblStatLabel2
        '
        Me.lblStatLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel2.Location = New System.Drawing.Point(114, 428)
        Me.lblStatLabel2.Name = "lblStatLabel2"
        Me.lblStatLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel2.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel2.TabIndex = 131
        Me.lblStatLabel2.Text = "ST"
        Me.lblStatLabel2.Visible = False
        '
        'lblStatLabel1
        '
        Me.lblStatLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel1.Location = New System.Drawing.Point(90, 428)
        Me.lblStatLabel1.Name = "lblStatLabel1"
        Me.lblStatLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel1.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel1.TabIndex = 130
        Me.lblStatLabel1.Text = "ST"
        Me.lblStatLabel1.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(17, 439)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(70, 29)
        Me.Label13.TabIndex = 146
        Me.Label13.Text = "Stats :"
        '
        'txtStats17
        '
        Me.txtStats17.AcceptsReturn = True
        Me.txtStats17.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats17.Enabled = False
        Me.txtStats17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats17.Location = New System.Drawing.Point(477, 448)
        Me.txtStats17.MaxLength = 2
        Me.txtStats17.Name = "txtStats17"
        Me.txtStats17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats17.Size = New System.Drawing.Size(21, 20)
        Me.txtStats17.TabIndex = 53
        '
        'lblStatLabel17
        '
        Me.lblStatLabel17.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel17.Location = New System.Drawing.Point(474, 428)
        Me.lblStatLabel17.Name = "lblStatLabel17"
        Me.lblStatLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel17.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel17.TabIndex = 148
        Me.lblStatLabel17.Text = "ST"
        Me.lblStatLabel17.Visible = False
        '
        'txtStats18
        '
        Me.txtStats18.AcceptsReturn = True
        Me.txtStats18.BackColor = System.Drawing.SystemColors.Window
        Me.txtStats18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStats18.Enabled = False
        Me.txtStats18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStats18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStats18.Location = New System.Drawing.Point(501, 448)
        Me.txtStats18.MaxLength = 2
        Me.txtStats18.Name = "txtStats18"
        Me.txtStats18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStats18.Size = New System.Drawing.Size(21, 20)
        Me.txtStats18.TabIndex = 54
        '
        'lblStatLabel18
        '
        Me.lblStatLabel18.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel18.Location = New System.Drawing.Point(498, 428)
        Me.lblStatLabel18.Name = "lblStatLabel18"
        Me.lblStatLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel18.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel18.TabIndex = 150
        Me.lblStatLabel18.Text = "ST"
        Me.lblStatLabel18.Visible = False
        '
        'AgeDate
        '
        Me.AgeDate.Enabled = False
        Me.AgeDate.Location = New System.Drawing.Point(251, 116)
        Me.AgeDate.Name = "AgeDate"
        Me.AgeDate.Size = New System.Drawing.Size(183, 20)
        Me.AgeDate.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(273, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(37, 17)
        Me.Label14.TabIndex = 152
        Me.Label14.Text = "Age : "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSalary2
        '
        Me.txtSalary2.AcceptsReturn = True
        Me.txtSalary2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary2.Enabled = False
        Me.txtSalary2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary2.Location = New System.Drawing.Point(522, 88)
        Me.txtSalary2.MaxLength = 9
        Me.txtSalary2.Name = "txtSalary2"
        Me.txtSalary2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary2.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary2.TabIndex = 26
        '
        'lblSalaryYear2
        '
        Me.lblSalaryYear2.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear2.Location = New System.Drawing.Point(469, 91)
        Me.lblSalaryYear2.Name = "lblSalaryYear2"
        Me.lblSalaryYear2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear2.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear2.TabIndex = 154
        Me.lblSalaryYear2.Text = "Year 2:"
        '
        'txtSalary4
        '
        Me.txtSalary4.AcceptsReturn = True
        Me.txtSalary4.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary4.Enabled = False
        Me.txtSalary4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary4.Location = New System.Drawing.Point(522, 144)
        Me.txtSalary4.MaxLength = 9
        Me.txtSalary4.Name = "txtSalary4"
        Me.txtSalary4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary4.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary4.TabIndex = 28
        '
        'lblSalaryYear4
        '
        Me.lblSalaryYear4.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear4.Location = New System.Drawing.Point(469, 147)
        Me.lblSalaryYear4.Name = "lblSalaryYear4"
        Me.lblSalaryYear4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear4.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear4.TabIndex = 158
        Me.lblSalaryYear4.Text = "Year 4:"
        '
        'txtSalary3
        '
        Me.txtSalary3.AcceptsReturn = True
        Me.txtSalary3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary3.Enabled = False
        Me.txtSalary3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary3.Location = New System.Drawing.Point(522, 116)
        Me.txtSalary3.MaxLength = 9
        Me.txtSalary3.Name = "txtSalary3"
        Me.txtSalary3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary3.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary3.TabIndex = 27
        '
        'lblSalaryYear3
        '
        Me.lblSalaryYear3.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear3.Location = New System.Drawing.Point(469, 119)
        Me.lblSalaryYear3.Name = "lblSalaryYear3"
        Me.lblSalaryYear3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear3.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear3.TabIndex = 156
        Me.lblSalaryYear3.Text = "Year 3:"
        '
        'txtSalary8
        '
        Me.txtSalary8.AcceptsReturn = True
        Me.txtSalary8.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary8.Enabled = False
        Me.txtSalary8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary8.Location = New System.Drawing.Point(522, 257)
        Me.txtSalary8.MaxLength = 9
        Me.txtSalary8.Name = "txtSalary8"
        Me.txtSalary8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary8.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary8.TabIndex = 32
        '
        'lblSalaryYear8
        '
        Me.lblSalaryYear8.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear8.Location = New System.Drawing.Point(469, 260)
        Me.lblSalaryYear8.Name = "lblSalaryYear8"
        Me.lblSalaryYear8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear8.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear8.TabIndex = 166
        Me.lblSalaryYear8.Text = "Year 8:"
        '
        'txtSalary7
        '
        Me.txtSalary7.AcceptsReturn = True
        Me.txtSalary7.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary7.Enabled = False
        Me.txtSalary7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary7.Location = New System.Drawing.Point(522, 229)
        Me.txtSalary7.MaxLength = 9
        Me.txtSalary7.Name = "txtSalary7"
        Me.txtSalary7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary7.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary7.TabIndex = 31
        '
        'lblSalaryYear7
        '
        Me.lblSalaryYear7.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear7.Location = New System.Drawing.Point(469, 232)
        Me.lblSalaryYear7.Name = "lblSalaryYear7"
        Me.lblSalaryYear7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear7.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear7.TabIndex = 164
        Me.lblSalaryYear7.Text = "Year 7:"
        '
        'txtSalary6
        '
        Me.txtSalary6.AcceptsReturn = True
        Me.txtSalary6.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary6.Enabled = False
        Me.txtSalary6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary6.Location = New System.Drawing.Point(522, 201)
        Me.txtSalary6.MaxLength = 9
        Me.txtSalary6.Name = "txtSalary6"
        Me.txtSalary6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary6.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary6.TabIndex = 30
        '
        'lblSalaryYear6
        '
        Me.lblSalaryYear6.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear6.Location = New System.Drawing.Point(469, 204)
        Me.lblSalaryYear6.Name = "lblSalaryYear6"
        Me.lblSalaryYear6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear6.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear6.TabIndex = 162
        Me.lblSalaryYear6.Text = "Year 6:"
        '
        'txtSalary5
        '
        Me.txtSalary5.AcceptsReturn = True
        Me.txtSalary5.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary5.Enabled = False
        Me.txtSalary5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary5.Location = New System.Drawing.Point(522, 173)
        Me.txtSalary5.MaxLength = 9
        Me.txtSalary5.Name = "txtSalary5"
        Me.txtSalary5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary5.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary5.TabIndex = 29
        '
        'lblSalaryYear5
        '
        Me.lblSalaryYear5.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear5.Location = New System.Drawing.Point(469, 176)
        Me.lblSalaryYear5.Name = "lblSalaryYear5"
        Me.lblSalaryYear5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear5.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear5.TabIndex = 160
        Me.lblSalaryYear5.Text = "Year 5:"
        '
        'txtSalary10
        '
        Me.txtSalary10.AcceptsReturn = True
        Me.txtSalary10.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary10.Enabled = False
        Me.txtSalary10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary10.Location = New System.Drawing.Point(522, 314)
        Me.txtSalary10.MaxLength = 9
        Me.txtSalary10.Name = "txtSalary10"
        Me.txtSalary10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary10.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary10.TabIndex = 34
        '
        'lblSalaryYear10
        '
        Me.lblSalaryYear10.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear10.Location = New System.Drawing.Point(469, 317)
        Me.lblSalaryYear10.Name = "lblSalaryYear10"
        Me.lblSalaryYear10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear10.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear10.TabIndex = 170
        Me.lblSalaryYear10.Text = "Year 10:"
        '
        'txtSalary9
        '
        Me.txtSalary9.AcceptsReturn = True
        Me.txtSalary9.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary9.Enabled = False
        Me.txtSalary9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary9.Location = New System.Drawing.Point(522, 286)
        Me.txtSalary9.MaxLength = 9
        Me.txtSalary9.Name = "txtSalary9"
        Me.txtSalary9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary9.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary9.TabIndex = 33
        '
        'lblSalaryYear9
        '
        Me.lblSalaryYear9.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalaryYear9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalaryYear9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalaryYear9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalaryYear9.Location = New System.Drawing.Point(469, 289)
        Me.lblSalaryYear9.Name = "lblSalaryYear9"
        Me.lblSalaryYear9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalaryYear9.Size = New System.Drawing.Size(50, 13)
        Me.lblSalaryYear9.TabIndex = 168
        Me.lblSalaryYear9.Text = "Year 9:"
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(14, 424)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(600, 1)
        Me.Line5.TabIndex = 171
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(463, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1, 410)
        Me.Label9.TabIndex = 172
        Me.Label9.Text = "3"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(14, 475)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(600, 1)
        Me.Label15.TabIndex = 173
        '
        'chkCanPlayFarm
        '
        Me.chkCanPlayFarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkCanPlayFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCanPlayFarm.Enabled = False
        Me.chkCanPlayFarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCanPlayFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCanPlayFarm.Location = New System.Drawing.Point(322, 267)
        Me.chkCanPlayFarm.Name = "chkCanPlayFarm"
        Me.chkCanPlayFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCanPlayFarm.Size = New System.Drawing.Size(139, 18)
        Me.chkCanPlayFarm.TabIndex = 17
        Me.chkCanPlayFarm.Text = "Can Play Farm"
        Me.chkCanPlayFarm.UseVisualStyleBackColor = False
        '
        'chkCanPlayPro
        '
        Me.chkCanPlayPro.BackColor = System.Drawing.SystemColors.Control
        Me.chkCanPlayPro.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCanPlayPro.Enabled = False
        Me.chkCanPlayPro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCanPlayPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCanPlayPro.Location = New System.Drawing.Point(322, 247)
        Me.chkCanPlayPro.Name = "chkCanPlayPro"
        Me.chkCanPlayPro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCanPlayPro.Size = New System.Drawing.Size(139, 18)
        Me.chkCanPlayPro.TabIndex = 16
        Me.chkCanPlayPro.Text = "Can Play Pro"
        Me.chkCanPlayPro.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(16, 508)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(600, 1)
        Me.Label16.TabIndex = 174
        '
        'txtURLLink
        '
        Me.txtURLLink.AcceptsReturn = True
        Me.txtURLLink.BackColor = System.Drawing.SystemColors.Window
        Me.txtURLLink.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtURLLink.Enabled = False
        Me.txtURLLink.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURLLink.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtURLLink.Location = New System.Drawing.Point(82, 483)
        Me.txtURLLink.Name = "txtURLLink"
        Me.txtURLLink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtURLLink.Size = New System.Drawing.Size(400, 20)
        Me.txtURLLink.TabIndex = 55
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(14, 486)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(62, 17)
        Me.Label17.TabIndex = 176
        Me.Label17.Text = "URL Link :"
        '
        'chkForceWaiver
        '
        Me.chkForceWaiver.BackColor = System.Drawing.SystemColors.Control
        Me.chkForceWaiver.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkForceWaiver.Enabled = False
        Me.chkForceWaiver.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForceWaiver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkForceWaiver.Location = New System.Drawing.Point(322, 347)
        Me.chkForceWaiver.Name = "chkForceWaiver"
        Me.chkForceWaiver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkForceWaiver.Size = New System.Drawing.Size(139, 18)
        Me.chkForceWaiver.TabIndex = 21
        Me.chkForceWaiver.Text = "Force Waiver"
        Me.chkForceWaiver.UseVisualStyleBackColor = False
        '
        'txtStarPower
        '
        Me.txtStarPower.AcceptsReturn = True
        Me.txtStarPower.BackColor = System.Drawing.SystemColors.Window
        Me.txtStarPower.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStarPower.Enabled = False
        Me.txtStarPower.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStarPower.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStarPower.Location = New System.Drawing.Point(198, 245)
        Me.txtStarPower.MaxLength = 1
        Me.txtStarPower.Name = "txtStarPower"
        Me.txtStarPower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStarPower.Size = New System.Drawing.Size(57, 20)
        Me.txtStarPower.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(194, 225)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(78, 13)
        Me.Label18.TabIndex = 179
        Me.Label18.Text = "Star Power :"
        '
        'chkExcludefromPayroll
        '
        Me.chkExcludefromPayroll.BackColor = System.Drawing.SystemColors.Control
        Me.chkExcludefromPayroll.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExcludefromPayroll.Enabled = False
        Me.chkExcludefromPayroll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcludefromPayroll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExcludefromPayroll.Location = New System.Drawing.Point(322, 367)
        Me.chkExcludefromPayroll.Name = "chkExcludefromPayroll"
        Me.chkExcludefromPayroll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExcludefromPayroll.Size = New System.Drawing.Size(139, 18)
        Me.chkExcludefromPayroll.TabIndex = 22
        Me.chkExcludefromPayroll.Text = "Exclude Salary Cap"
        Me.chkExcludefromPayroll.UseVisualStyleBackColor = False
        '
        'chkProSalaryInFarm
        '
        Me.chkProSalaryInFarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkProSalaryInFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkProSalaryInFarm.Enabled = False
        Me.chkProSalaryInFarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProSalaryInFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkProSalaryInFarm.Location = New System.Drawing.Point(322, 387)
        Me.chkProSalaryInFarm.Name = "chkProSalaryInFarm"
        Me.chkProSalaryInFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkProSalaryInFarm.Size = New System.Drawing.Size(139, 32)
        Me.chkProSalaryInFarm.TabIndex = 23
        Me.chkProSalaryInFarm.Text = "Pro Salary in Farm / 1 Way Contract"
        Me.chkProSalaryInFarm.UseVisualStyleBackColor = False
        '
        'txtSalary0
        '
        Me.txtSalary0.AcceptsReturn = True
        Me.txtSalary0.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalary0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSalary0.Enabled = False
        Me.txtSalary0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSalary0.Location = New System.Drawing.Point(522, 348)
        Me.txtSalary0.MaxLength = 9
        Me.txtSalary0.Name = "txtSalary0"
        Me.txtSalary0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSalary0.Size = New System.Drawing.Size(88, 20)
        Me.txtSalary0.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(466, 351)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(56, 13)
        Me.Label19.TabIndex = 181
        Me.Label19.Text = "Average:"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Location = New System.Drawing.Point(463, 340)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(151, 1)
        Me.Label20.TabIndex = 182
        '
        'cmdCalculateCap
        '
        Me.cmdCalculateCap.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalculateCap.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculateCap.Enabled = False
        Me.cmdCalculateCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalculateCap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculateCap.Location = New System.Drawing.Point(467, 377)
        Me.cmdCalculateCap.Name = "cmdCalculateCap"
        Me.cmdCalculateCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculateCap.Size = New System.Drawing.Size(144, 22)
        Me.cmdCalculateCap.TabIndex = 36
        Me.cmdCalculateCap.TabStop = False
        Me.cmdCalculateCap.Text = "Calculate Average"
        Me.cmdCalculateCap.UseVisualStyleBackColor = False
        '
        'txtNHLID
        '
        Me.txtNHLID.AcceptsReturn = True
        Me.txtNHLID.BackColor = System.Drawing.SystemColors.Window
        Me.txtNHLID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNHLID.Enabled = False
        Me.txtNHLID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNHLID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNHLID.Location = New System.Drawing.Point(556, 483)
        Me.txtNHLID.Name = "txtNHLID"
        Me.txtNHLID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNHLID.Size = New System.Drawing.Size(54, 20)
        Me.txtNHLID.TabIndex = 183
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(500, 486)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(51, 17)
        Me.Label21.TabIndex = 184
        Me.Label21.Text = "NHL ID :"
        '
        'cmdNotes
        '
        Me.cmdNotes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNotes.Enabled = False
        Me.cmdNotes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNotes.Location = New System.Drawing.Point(535, 433)
        Me.cmdNotes.Name = "cmdNotes"
        Me.cmdNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNotes.Size = New System.Drawing.Size(75, 35)
        Me.cmdNotes.TabIndex = 185
        Me.cmdNotes.TabStop = False
        Me.cmdNotes.Text = "Notes"
        Me.cmdNotes.UseVisualStyleBackColor = False
        Me.cmdNotes.Visible = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(63, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(123, 15)
        Me.Label22.TabIndex = 186
        Me.Label22.Text = "Pro        / Farm"
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(40, 15)
        Me.Label23.TabIndex = 187
        Me.Label23.Text = "GP : "
        Me.Label23.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(16, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(40, 15)
        Me.Label24.TabIndex = 188
        Me.Label24.Text = "G : "
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(40, 15)
        Me.Label25.TabIndex = 189
        Me.Label25.Text = "A : "
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(16, 100)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(40, 15)
        Me.Label26.TabIndex = 190
        Me.Label26.Text = "P : "
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 120)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(40, 15)
        Me.Label27.TabIndex = 191
        Me.Label27.Text = "+/- : "
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(16, 140)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(40, 15)
        Me.Label28.TabIndex = 192
        Me.Label28.Text = "PIM : "
        Me.Label28.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(16, 160)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(40, 15)
        Me.Label29.TabIndex = 193
        Me.Label29.Text = "HIT : "
        Me.Label29.Visible = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(16, 180)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(40, 15)
        Me.Label30.TabIndex = 194
        Me.Label30.Text = "SHT : "
        Me.Label30.Visible = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(16, 200)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(40, 15)
        Me.Label31.TabIndex = 195
        Me.Label31.Text = "SHT% : "
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(16, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(40, 15)
        Me.Label32.TabIndex = 196
        Me.Label32.Text = "SB : "
        Me.Label32.Visible = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(16, 240)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(40, 15)
        Me.Label33.TabIndex = 197
        Me.Label33.Text = "MP : "
        Me.Label33.Visible = False
        '
        'lblProGP
        '
        Me.lblProGP.BackColor = System.Drawing.SystemColors.Control
        Me.lblProGP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProGP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProGP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProGP.Location = New System.Drawing.Point(69, 40)
        Me.lblProGP.Name = "lblProGP"
        Me.lblProGP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProGP.Size = New System.Drawing.Size(50, 15)
        Me.lblProGP.TabIndex = 198
        Me.lblProGP.Visible = False
        '
        'lblProG
        '
        Me.lblProG.BackColor = System.Drawing.SystemColors.Control
        Me.lblProG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProG.Location = New System.Drawing.Point(69, 60)
        Me.lblProG.Name = "lblProG"
        Me.lblProG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProG.Size = New System.Drawing.Size(50, 15)
        Me.lblProG.TabIndex = 199
        Me.lblProG.Visible = False
        '
        'lblProA
        '
        Me.lblProA.BackColor = System.Drawing.SystemColors.Control
        Me.lblProA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProA.Location = New System.Drawing.Point(69, 80)
        Me.lblProA.Name = "lblProA"
        Me.lblProA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProA.Size = New System.Drawing.Size(50, 15)
        Me.lblProA.TabIndex = 200
        Me.lblProA.Visible = False
        '
        'lblProP
        '
        Me.lblProP.BackColor = System.Drawing.SystemColors.Control
        Me.lblProP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProP.Location = New System.Drawing.Point(69, 100)
        Me.lblProP.Name = "lblProP"
        Me.lblProP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProP.Size = New System.Drawing.Size(50, 15)
        Me.lblProP.TabIndex = 201
        Me.lblProP.Visible = False
        '
        'lblProPlusMinus
        '
        Me.lblProPlusMinus.BackColor = System.Drawing.SystemColors.Control
        Me.lblProPlusMinus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProPlusMinus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPlusMinus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProPlusMinus.Location = New System.Drawing.Point(69, 120)
        Me.lblProPlusMinus.Name = "lblProPlusMinus"
        Me.lblProPlusMinus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProPlusMinus.Size = New System.Drawing.Size(50, 15)
        Me.lblProPlusMinus.TabIndex = 202
        Me.lblProPlusMinus.Visible = False
        '
        'lblProPIM
        '
        Me.lblProPIM.BackColor = System.Drawing.SystemColors.Control
        Me.lblProPIM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProPIM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPIM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProPIM.Location = New System.Drawing.Point(69, 140)
        Me.lblProPIM.Name = "lblProPIM"
        Me.lblProPIM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProPIM.Size = New System.Drawing.Size(50, 15)
        Me.lblProPIM.TabIndex = 203
        Me.lblProPIM.Visible = False
        '
        'lblProHIT
        '
        Me.lblProHIT.BackColor = System.Drawing.SystemColors.Control
        Me.lblProHIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProHIT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProHIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProHIT.Location = New System.Drawing.Point(69, 160)
        Me.lblProHIT.Name = "lblProHIT"
        Me.lblProHIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProHIT.Size = New System.Drawing.Size(50, 15)
        Me.lblProHIT.TabIndex = 204
        Me.lblProHIT.Visible = False
        '
        'lblProSHT
        '
        Me.lblProSHT.BackColor = System.Drawing.SystemColors.Control
        Me.lblProSHT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProSHT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProSHT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProSHT.Location = New System.Drawing.Point(69, 180)
        Me.lblProSHT.Name = "lblProSHT"
        Me.lblProSHT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProSHT.Size = New System.Drawing.Size(50, 15)
        Me.lblProSHT.TabIndex = 205
        Me.lblProSHT.Visible = False
        '
        'lblProSHTPCT
        '
        Me.lblProSHTPCT.BackColor = System.Drawing.SystemColors.Control
        Me.lblProSHTPCT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProSHTPCT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProSHTPCT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProSHTPCT.Location = New System.Drawing.Point(69, 200)
        Me.lblProSHTPCT.Name = "lblProSHTPCT"
        Me.lblProSHTPCT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProSHTPCT.Size = New System.Drawing.Size(50, 15)
        Me.lblProSHTPCT.TabIndex = 206
        Me.lblProSHTPCT.Visible = False
        '
        'lblProSB
        '
        Me.lblProSB.BackColor = System.Drawing.SystemColors.Control
        Me.lblProSB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProSB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProSB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProSB.Location = New System.Drawing.Point(69, 220)
        Me.lblProSB.Name = "lblProSB"
        Me.lblProSB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProSB.Size = New System.Drawing.Size(50, 15)
        Me.lblProSB.TabIndex = 207
        Me.lblProSB.Visible = False
        '
        'lblProMP
        '
        Me.lblProMP.BackColor = System.Drawing.SystemColors.Control
        Me.lblProMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProMP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProMP.Location = New System.Drawing.Point(69, 240)
        Me.lblProMP.Name = "lblProMP"
        Me.lblProMP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProMP.Size = New System.Drawing.Size(50, 15)
        Me.lblProMP.TabIndex = 208
        Me.lblProMP.Visible = False
        '
        'lblFarmMP
        '
        Me.lblFarmMP.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmMP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmMP.Location = New System.Drawing.Point(125, 240)
        Me.lblFarmMP.Name = "lblFarmMP"
        Me.lblFarmMP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmMP.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmMP.TabIndex = 219
        Me.lblFarmMP.Visible = False
        '
        'lblFarmSB
        '
        Me.lblFarmSB.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmSB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmSB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmSB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmSB.Location = New System.Drawing.Point(125, 220)
        Me.lblFarmSB.Name = "lblFarmSB"
        Me.lblFarmSB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmSB.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmSB.TabIndex = 218
        Me.lblFarmSB.Visible = False
        '
        'lblFarmSHTPCT
        '
        Me.lblFarmSHTPCT.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmSHTPCT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmSHTPCT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmSHTPCT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmSHTPCT.Location = New System.Drawing.Point(125, 200)
        Me.lblFarmSHTPCT.Name = "lblFarmSHTPCT"
        Me.lblFarmSHTPCT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmSHTPCT.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmSHTPCT.TabIndex = 217
        Me.lblFarmSHTPCT.Visible = False
        '
        'lblFarmSHT
        '
        Me.lblFarmSHT.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmSHT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmSHT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmSHT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmSHT.Location = New System.Drawing.Point(125, 180)
        Me.lblFarmSHT.Name = "lblFarmSHT"
        Me.lblFarmSHT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmSHT.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmSHT.TabIndex = 216
        Me.lblFarmSHT.Visible = False
        '
        'lblFarmHIT
        '
        Me.lblFarmHIT.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmHIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmHIT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmHIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmHIT.Location = New System.Drawing.Point(125, 160)
        Me.lblFarmHIT.Name = "lblFarmHIT"
        Me.lblFarmHIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmHIT.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmHIT.TabIndex = 215
        Me.lblFarmHIT.Visible = False
        '
        'lblFarmPIM
        '
        Me.lblFarmPIM.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmPIM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmPIM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmPIM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmPIM.Location = New System.Drawing.Point(125, 140)
        Me.lblFarmPIM.Name = "lblFarmPIM"
        Me.lblFarmPIM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmPIM.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmPIM.TabIndex = 214
        Me.lblFarmPIM.Visible = False
        '
        'lblFarmPlusMinus
        '
        Me.lblFarmPlusMinus.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmPlusMinus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmPlusMinus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmPlusMinus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmPlusMinus.Location = New System.Drawing.Point(125, 120)
        Me.lblFarmPlusMinus.Name = "lblFarmPlusMinus"
        Me.lblFarmPlusMinus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmPlusMinus.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmPlusMinus.TabIndex = 213
        Me.lblFarmPlusMinus.Visible = False
        '
        'lblFarmP
        '
        Me.lblFarmP.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmP.Location = New System.Drawing.Point(125, 100)
        Me.lblFarmP.Name = "lblFarmP"
        Me.lblFarmP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmP.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmP.TabIndex = 212
        Me.lblFarmP.Visible = False
        '
        'lblFarmA
        '
        Me.lblFarmA.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmA.Location = New System.Drawing.Point(125, 80)
        Me.lblFarmA.Name = "lblFarmA"
        Me.lblFarmA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmA.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmA.TabIndex = 211
        Me.lblFarmA.Visible = False
        '
        'lblFarmG
        '
        Me.lblFarmG.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmG.Location = New System.Drawing.Point(125, 60)
        Me.lblFarmG.Name = "lblFarmG"
        Me.lblFarmG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmG.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmG.TabIndex = 210
        Me.lblFarmG.Visible = False
        '
        'lblFarmGP
        '
        Me.lblFarmGP.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmGP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmGP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmGP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmGP.Location = New System.Drawing.Point(125, 40)
        Me.lblFarmGP.Name = "lblFarmGP"
        Me.lblFarmGP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmGP.Size = New System.Drawing.Size(50, 15)
        Me.lblFarmGP.TabIndex = 209
        Me.lblFarmGP.Visible = False
        '
        'txtDraftOverallPick
        '
        Me.txtDraftOverallPick.AcceptsReturn = True
        Me.txtDraftOverallPick.BackColor = System.Drawing.SystemColors.Window
        Me.txtDraftOverallPick.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDraftOverallPick.Enabled = False
        Me.txtDraftOverallPick.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDraftOverallPick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDraftOverallPick.Location = New System.Drawing.Point(309, 196)
        Me.txtDraftOverallPick.MaxLength = 3
        Me.txtDraftOverallPick.Name = "txtDraftOverallPick"
        Me.txtDraftOverallPick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDraftOverallPick.Size = New System.Drawing.Size(124, 20)
        Me.txtDraftOverallPick.TabIndex = 221
        '
        'txtDraftYear
        '
        Me.txtDraftYear.AcceptsReturn = True
        Me.txtDraftYear.BackColor = System.Drawing.SystemColors.Window
        Me.txtDraftYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDraftYear.Enabled = False
        Me.txtDraftYear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDraftYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDraftYear.Location = New System.Drawing.Point(196, 196)
        Me.txtDraftYear.MaxLength = 4
        Me.txtDraftYear.Name = "txtDraftYear"
        Me.txtDraftYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDraftYear.Size = New System.Drawing.Size(107, 20)
        Me.txtDraftYear.TabIndex = 220
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(311, 180)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(122, 13)
        Me.Label34.TabIndex = 223
        Me.Label34.Text = "Draft Overall Pick :"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(194, 180)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(70, 17)
        Me.Label35.TabIndex = 222
        Me.Label35.Text = "Draft Year :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdRetire
        '
        Me.cmdRetire.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRetire.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRetire.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRetire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRetire.Location = New System.Drawing.Point(256, 515)
        Me.cmdRetire.Name = "cmdRetire"
        Me.cmdRetire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRetire.Size = New System.Drawing.Size(102, 40)
        Me.cmdRetire.TabIndex = 225
        Me.cmdRetire.Text = "Retire"
        Me.cmdRetire.UseVisualStyleBackColor = False
        '
        'chkHideRetiredPlayers
        '
        Me.chkHideRetiredPlayers.BackColor = System.Drawing.SystemColors.Control
        Me.chkHideRetiredPlayers.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHideRetiredPlayers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHideRetiredPlayers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHideRetiredPlayers.Location = New System.Drawing.Point(12, 396)
        Me.chkHideRetiredPlayers.Name = "chkHideRetiredPlayers"
        Me.chkHideRetiredPlayers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkHideRetiredPlayers.Size = New System.Drawing.Size(178, 20)
        Me.chkHideRetiredPlayers.TabIndex = 226
        Me.chkHideRetiredPlayers.TabStop = False
        Me.chkHideRetiredPlayers.Text = "Hide Retired Players"
        Me.chkHideRetiredPlayers.UseVisualStyleBackColor = False
        '
        'frmEditPlayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(622, 565)
        Me.Controls.Add(Me.chkHideRetiredPlayers)
        Me.Controls.Add(Me.cmdRetire)
        Me.Controls.Add(Me.txtDraftOverallPick)
        Me.Controls.Add(Me.txtDraftYear)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblFarmMP)
        Me.Controls.Add(Me.lblFarmSB)
        Me.Controls.Add(Me.lblFarmSHTPCT)
        Me.Controls.Add(Me.lblFarmSHT)
        Me.Controls.Add(Me.lblFarmHIT)
        Me.Controls.Add(Me.lblFarmPIM)
        Me.Controls.Add(Me.lblFarmPlusMinus)
        Me.Controls.Add(Me.lblFarmP)
        Me.Controls.Add(Me.lblFarmA)
        Me.Controls.Add(Me.lblFarmG)
        Me.Controls.Add(Me.lblFarmGP)
        Me.Controls.Add(Me.lblProMP)
        Me.Controls.Add(Me.lblProSB)
        Me.Controls.Add(Me.lblProSHTPCT)
        Me.Controls.Add(Me.lblProSHT)
        Me.Controls.Add(Me.lblProHIT)
        Me.Controls.Add(Me.lblProPIM)
        Me.Controls.Add(Me.lblProPlusMinus)
        Me.Controls.Add(Me.lblProP)
        Me.Controls.Add(Me.lblProA)
        Me.Controls.Add(Me.lblProG)
        Me.Controls.Add(Me.lblProGP)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cmdNotes)
        Me.Controls.Add(Me.txtNHLID)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmdCalculateCap)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtSalary0)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.chkProSalaryInFarm)
        Me.Controls.Add(Me.chkExcludefromPayroll)
        Me.Controls.Add(Me.txtStarPower)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.chkForceWaiver)
        Me.Controls.Add(Me.txtURLLink)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.chkCanPlayPro)
        Me.Controls.Add(Me.chkCanPlayFarm)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.txtSalary10)
        Me.Controls.Add(Me.lblSalaryYear10)
        Me.Controls.Add(Me.txtSalary9)
        Me.Controls.Add(Me.lblSalaryYear9)
        Me.Controls.Add(Me.txtSalary8)
        Me.Controls.Add(Me.lblSalaryYear8)
        Me.Controls.Add(Me.txtSalary7)
        Me.Controls.Add(Me.lblSalaryYear7)
        Me.Controls.Add(Me.txtSalary6)
        Me.Controls.Add(Me.lblSalaryYear6)
        Me.Controls.Add(Me.txtSalary5)
        Me.Controls.Add(Me.lblSalaryYear5)
        Me.Controls.Add(Me.txtSalary4)
        Me.Controls.Add(Me.lblSalaryYear4)
        Me.Controls.Add(Me.txtSalary3)
        Me.Controls.Add(Me.lblSalaryYear3)
        Me.Controls.Add(Me.txtSalary2)
        Me.Controls.Add(Me.lblSalaryYear2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.AgeDate)
        Me.Controls.Add(Me.txtStats18)
        Me.Controls.Add(Me.lblStatLabel18)
        Me.Controls.Add(Me.txtStats17)
        Me.Controls.Add(Me.lblStatLabel17)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtStats15)
        Me.Controls.Add(Me.txtStats14)
        Me.Controls.Add(Me.txtStats13)
        Me.Controls.Add(Me.txtStats12)
        Me.Controls.Add(Me.txtStats11)
        Me.Controls.Add(Me.txtStats10)
        Me.Controls.Add(Me.txtStats9)
        Me.Controls.Add(Me.txtStats8)
        Me.Controls.Add(Me.txtStats7)
        Me.Controls.Add(Me.txtStats6)
        Me.Controls.Add(Me.txtStats5)
        Me.Controls.Add(Me.txtStats4)
        Me.Controls.Add(Me.txtStats3)
        Me.Controls.Add(Me.txtStats2)
        Me.Controls.Add(Me.txtStats1)
        Me.Controls.Add(Me.txtStats16)
        Me.Controls.Add(Me.lblStatLabel16)
        Me.Controls.Add(Me.lblStatLabel15)
        Me.Controls.Add(Me.lblStatLabel14)
        Me.Controls.Add(Me.lblStatLabel13)
        Me.Controls.Add(Me.lblStatLabel12)
        Me.Controls.Add(Me.lblStatLabel11)
        Me.Controls.Add(Me.lblStatLabel10)
        Me.Controls.Add(Me.lblStatLabel9)
        Me.Controls.Add(Me.lblStatLabel8)
        Me.Controls.Add(Me.lblStatLabel7)
        Me.Controls.Add(Me.lblStatLabel6)
        Me.Controls.Add(Me.lblStatLabel5)
        Me.Controls.Add(Me.lblStatLabel4)
        Me.Controls.Add(Me.lblStatLabel3)
        Me.Controls.Add(Me.lblStatLabel2)
        Me.Controls.Add(Me.lblStatLabel1)
        Me.Controls.Add(Me.chkD)
        Me.Controls.Add(Me.chkRW)
        Me.Controls.Add(Me.chkLW)
        Me.Controls.Add(Me.chkC)
        Me.Controls.Add(Me.txtTeam)
        Me.Controls.Add(Me.chkEdit)
        Me.Controls.Add(Me.chkNoApplyRerate)
        Me.Controls.Add(Me.chkNoTrade)
        Me.Controls.Add(Me.chkRookie)
        Me.Controls.Add(Me.txtSuspension)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdNewGoaler)
        Me.Controls.Add(Me.cmdNewPlayer)
        Me.Controls.Add(Me.cmdErase)
        Me.Controls.Add(Me.txtSalary1)
        Me.Controls.Add(Me.txtContract)
        Me.Controls.Add(Me.txtInjury)
        Me.Controls.Add(Me.txtCondition)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.txtAge)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lstPlayer)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblSalaryYear1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEditPlayers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
