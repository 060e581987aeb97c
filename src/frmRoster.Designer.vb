Partial Class frmRoster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoster))
        Me.cmdAutoRosterPartial = New System.Windows.Forms.Button()
        Me.chkPosition4 = New System.Windows.Forms.CheckBox()
        Me.chkPosition3 = New System.Windows.Forms.CheckBox()
        Me.chkPosition2 = New System.Windows.Forms.CheckBox()
        Me.chkPosition1 = New System.Windows.Forms.CheckBox()
        Me.cmdToPro = New System.Windows.Forms.Button()
        Me.cmdToProScratch = New System.Windows.Forms.Button()
        Me.cmdToFarm = New System.Windows.Forms.Button()
        Me.lstPlayer1 = New System.Windows.Forms.ListBox()
        Me.lstPlayer2 = New System.Windows.Forms.ListBox()
        Me.lblTeamName = New System.Windows.Forms.Label()
        Me.lblPlayer1 = New System.Windows.Forms.Label()
        Me.lblPlayer2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.chkPosition5 = New System.Windows.Forms.CheckBox()
        Me.lstPlayer3 = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblProtectedTotal = New System.Windows.Forms.Label()
        Me.cmdSendToWaiver = New System.Windows.Forms.Button()
        Me.chkNoTrade = New System.Windows.Forms.CheckBox()
        Me.cmdAssistant = New System.Windows.Forms.Button()
        Me.cmdCaptain = New System.Windows.Forms.Button()
        Me.chkNoApplyRerate = New System.Windows.Forms.CheckBox()
        Me.chkProtected = New System.Windows.Forms.CheckBox()
        Me.cmdRelease = New System.Windows.Forms.Button()
        Me.cmdAutoRoster = New System.Windows.Forms.Button()
        Me.lblPlayer3 = New System.Windows.Forms.Label()
        Me.lblStatLabel18 = New System.Windows.Forms.Label()
        Me.lblStatLabel17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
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
        Me.lblGame = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblStat1 = New System.Windows.Forms.Label()
        Me.lblStat2 = New System.Windows.Forms.Label()
        Me.lblStat3 = New System.Windows.Forms.Label()
        Me.lblStat8 = New System.Windows.Forms.Label()
        Me.lblStat7 = New System.Windows.Forms.Label()
        Me.lblStat6 = New System.Windows.Forms.Label()
        Me.lblStat5 = New System.Windows.Forms.Label()
        Me.lblStat4 = New System.Windows.Forms.Label()
        Me.lblStat13 = New System.Windows.Forms.Label()
        Me.lblStat12 = New System.Windows.Forms.Label()
        Me.lblStat11 = New System.Windows.Forms.Label()
        Me.lblStat10 = New System.Windows.Forms.Label()
        Me.lblStat9 = New System.Windows.Forms.Label()
        Me.lblStat16 = New System.Windows.Forms.Label()
        Me.lblStat15 = New System.Windows.Forms.Label()
        Me.lblStat14 = New System.Windows.Forms.Label()
        Me.lblStat18 = New System.Windows.Forms.Label()
        Me.lblStat17 = New System.Windows.Forms.Label()
        Me.chkAvailableforTrade = New System.Windows.Forms.CheckBox()
        Me.vscDay = New System.Windows.Forms.HScrollBar()
        Me.cmdComplete = New System.Windows.Forms.Button()
        Me.lstPlayer0 = New System.Windows.Forms.ListBox()
        Me.lblPlayer0 = New System.Windows.Forms.Label()
        Me.cmdToFarmScratches = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdCopyAll = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.lblCondition = New System.Windows.Forms.Label()
        Me.lblConditionLabel = New System.Windows.Forms.Label()
        Me.lblJersey = New System.Windows.Forms.Label()
        Me.txtJersey = New System.Windows.Forms.TextBox()
        Me.cmdAutoRosterFarmOnly = New System.Windows.Forms.Button()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.lblLabelPosition = New System.Windows.Forms.Label()
        Me.chkAutoRosterCanPlayPro = New System.Windows.Forms.CheckBox()
        Me.chkAutoRosterCanPlayFarm = New System.Windows.Forms.CheckBox()
        Me.lblPlayerSalaryHit = New System.Windows.Forms.Label()
        Me.lblPlayerSalaryHitLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdAutoRosterPartial
        '
        Me.cmdAutoRosterPartial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoRosterPartial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAutoRosterPartial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAutoRosterPartial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoRosterPartial.Location = New System.Drawing.Point(671, 9)
        Me.cmdAutoRosterPartial.Name = "cmdAutoRosterPartial"
        Me.cmdAutoRosterPartial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAutoRosterPartial.Size = New System.Drawing.Size(118, 36)
        Me.cmdAutoRosterPartial.TabIndex = 13
        Me.cmdAutoRosterPartial.TabStop = False
        Me.cmdAutoRosterPartial.Text = "Partial Auto Made Roster"
        Me.cmdAutoRosterPartial.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition4.Location = New System.Drawing.Point(394, 77)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition4.Size = New System.Drawing.Size(74, 21)
        Me.chkPosition4.TabIndex = 3
        Me.chkPosition4.Text = "Defense"
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition3.Location = New System.Drawing.Point(286, 77)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition3.Size = New System.Drawing.Size(94, 21)
        Me.chkPosition3.TabIndex = 2
        Me.chkPosition3.Text = "Right Wing"
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition2.Location = New System.Drawing.Point(177, 77)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition2.Size = New System.Drawing.Size(82, 21)
        Me.chkPosition2.TabIndex = 1
        Me.chkPosition2.Text = "Left Wing"
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chkPosition1
        '
        Me.chkPosition1.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition1.Location = New System.Drawing.Point(86, 77)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition1.Size = New System.Drawing.Size(69, 21)
        Me.chkPosition1.TabIndex = 0
        Me.chkPosition1.Text = "Center"
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'cmdToPro
        '
        Me.cmdToPro.BackColor = System.Drawing.SystemColors.Control
        Me.cmdToPro.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdToPro.Enabled = False
        Me.cmdToPro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdToPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdToPro.Location = New System.Drawing.Point(11, 451)
        Me.cmdToPro.Name = "cmdToPro"
        Me.cmdToPro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdToPro.Size = New System.Drawing.Size(152, 21)
        Me.cmdToPro.TabIndex = 9
        Me.cmdToPro.Text = "To Pro"
        Me.cmdToPro.UseVisualStyleBackColor = False
        '
        'cmdToProScratch
        '
        Me.cmdToProScratch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdToProScratch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdToProScratch.Enabled = False
        Me.cmdToProScratch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdToProScratch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdToProScratch.Location = New System.Drawing.Point(173, 451)
        Me.cmdToProScratch.Name = "cmdToProScratch"
        Me.cmdToProScratch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdToProScratch.Size = New System.Drawing.Size(152, 21)
        Me.cmdToProScratch.TabIndex = 10
        Me.cmdToProScratch.Text = "To Pro Scratch"
        Me.cmdToProScratch.UseVisualStyleBackColor = False
        '
        'cmdToFarm
        '
        Me.cmdToFarm.BackColor = System.Drawing.SystemColors.Control
        Me.cmdToFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdToFarm.Enabled = False
        Me.cmdToFarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdToFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdToFarm.Location = New System.Drawing.Point(336, 452)
        Me.cmdToFarm.Name = "cmdToFarm"
        Me.cmdToFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdToFarm.Size = New System.Drawing.Size(152, 21)
        Me.cmdToFarm.TabIndex = 11
        Me.cmdToFarm.Text = "To Farm"
        Me.cmdToFarm.UseVisualStyleBackColor = False
        '
        'lstPlayer1
        '
        Me.lstPlayer1.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer1.ItemHeight = 14
        Me.lstPlayer1.Location = New System.Drawing.Point(336, 130)
        Me.lstPlayer1.Name = "lstPlayer1"
        Me.lstPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPlayer1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstPlayer1.Size = New System.Drawing.Size(152, 312)
        Me.lstPlayer1.Sorted = True
        Me.lstPlayer1.TabIndex = 7
        '
        'lstPlayer2
        '
        Me.lstPlayer2.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer2.ItemHeight = 14
        Me.lstPlayer2.Location = New System.Drawing.Point(173, 130)
        Me.lstPlayer2.Name = "lstPlayer2"
        Me.lstPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPlayer2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstPlayer2.Size = New System.Drawing.Size(152, 312)
        Me.lstPlayer2.Sorted = True
        Me.lstPlayer2.TabIndex = 6
        '
        'lblTeamName
        '
        Me.lblTeamName.BackColor = System.Drawing.SystemColors.Control
        Me.lblTeamName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeamName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTeamName.Location = New System.Drawing.Point(23, 9)
        Me.lblTeamName.Name = "lblTeamName"
        Me.lblTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTeamName.Size = New System.Drawing.Size(366, 20)
        Me.lblTeamName.TabIndex = 86
        Me.lblTeamName.Text = "Team Name"
        '
        'lblPlayer1
        '
        Me.lblPlayer1.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlayer1.Location = New System.Drawing.Point(336, 104)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayer1.Size = New System.Drawing.Size(143, 21)
        Me.lblPlayer1.TabIndex = 84
        Me.lblPlayer1.Text = "Farm Players"
        Me.lblPlayer1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPlayer2
        '
        Me.lblPlayer2.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayer2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlayer2.Location = New System.Drawing.Point(173, 104)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayer2.Size = New System.Drawing.Size(152, 21)
        Me.lblPlayer2.TabIndex = 82
        Me.lblPlayer2.Text = "Pro Players Scratched"
        Me.lblPlayer2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(17, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(62, 17)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Show : "
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(9, 483)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(790, 1)
        Me.Line1.TabIndex = 97
        '
        'chkPosition5
        '
        Me.chkPosition5.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition5.Location = New System.Drawing.Point(494, 77)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition5.Size = New System.Drawing.Size(65, 21)
        Me.chkPosition5.TabIndex = 4
        Me.chkPosition5.Text = "Goalie"
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'lstPlayer3
        '
        Me.lstPlayer3.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer3.ItemHeight = 14
        Me.lstPlayer3.Location = New System.Drawing.Point(11, 130)
        Me.lstPlayer3.Name = "lstPlayer3"
        Me.lstPlayer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPlayer3.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstPlayer3.Size = New System.Drawing.Size(152, 312)
        Me.lstPlayer3.Sorted = True
        Me.lstPlayer3.TabIndex = 5
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(672, 492)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(117, 40)
        Me.cmdExit.TabIndex = 28
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lblProtectedTotal
        '
        Me.lblProtectedTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblProtectedTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProtectedTotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtectedTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProtectedTotal.Location = New System.Drawing.Point(664, 450)
        Me.lblProtectedTotal.Name = "lblProtectedTotal"
        Me.lblProtectedTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProtectedTotal.Size = New System.Drawing.Size(112, 32)
        Me.lblProtectedTotal.TabIndex = 92
        Me.lblProtectedTotal.Text = "Total Protected Players: 16"
        Me.lblProtectedTotal.Visible = False
        '
        'cmdSendToWaiver
        '
        Me.cmdSendToWaiver.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSendToWaiver.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSendToWaiver.Enabled = False
        Me.cmdSendToWaiver.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendToWaiver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSendToWaiver.Location = New System.Drawing.Point(671, 295)
        Me.cmdSendToWaiver.Name = "cmdSendToWaiver"
        Me.cmdSendToWaiver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSendToWaiver.Size = New System.Drawing.Size(118, 21)
        Me.cmdSendToWaiver.TabIndex = 21
        Me.cmdSendToWaiver.TabStop = False
        Me.cmdSendToWaiver.Text = "Send to Waivers"
        Me.cmdSendToWaiver.UseVisualStyleBackColor = False
        '
        'chkNoTrade
        '
        Me.chkNoTrade.BackColor = System.Drawing.SystemColors.Control
        Me.chkNoTrade.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoTrade.Enabled = False
        Me.chkNoTrade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoTrade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoTrade.Location = New System.Drawing.Point(666, 346)
        Me.chkNoTrade.Name = "chkNoTrade"
        Me.chkNoTrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoTrade.Size = New System.Drawing.Size(77, 15)
        Me.chkNoTrade.TabIndex = 23
        Me.chkNoTrade.Text = "No Trade"
        Me.chkNoTrade.UseVisualStyleBackColor = False
        '
        'cmdAssistant
        '
        Me.cmdAssistant.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAssistant.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAssistant.Enabled = False
        Me.cmdAssistant.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAssistant.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAssistant.Location = New System.Drawing.Point(672, 239)
        Me.cmdAssistant.Name = "cmdAssistant"
        Me.cmdAssistant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAssistant.Size = New System.Drawing.Size(117, 21)
        Me.cmdAssistant.TabIndex = 19
        Me.cmdAssistant.Text = "Make Assistant"
        Me.cmdAssistant.UseVisualStyleBackColor = False
        '
        'cmdCaptain
        '
        Me.cmdCaptain.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCaptain.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCaptain.Enabled = False
        Me.cmdCaptain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCaptain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCaptain.Location = New System.Drawing.Point(672, 211)
        Me.cmdCaptain.Name = "cmdCaptain"
        Me.cmdCaptain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCaptain.Size = New System.Drawing.Size(117, 21)
        Me.cmdCaptain.TabIndex = 18
        Me.cmdCaptain.Text = "Make Captain"
        Me.cmdCaptain.UseVisualStyleBackColor = False
        '
        'chkNoApplyRerate
        '
        Me.chkNoApplyRerate.BackColor = System.Drawing.SystemColors.Control
        Me.chkNoApplyRerate.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoApplyRerate.Enabled = False
        Me.chkNoApplyRerate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoApplyRerate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoApplyRerate.Location = New System.Drawing.Point(666, 367)
        Me.chkNoApplyRerate.Name = "chkNoApplyRerate"
        Me.chkNoApplyRerate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoApplyRerate.Size = New System.Drawing.Size(135, 17)
        Me.chkNoApplyRerate.TabIndex = 24
        Me.chkNoApplyRerate.TabStop = False
        Me.chkNoApplyRerate.Text = "Do Not Apply Rerate"
        Me.chkNoApplyRerate.UseVisualStyleBackColor = False
        '
        'chkProtected
        '
        Me.chkProtected.BackColor = System.Drawing.SystemColors.Control
        Me.chkProtected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkProtected.Enabled = False
        Me.chkProtected.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProtected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkProtected.Location = New System.Drawing.Point(666, 430)
        Me.chkProtected.Name = "chkProtected"
        Me.chkProtected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkProtected.Size = New System.Drawing.Size(88, 15)
        Me.chkProtected.TabIndex = 27
        Me.chkProtected.TabStop = False
        Me.chkProtected.Text = "Protected"
        Me.chkProtected.UseVisualStyleBackColor = False
        Me.chkProtected.Visible = False
        '
        'cmdRelease
        '
        Me.cmdRelease.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRelease.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRelease.Enabled = False
        Me.cmdRelease.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRelease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRelease.Location = New System.Drawing.Point(671, 267)
        Me.cmdRelease.Name = "cmdRelease"
        Me.cmdRelease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRelease.Size = New System.Drawing.Size(118, 21)
        Me.cmdRelease.TabIndex = 20
        Me.cmdRelease.TabStop = False
        Me.cmdRelease.Text = "Release"
        Me.cmdRelease.UseVisualStyleBackColor = False
        '
        'cmdAutoRoster
        '
        Me.cmdAutoRoster.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoRoster.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAutoRoster.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAutoRoster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoRoster.Location = New System.Drawing.Point(671, 91)
        Me.cmdAutoRoster.Name = "cmdAutoRoster"
        Me.cmdAutoRoster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAutoRoster.Size = New System.Drawing.Size(119, 36)
        Me.cmdAutoRoster.TabIndex = 15
        Me.cmdAutoRoster.TabStop = False
        Me.cmdAutoRoster.Text = "Auto Made Roster"
        Me.cmdAutoRoster.UseVisualStyleBackColor = False
        '
        'lblPlayer3
        '
        Me.lblPlayer3.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayer3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayer3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlayer3.Location = New System.Drawing.Point(14, 104)
        Me.lblPlayer3.Name = "lblPlayer3"
        Me.lblPlayer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayer3.Size = New System.Drawing.Size(149, 21)
        Me.lblPlayer3.TabIndex = 81
        Me.lblPlayer3.Text = "Pro Players"
        Me.lblPlayer3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatLabel18
        '
        Me.lblStatLabel18.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel18.Location = New System.Drawing.Point(527, 497)
        Me.lblStatLabel18.Name = "lblStatLabel18"
        Me.lblStatLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel18.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel18.TabIndex = 208
        Me.lblStatLabel18.Text = "ST"
        Me.lblStatLabel18.Visible = False
        '
        'lblStatLabel17
        '
        Me.lblStatLabel17.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel17.Location = New System.Drawing.Point(503, 497)
        Me.lblStatLabel17.Name = "lblStatLabel17"
        Me.lblStatLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel17.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel17.TabIndex = 207
        Me.lblStatLabel17.Text = "ST"
        Me.lblStatLabel17.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(5, 504)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(70, 29)
        Me.Label13.TabIndex = 206
        Me.Label13.Text = "Stats :"
        '
        'lblStatLabel16
        '
        Me.lblStatLabel16.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel16.Location = New System.Drawing.Point(479, 497)
        Me.lblStatLabel16.Name = "lblStatLabel16"
        Me.lblStatLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel16.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel16.TabIndex = 205
        Me.lblStatLabel16.Text = "ST"
        Me.lblStatLabel16.Visible = False
        '
        'lblStatLabel15
        '
        Me.lblStatLabel15.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel15.Location = New System.Drawing.Point(455, 497)
        Me.lblStatLabel15.Name = "lblStatLabel15"
        Me.lblStatLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel15.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel15.TabIndex = 204
        Me.lblStatLabel15.Text = "ST"
        Me.lblStatLabel15.Visible = False
        '
        'lblStatLabel14
        '
        Me.lblStatLabel14.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel14.Location = New System.Drawing.Point(431, 497)
        Me.lblStatLabel14.Name = "lblStatLabel14"
        Me.lblStatLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel14.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel14.TabIndex = 203
        Me.lblStatLabel14.Text = "ST"
        Me.lblStatLabel14.Visible = False
        '
        'lblStatLabel13
        '
        Me.lblStatLabel13.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel13.Location = New System.Drawing.Point(407, 497)
        Me.lblStatLabel13.Name = "lblStatLabel13"
        Me.lblStatLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel13.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel13.TabIndex = 202
        Me.lblStatLabel13.Text = "ST"
        Me.lblStatLabel13.Visible = False
        '
        'lblStatLabel12
        '
        Me.lblStatLabel12.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel12.Location = New System.Drawing.Point(383, 497)
        Me.lblStatLabel12.Name = "lblStatLabel12"
        Me.lblStatLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel12.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel12.TabIndex = 201
        Me.lblStatLabel12.Text = "ST"
        Me.lblStatLabel12.Visible = False
        '
        'lblStatLabel11
        '
        Me.lblStatLabel11.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel11.Location = New System.Drawing.Point(359, 497)
        Me.lblStatLabel11.Name = "lblStatLabel11"
        Me.lblStatLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel11.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel11.TabIndex = 200
        Me.lblStatLabel11.Text = "ST"
        Me.lblStatLabel11.Visible = False
        '
        'lblStatLabel10
        '
        Me.lblStatLabel10.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel10.Location = New System.Drawing.Point(335, 497)
        Me.lblStatLabel10.Name = "lblStatLabel10"
        Me.lblStatLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel10.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel10.TabIndex = 199
        Me.lblStatLabel10.Text = "ST"
        Me.lblStatLabel10.Visible = False
        '
        'lblStatLabel9
        '
        Me.lblStatLabel9.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel9.Location = New System.Drawing.Point(311, 497)
        Me.lblStatLabel9.Name = "lblStatLabel9"
        Me.lblStatLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel9.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel9.TabIndex = 198
        Me.lblStatLabel9.Text = "ST"
        Me.lblStatLabel9.Visible = False
        '
        'lblStatLabel8
        '
        Me.lblStatLabel8.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel8.Location = New System.Drawing.Point(287, 497)
        Me.lblStatLabel8.Name = "lblStatLabel8"
        Me.lblStatLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel8.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel8.TabIndex = 197
        Me.lblStatLabel8.Text = "ST"
        Me.lblStatLabel8.Visible = False
        '
        'lblStatLabel7
        '
        Me.lblStatLabel7.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel7.Location = New System.Drawing.Point(263, 497)
        Me.lblStatLabel7.Name = "lblStatLabel7"
        Me.lblStatLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel7.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel7.TabIndex = 196
        Me.lblStatLabel7.Text = "ST"
        Me.lblStatLabel7.Visible = False
        '
        'lblStatLabel6
        '
        Me.lblStatLabel6.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel6.Location = New System.Drawing.Point(239, 497)
        Me.lblStatLabel6.Name = "lblStatLabel6"
        Me.lblStatLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel6.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel6.TabIndex = 195
        Me.lblStatLabel6.Text = "ST"
        Me.lblStatLabel6.Visible = False
        '
        'lblStatLabel5
        '
        Me.lblStatLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel5.Location = New System.Drawing.Point(215, 497)
        Me.lblStatLabel5.Name = "lblStatLabel5"
        Me.lblStatLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel5.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel5.TabIndex = 194
        Me.lblStatLabel5.Text = "ST"
        Me.lblStatLabel5.Visible = False
        '
        'lblStatLabel4
        '
        Me.lblStatLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel4.Location = New System.Drawing.Point(191, 497)
        Me.lblStatLabel4.Name = "lblStatLabel4"
        Me.lblStatLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel4.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel4.TabIndex = 193
        Me.lblStatLabel4.Text = "ST"
        Me.lblStatLabel4.Visible = False
        '
        'lblStatLabel3
        '
        Me.lblStatLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel3.Location = New System.Drawing.Point(167, 497)
        Me.lblStatLabel3.Name = "lblStatLabel3"
        Me.lblStatLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel3.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel3.TabIndex = 192
        Me.lblStatLabel3.Text = "ST"
        Me.lblStatLabel3.Visible = False
        '
        'lblStatLabel2
        '
        Me.lblStatLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel2.Location = New System.Drawing.Point(143, 497)
        Me.lblStatLabel2.Name = "lblStatLabel2"
        Me.lblStatLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel2.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel2.TabIndex = 191
        Me.lblStatLabel2.Text = "ST"
        Me.lblStatLabel2.Visible = False
        '
        'lblStatLabel1
        '
        Me.lblStatLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatLabel1.Location = New System.Drawing.Point(119, 497)
        Me.lblStatLabel1.Name = "lblStatLabel1"
        Me.lblStatLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatLabel1.Size = New System.Drawing.Size(25, 17)
        Me.lblStatLabel1.TabIndex = 190
        Me.lblStatLabel1.Text = "ST"
        Me.lblStatLabel1.Visible = False
        '
        'lblGame
        '
        Me.lblGame.BackColor = System.Drawing.SystemColors.Control
        Me.lblGame.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGame.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGame.Location = New System.Drawing.Point(50, 47)
        Me.lblGame.Name = "lblGame"
        Me.lblGame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGame.Size = New System.Drawing.Size(587, 20)
        Me.lblGame.TabIndex = 211
        Me.lblGame.Text = "For Game"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(658, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1, 531)
        Me.Label12.TabIndex = 212
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(659, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 1)
        Me.Label2.TabIndex = 213
        '
        'lblStat1
        '
        Me.lblStat1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat1.Location = New System.Drawing.Point(119, 515)
        Me.lblStat1.Name = "lblStat1"
        Me.lblStat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat1.Size = New System.Drawing.Size(25, 17)
        Me.lblStat1.TabIndex = 215
        Me.lblStat1.Text = "ST"
        Me.lblStat1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat1.Visible = False
        '
        'lblStat2
        '
        Me.lblStat2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat2.Location = New System.Drawing.Point(143, 515)
        Me.lblStat2.Name = "lblStat2"
        Me.lblStat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat2.Size = New System.Drawing.Size(25, 17)
        Me.lblStat2.TabIndex = 216
        Me.lblStat2.Text = "ST"
        Me.lblStat2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat2.Visible = False
        '
        'lblStat3
        '
        Me.lblStat3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat3.Location = New System.Drawing.Point(167, 515)
        Me.lblStat3.Name = "lblStat3"
        Me.lblStat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat3.Size = New System.Drawing.Size(25, 17)
        Me.lblStat3.TabIndex = 217
        Me.lblStat3.Text = "ST"
        Me.lblStat3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat3.Visible = False
        '
        'lblStat8
        '
        Me.lblStat8.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat8.Location = New System.Drawing.Point(287, 515)
        Me.lblStat8.Name = "lblStat8"
        Me.lblStat8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat8.Size = New System.Drawing.Size(25, 17)
        Me.lblStat8.TabIndex = 218
        Me.lblStat8.Text = "ST"
        Me.lblStat8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat8.Visible = False
        '
        'lblStat7
        '
        Me.lblStat7.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat7.Location = New System.Drawing.Point(263, 515)
        Me.lblStat7.Name = "lblStat7"
        Me.lblStat7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat7.Size = New System.Drawing.Size(25, 17)
        Me.lblStat7.TabIndex = 219
        Me.lblStat7.Text = "ST"
        Me.lblStat7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat7.Visible = False
        '
        'lblStat6
        '
        Me.lblStat6.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat6.Location = New System.Drawing.Point(239, 515)
        Me.lblStat6.Name = "lblStat6"
        Me.lblStat6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat6.Size = New System.Drawing.Size(25, 17)
        Me.lblStat6.TabIndex = 220
        Me.lblStat6.Text = "ST"
        Me.lblStat6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat6.Visible = False
        '
        'lblStat5
        '
        Me.lblStat5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat5.Location = New System.Drawing.Point(215, 515)
        Me.lblStat5.Name = "lblStat5"
        Me.lblStat5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat5.Size = New System.Drawing.Size(25, 17)
        Me.lblStat5.TabIndex = 221
        Me.lblStat5.Text = "ST"
        Me.lblStat5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat5.Visible = False
        '
        'lblStat4
        '
        Me.lblStat4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat4.Location = New System.Drawing.Point(191, 515)
        Me.lblStat4.Name = "lblStat4"
        Me.lblStat4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat4.Size = New System.Drawing.Size(25, 17)
        Me.lblStat4.TabIndex = 222
        Me.lblStat4.Text = "ST"
        Me.lblStat4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat4.Visible = False
        '
        'lblStat13
        '
        Me.lblStat13.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat13.Location = New System.Drawing.Point(407, 515)
        Me.lblStat13.Name = "lblStat13"
        Me.lblStat13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat13.Size = New System.Drawing.Size(25, 17)
        Me.lblStat13.TabIndex = 223
        Me.lblStat13.Text = "ST"
        Me.lblStat13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat13.Visible = False
        '
        'lblStat12
        '
        Me.lblStat12.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat12.Location = New System.Drawing.Point(383, 515)
        Me.lblStat12.Name = "lblStat12"
        Me.lblStat12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat12.Size = New System.Drawing.Size(25, 17)
        Me.lblStat12.TabIndex = 224
        Me.lblStat12.Text = "ST"
        Me.lblStat12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat12.Visible = False
        '
        'lblStat11
        '
        Me.lblStat11.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat11.Location = New System.Drawing.Point(359, 515)
        Me.lblStat11.Name = "lblStat11"
        Me.lblStat11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat11.Size = New System.Drawing.Size(25, 17)
        Me.lblStat11.TabIndex = 225
        Me.lblStat11.Text = "ST"
        Me.lblStat11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat11.Visible = False
        '
        'lblStat10
        '
        Me.lblStat10.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat10.Location = New System.Drawing.Point(335, 515)
        Me.lblStat10.Name = "lblStat10"
        Me.lblStat10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat10.Size = New System.Drawing.Size(25, 17)
        Me.lblStat10.TabIndex = 226
        Me.lblStat10.Text = "ST"
        Me.lblStat10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat10.Visible = False
        '
        'lblStat9
        '
        Me.lblStat9.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat9.Location = New System.Drawing.Point(311, 515)
        Me.lblStat9.Name = "lblStat9"
        Me.lblStat9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat9.Size = New System.Drawing.Size(25, 17)
        Me.lblStat9.TabIndex = 227
        Me.lblStat9.Text = "ST"
        Me.lblStat9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat9.Visible = False
        '
        'lblStat16
        '
        Me.lblStat16.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat16.Location = New System.Drawing.Point(479, 515)
        Me.lblStat16.Name = "lblStat16"
        Me.lblStat16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat16.Size = New System.Drawing.Size(25, 17)
        Me.lblStat16.TabIndex = 228
        Me.lblStat16.Text = "ST"
        Me.lblStat16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat16.Visible = False
        '
        'lblStat15
        '
        Me.lblStat15.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat15.Location = New System.Drawing.Point(455, 515)
        Me.lblStat15.Name = "lblStat15"
        Me.lblStat15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat15.Size = New System.Drawing.Size(25, 17)
        Me.lblStat15.TabIndex = 229
        Me.lblStat15.Text = "ST"
        Me.lblStat15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat15.Visible = False
        '
        'lblStat14
        '
        Me.lblStat14.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat14.Location = New System.Drawing.Point(431, 515)
        Me.lblStat14.Name = "lblStat14"
        Me.lblStat14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat14.Size = New System.Drawing.Size(25, 17)
        Me.lblStat14.TabIndex = 230
        Me.lblStat14.Text = "ST"
        Me.lblStat14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat14.Visible = False
        '
        'lblStat18
        '
        Me.lblStat18.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat18.Location = New System.Drawing.Point(527, 515)
        Me.lblStat18.Name = "lblStat18"
        Me.lblStat18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat18.Size = New System.Drawing.Size(25, 17)
        Me.lblStat18.TabIndex = 231
        Me.lblStat18.Text = "ST"
        Me.lblStat18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat18.Visible = False
        '
        'lblStat17
        '
        Me.lblStat17.BackColor = System.Drawing.SystemColors.Control
        Me.lblStat17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStat17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStat17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStat17.Location = New System.Drawing.Point(503, 515)
        Me.lblStat17.Name = "lblStat17"
        Me.lblStat17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStat17.Size = New System.Drawing.Size(25, 17)
        Me.lblStat17.TabIndex = 232
        Me.lblStat17.Text = "ST"
        Me.lblStat17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStat17.Visible = False
        '
        'chkAvailableforTrade
        '
        Me.chkAvailableforTrade.BackColor = System.Drawing.SystemColors.Control
        Me.chkAvailableforTrade.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAvailableforTrade.Enabled = False
        Me.chkAvailableforTrade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAvailableforTrade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAvailableforTrade.Location = New System.Drawing.Point(666, 325)
        Me.chkAvailableforTrade.Name = "chkAvailableforTrade"
        Me.chkAvailableforTrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAvailableforTrade.Size = New System.Drawing.Size(135, 15)
        Me.chkAvailableforTrade.TabIndex = 22
        Me.chkAvailableforTrade.TabStop = False
        Me.chkAvailableforTrade.Text = "Available for Trade"
        Me.chkAvailableforTrade.UseVisualStyleBackColor = False
        '
        'vscDay
        '
        Me.vscDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.vscDay.LargeChange = 1
        Me.vscDay.Location = New System.Drawing.Point(18, 42)
        Me.vscDay.Maximum = 10
        Me.vscDay.Minimum = 1
        Me.vscDay.Name = "vscDay"
        Me.vscDay.Size = New System.Drawing.Size(30, 27)
        Me.vscDay.TabIndex = 234
        Me.vscDay.TabStop = True
        Me.vscDay.Value = 1
        '
        'cmdComplete
        '
        Me.cmdComplete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdComplete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdComplete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComplete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdComplete.Location = New System.Drawing.Point(373, 5)
        Me.cmdComplete.Name = "cmdComplete"
        Me.cmdComplete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdComplete.Size = New System.Drawing.Size(264, 36)
        Me.cmdComplete.TabIndex = 235
        Me.cmdComplete.TabStop = False
        Me.cmdComplete.Text = "Roster Is Incomplete. Why?"
        Me.cmdComplete.UseVisualStyleBackColor = False
        '
        'lstPlayer0
        '
        Me.lstPlayer0.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer0.ItemHeight = 14
        Me.lstPlayer0.Location = New System.Drawing.Point(498, 130)
        Me.lstPlayer0.Name = "lstPlayer0"
        Me.lstPlayer0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPlayer0.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstPlayer0.Size = New System.Drawing.Size(152, 312)
        Me.lstPlayer0.Sorted = True
        Me.lstPlayer0.TabIndex = 8
        '
        'lblPlayer0
        '
        Me.lblPlayer0.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayer0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayer0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlayer0.Location = New System.Drawing.Point(492, 104)
        Me.lblPlayer0.Name = "lblPlayer0"
        Me.lblPlayer0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayer0.Size = New System.Drawing.Size(162, 21)
        Me.lblPlayer0.TabIndex = 237
        Me.lblPlayer0.Text = "Farm Players Scratched"
        Me.lblPlayer0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdToFarmScratches
        '
        Me.cmdToFarmScratches.BackColor = System.Drawing.SystemColors.Control
        Me.cmdToFarmScratches.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdToFarmScratches.Enabled = False
        Me.cmdToFarmScratches.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdToFarmScratches.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdToFarmScratches.Location = New System.Drawing.Point(498, 451)
        Me.cmdToFarmScratches.Name = "cmdToFarmScratches"
        Me.cmdToFarmScratches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdToFarmScratches.Size = New System.Drawing.Size(152, 21)
        Me.cmdToFarmScratches.TabIndex = 12
        Me.cmdToFarmScratches.Text = "To Farm Scratch"
        Me.cmdToFarmScratches.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(659, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 1)
        Me.Label4.TabIndex = 240
        '
        'cmdCopyAll
        '
        Me.cmdCopyAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopyAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopyAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopyAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopyAll.Location = New System.Drawing.Point(670, 172)
        Me.cmdCopyAll.Name = "cmdCopyAll"
        Me.cmdCopyAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopyAll.Size = New System.Drawing.Size(119, 27)
        Me.cmdCopyAll.TabIndex = 17
        Me.cmdCopyAll.Text = "Copy All Rosters"
        Me.cmdCopyAll.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Location = New System.Drawing.Point(670, 138)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(119, 27)
        Me.cmdCopy.TabIndex = 16
        Me.cmdCopy.Text = "Copy Rosters"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'lblCondition
        '
        Me.lblCondition.BackColor = System.Drawing.SystemColors.Control
        Me.lblCondition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCondition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCondition.Location = New System.Drawing.Point(76, 515)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCondition.Size = New System.Drawing.Size(42, 17)
        Me.lblCondition.TabIndex = 244
        Me.lblCondition.Text = "100.00"
        Me.lblCondition.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCondition.Visible = False
        '
        'lblConditionLabel
        '
        Me.lblConditionLabel.BackColor = System.Drawing.SystemColors.Control
        Me.lblConditionLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConditionLabel.Location = New System.Drawing.Point(79, 497)
        Me.lblConditionLabel.Name = "lblConditionLabel"
        Me.lblConditionLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionLabel.Size = New System.Drawing.Size(38, 17)
        Me.lblConditionLabel.TabIndex = 243
        Me.lblConditionLabel.Text = "CON"
        Me.lblConditionLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblConditionLabel.Visible = False
        '
        'lblJersey
        '
        Me.lblJersey.BackColor = System.Drawing.SystemColors.Control
        Me.lblJersey.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJersey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJersey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJersey.Location = New System.Drawing.Point(611, 495)
        Me.lblJersey.Name = "lblJersey"
        Me.lblJersey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJersey.Size = New System.Drawing.Size(45, 17)
        Me.lblJersey.TabIndex = 245
        Me.lblJersey.Text = "Jersey"
        Me.lblJersey.Visible = False
        '
        'txtJersey
        '
        Me.txtJersey.Location = New System.Drawing.Point(624, 513)
        Me.txtJersey.MaxLength = 2
        Me.txtJersey.Name = "txtJersey"
        Me.txtJersey.Size = New System.Drawing.Size(27, 20)
        Me.txtJersey.TabIndex = 246
        Me.txtJersey.Text = "99"
        Me.txtJersey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJersey.Visible = False
        '
        'cmdAutoRosterFarmOnly
        '
        Me.cmdAutoRosterFarmOnly.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoRosterFarmOnly.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAutoRosterFarmOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoRosterFarmOnly.Location = New System.Drawing.Point(672, 50)
        Me.cmdAutoRosterFarmOnly.Name = "cmdAutoRosterFarmOnly"
        Me.cmdAutoRosterFarmOnly.Size = New System.Drawing.Size(117, 36)
        Me.cmdAutoRosterFarmOnly.TabIndex = 14
        Me.cmdAutoRosterFarmOnly.Text = "Auto Made Roster for Farm Only"
        Me.cmdAutoRosterFarmOnly.UseVisualStyleBackColor = False
        '
        'lblPosition
        '
        Me.lblPosition.BackColor = System.Drawing.SystemColors.Control
        Me.lblPosition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPosition.Location = New System.Drawing.Point(551, 515)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPosition.Size = New System.Drawing.Size(64, 17)
        Me.lblPosition.TabIndex = 249
        Me.lblPosition.Text = "C/LW/RW/D"
        Me.lblPosition.Visible = False
        '
        'lblLabelPosition
        '
        Me.lblLabelPosition.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabelPosition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabelPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabelPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabelPosition.Location = New System.Drawing.Point(551, 497)
        Me.lblLabelPosition.Name = "lblLabelPosition"
        Me.lblLabelPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabelPosition.Size = New System.Drawing.Size(25, 17)
        Me.lblLabelPosition.TabIndex = 248
        Me.lblLabelPosition.Text = "PO"
        Me.lblLabelPosition.Visible = False
        '
        'chkAutoRosterCanPlayPro
        '
        Me.chkAutoRosterCanPlayPro.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoRosterCanPlayPro.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoRosterCanPlayPro.Enabled = False
        Me.chkAutoRosterCanPlayPro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoRosterCanPlayPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoRosterCanPlayPro.Location = New System.Drawing.Point(666, 388)
        Me.chkAutoRosterCanPlayPro.Name = "chkAutoRosterCanPlayPro"
        Me.chkAutoRosterCanPlayPro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoRosterCanPlayPro.Size = New System.Drawing.Size(135, 17)
        Me.chkAutoRosterCanPlayPro.TabIndex = 25
        Me.chkAutoRosterCanPlayPro.TabStop = False
        Me.chkAutoRosterCanPlayPro.Text = "Auto Can Sent Pro"
        Me.chkAutoRosterCanPlayPro.UseVisualStyleBackColor = False
        '
        'chkAutoRosterCanPlayFarm
        '
        Me.chkAutoRosterCanPlayFarm.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoRosterCanPlayFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoRosterCanPlayFarm.Enabled = False
        Me.chkAutoRosterCanPlayFarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoRosterCanPlayFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoRosterCanPlayFarm.Location = New System.Drawing.Point(666, 409)
        Me.chkAutoRosterCanPlayFarm.Name = "chkAutoRosterCanPlayFarm"
        Me.chkAutoRosterCanPlayFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoRosterCanPlayFarm.Size = New System.Drawing.Size(135, 17)
        Me.chkAutoRosterCanPlayFarm.TabIndex = 26
        Me.chkAutoRosterCanPlayFarm.TabStop = False
        Me.chkAutoRosterCanPlayFarm.Text = "Auto Can Sent Farm"
        Me.chkAutoRosterCanPlayFarm.UseVisualStyleBackColor = False
        '
        'lblPlayerSalaryHit
        '
        Me.lblPlayerSalaryHit.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayerSalaryHit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayerSalaryHit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerSalaryHit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlayerSalaryHit.Location = New System.Drawing.Point(686, 454)
        Me.lblPlayerSalaryHit.Name = "lblPlayerSalaryHit"
        Me.lblPlayerSalaryHit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayerSalaryHit.Size = New System.Drawing.Size(107, 17)
        Me.lblPlayerSalaryHit.TabIndex = 250
        Me.lblPlayerSalaryHit.Text = "Player Salary Hit"
        Me.lblPlayerSalaryHit.Visible = False
        '
        'lblPlayerSalaryHitLabel
        '
        Me.lblPlayerSalaryHitLabel.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayerSalaryHitLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayerSalaryHitLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerSalaryHitLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlayerSalaryHitLabel.Location = New System.Drawing.Point(668, 433)
        Me.lblPlayerSalaryHitLabel.Name = "lblPlayerSalaryHitLabel"
        Me.lblPlayerSalaryHitLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayerSalaryHitLabel.Size = New System.Drawing.Size(125, 17)
        Me.lblPlayerSalaryHitLabel.TabIndex = 251
        Me.lblPlayerSalaryHitLabel.Text = "Player Salary Cap Hit :"
        Me.lblPlayerSalaryHitLabel.Visible = False
        '
        'frmRoster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 550)
        Me.Controls.Add(Me.lblPlayerSalaryHitLabel)
        Me.Controls.Add(Me.lblPlayerSalaryHit)
        Me.Controls.Add(Me.chkAutoRosterCanPlayFarm)
        Me.Controls.Add(Me.chkAutoRosterCanPlayPro)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.lblLabelPosition)
        Me.Controls.Add(Me.cmdAutoRosterFarmOnly)
        Me.Controls.Add(Me.txtJersey)
        Me.Controls.Add(Me.lblJersey)
        Me.Controls.Add(Me.lblCondition)
        Me.Controls.Add(Me.lblConditionLabel)
        Me.Controls.Add(Me.cmdCopyAll)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdToFarmScratches)
        Me.Controls.Add(Me.lblPlayer0)
        Me.Controls.Add(Me.lstPlayer0)
        Me.Controls.Add(Me.cmdComplete)
        Me.Controls.Add(Me.vscDay)
        Me.Controls.Add(Me.chkAvailableforTrade)
        Me.Controls.Add(Me.lblStat17)
        Me.Controls.Add(Me.lblStat18)
        Me.Controls.Add(Me.lblStat14)
        Me.Controls.Add(Me.lblStat15)
        Me.Controls.Add(Me.lblStat16)
        Me.Controls.Add(Me.lblStat9)
        Me.Controls.Add(Me.lblStat10)
        Me.Controls.Add(Me.lblStat11)
        Me.Controls.Add(Me.lblStat12)
        Me.Controls.Add(Me.lblStat13)
        Me.Controls.Add(Me.lblStat4)
        Me.Controls.Add(Me.lblStat5)
        Me.Controls.Add(Me.lblStat6)
        Me.Controls.Add(Me.lblStat7)
        Me.Controls.Add(Me.lblStat8)
        Me.Controls.Add(Me.lblStat3)
        Me.Controls.Add(Me.lblStat2)
        Me.Controls.Add(Me.lblStat1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblGame)
        Me.Controls.Add(Me.lblStatLabel18)
        Me.Controls.Add(Me.lblStatLabel17)
        Me.Controls.Add(Me.Label13)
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
        Me.Controls.Add(Me.cmdAutoRosterPartial)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.cmdToPro)
        Me.Controls.Add(Me.cmdToProScratch)
        Me.Controls.Add(Me.cmdToFarm)
        Me.Controls.Add(Me.lstPlayer1)
        Me.Controls.Add(Me.lstPlayer2)
        Me.Controls.Add(Me.lblTeamName)
        Me.Controls.Add(Me.lblPlayer1)
        Me.Controls.Add(Me.lblPlayer2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.chkPosition5)
        Me.Controls.Add(Me.lstPlayer3)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblProtectedTotal)
        Me.Controls.Add(Me.cmdSendToWaiver)
        Me.Controls.Add(Me.chkNoTrade)
        Me.Controls.Add(Me.cmdAssistant)
        Me.Controls.Add(Me.cmdCaptain)
        Me.Controls.Add(Me.chkNoApplyRerate)
        Me.Controls.Add(Me.chkProtected)
        Me.Controls.Add(Me.cmdRelease)
        Me.Controls.Add(Me.cmdAutoRoster)
        Me.Controls.Add(Me.lblPlayer3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRoster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
