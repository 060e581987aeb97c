<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientfrmFreeAgent
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents chkShowPlayerWithOffer As System.Windows.Forms.CheckBox
	Public WithEvents txtOffer As System.Windows.Forms.TextBox
	Public WithEvents lstPlayers As System.Windows.Forms.ListBox
	Public WithEvents txtDuration As System.Windows.Forms.TextBox
	Public WithEvents txtBonus As System.Windows.Forms.TextBox
	Public WithEvents txtComment As System.Windows.Forms.TextBox
	Public WithEvents lblMaxOffer As System.Windows.Forms.Label
	Public WithEvents lblPlayer As System.Windows.Forms.Label
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents lblTeam As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientfrmFreeAgent))
		Me.chkShowPlayerWithOffer = New System.Windows.Forms.CheckBox()
		Me.txtOffer = New System.Windows.Forms.TextBox()
		Me.lstPlayers = New System.Windows.Forms.ListBox()
		Me.txtDuration = New System.Windows.Forms.TextBox()
		Me.txtBonus = New System.Windows.Forms.TextBox()
		Me.txtComment = New System.Windows.Forms.TextBox()
		Me.lblMaxOffer = New System.Windows.Forms.Label()
		Me.lblPlayer = New System.Windows.Forms.Label()
		Me.lblInfo = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.lblTeam = New System.Windows.Forms.Label()
		Me.cmdSearch = New System.Windows.Forms.Button()
		Me.cmdReset = New System.Windows.Forms.Button()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.lblStat17 = New System.Windows.Forms.Label()
		Me.lblStat18 = New System.Windows.Forms.Label()
		Me.lblStat14 = New System.Windows.Forms.Label()
		Me.lblStat15 = New System.Windows.Forms.Label()
		Me.lblStat16 = New System.Windows.Forms.Label()
		Me.lblStat9 = New System.Windows.Forms.Label()
		Me.lblStat10 = New System.Windows.Forms.Label()
		Me.lblStat11 = New System.Windows.Forms.Label()
		Me.lblStat12 = New System.Windows.Forms.Label()
		Me.lblStat13 = New System.Windows.Forms.Label()
		Me.lblStat4 = New System.Windows.Forms.Label()
		Me.lblStat5 = New System.Windows.Forms.Label()
		Me.lblStat6 = New System.Windows.Forms.Label()
		Me.lblStat7 = New System.Windows.Forms.Label()
		Me.lblStat8 = New System.Windows.Forms.Label()
		Me.lblStat3 = New System.Windows.Forms.Label()
		Me.lblStat2 = New System.Windows.Forms.Label()
		Me.lblStat1 = New System.Windows.Forms.Label()
		Me.lblStatLabel18 = New System.Windows.Forms.Label()
		Me.lblStatLabel17 = New System.Windows.Forms.Label()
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
		Me.lblStatus = New System.Windows.Forms.Label()
		Me.lblAge = New System.Windows.Forms.Label()
		Me.cmdPlayerSalaryRequest = New System.Windows.Forms.Button()
		Me.chkProSalaryInFarm = New System.Windows.Forms.CheckBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.chkCanPlayPro = New System.Windows.Forms.CheckBox()
		Me.chkCanPlayFarm = New System.Windows.Forms.CheckBox()
		Me.chkNoTrade = New System.Windows.Forms.CheckBox()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.chkOnlyShowOtherTeamUFAPlayers = New System.Windows.Forms.CheckBox()
		Me.SuspendLayout()
		'
		'chkShowPlayerWithOffer
		'
		Me.chkShowPlayerWithOffer.BackColor = System.Drawing.SystemColors.Control
		Me.chkShowPlayerWithOffer.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkShowPlayerWithOffer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkShowPlayerWithOffer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkShowPlayerWithOffer.Location = New System.Drawing.Point(5, 283)
		Me.chkShowPlayerWithOffer.Name = "chkShowPlayerWithOffer"
		Me.chkShowPlayerWithOffer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkShowPlayerWithOffer.Size = New System.Drawing.Size(282, 18)
		Me.chkShowPlayerWithOffer.TabIndex = 68
		Me.chkShowPlayerWithOffer.Text = "Only show players who have received an offer"
		Me.chkShowPlayerWithOffer.UseVisualStyleBackColor = False
		'
		'txtOffer
		'
		Me.txtOffer.AcceptsReturn = True
		Me.txtOffer.BackColor = System.Drawing.SystemColors.Window
		Me.txtOffer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtOffer.Enabled = False
		Me.txtOffer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtOffer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOffer.Location = New System.Drawing.Point(357, 95)
		Me.txtOffer.MaxLength = 10
		Me.txtOffer.Name = "txtOffer"
		Me.txtOffer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOffer.Size = New System.Drawing.Size(137, 20)
		Me.txtOffer.TabIndex = 56
		'
		'lstPlayers
		'
		Me.lstPlayers.BackColor = System.Drawing.SystemColors.Window
		Me.lstPlayers.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstPlayers.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstPlayers.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstPlayers.ItemHeight = 14
		Me.lstPlayers.Location = New System.Drawing.Point(12, 105)
		Me.lstPlayers.Name = "lstPlayers"
		Me.lstPlayers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstPlayers.Size = New System.Drawing.Size(268, 172)
		Me.lstPlayers.Sorted = True
		Me.lstPlayers.TabIndex = 55
		'
		'txtDuration
		'
		Me.txtDuration.AcceptsReturn = True
		Me.txtDuration.BackColor = System.Drawing.SystemColors.Window
		Me.txtDuration.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDuration.Enabled = False
		Me.txtDuration.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDuration.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDuration.Location = New System.Drawing.Point(357, 127)
		Me.txtDuration.MaxLength = 1
		Me.txtDuration.Name = "txtDuration"
		Me.txtDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDuration.Size = New System.Drawing.Size(41, 20)
		Me.txtDuration.TabIndex = 57
		'
		'txtBonus
		'
		Me.txtBonus.AcceptsReturn = True
		Me.txtBonus.BackColor = System.Drawing.SystemColors.Window
		Me.txtBonus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBonus.Enabled = False
		Me.txtBonus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBonus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBonus.Location = New System.Drawing.Point(357, 159)
		Me.txtBonus.MaxLength = 10
		Me.txtBonus.Name = "txtBonus"
		Me.txtBonus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBonus.Size = New System.Drawing.Size(137, 20)
		Me.txtBonus.TabIndex = 58
		'
		'txtComment
		'
		Me.txtComment.AcceptsReturn = True
		Me.txtComment.BackColor = System.Drawing.SystemColors.Window
		Me.txtComment.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtComment.Enabled = False
		Me.txtComment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtComment.Location = New System.Drawing.Point(293, 211)
		Me.txtComment.MaxLength = 1000
		Me.txtComment.Multiline = True
		Me.txtComment.Name = "txtComment"
		Me.txtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtComment.Size = New System.Drawing.Size(209, 105)
		Me.txtComment.TabIndex = 59
		'
		'lblMaxOffer
		'
		Me.lblMaxOffer.BackColor = System.Drawing.SystemColors.Control
		Me.lblMaxOffer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaxOffer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaxOffer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMaxOffer.Location = New System.Drawing.Point(30, 61)
		Me.lblMaxOffer.Name = "lblMaxOffer"
		Me.lblMaxOffer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaxOffer.Size = New System.Drawing.Size(443, 17)
		Me.lblMaxOffer.TabIndex = 67
		Me.lblMaxOffer.Text = "Maximum Offer"
		Me.lblMaxOffer.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblPlayer
		'
		Me.lblPlayer.BackColor = System.Drawing.SystemColors.Control
		Me.lblPlayer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlayer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPlayer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlayer.Location = New System.Drawing.Point(12, 79)
		Me.lblPlayer.Name = "lblPlayer"
		Me.lblPlayer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlayer.Size = New System.Drawing.Size(180, 19)
		Me.lblPlayer.TabIndex = 66
		Me.lblPlayer.Text = "Players"
		Me.lblPlayer.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.SystemColors.Control
		Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInfo.Location = New System.Drawing.Point(30, 32)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInfo.Size = New System.Drawing.Size(443, 29)
		Me.lblInfo.TabIndex = 65
		Me.lblInfo.Text = "Don't use a comma, a period or a dollar sign ($) in the salary, duration and bonu" &
    "s text box. You need to fill the salary and duration textbox for a offer to be s" &
    "ave."
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(293, 95)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(49, 17)
		Me.Label2.TabIndex = 64
		Me.Label2.Text = "Salary:"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(293, 127)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(58, 17)
		Me.Label3.TabIndex = 63
		Me.Label3.Text = "Duration:"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(293, 159)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(49, 17)
		Me.Label4.TabIndex = 62
		Me.Label4.Text = "Bonus:"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(297, 187)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(201, 17)
		Me.Label5.TabIndex = 61
		Me.Label5.Text = "Comments: "
		'
		'lblTeam
		'
		Me.lblTeam.BackColor = System.Drawing.SystemColors.Control
		Me.lblTeam.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTeam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTeam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTeam.Location = New System.Drawing.Point(12, 9)
		Me.lblTeam.Name = "lblTeam"
		Me.lblTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTeam.Size = New System.Drawing.Size(401, 17)
		Me.lblTeam.TabIndex = 60
		Me.lblTeam.Text = "Free Agents Offer For :"
		'
		'cmdSearch
		'
		Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSearch.Location = New System.Drawing.Point(13, 462)
		Me.cmdSearch.Name = "cmdSearch"
		Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSearch.Size = New System.Drawing.Size(145, 27)
		Me.cmdSearch.TabIndex = 71
		Me.cmdSearch.TabStop = False
		Me.cmdSearch.Text = "Search Player"
		Me.cmdSearch.UseVisualStyleBackColor = False
		'
		'cmdReset
		'
		Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReset.Location = New System.Drawing.Point(186, 462)
		Me.cmdReset.Name = "cmdReset"
		Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReset.Size = New System.Drawing.Size(145, 27)
		Me.cmdReset.TabIndex = 70
		Me.cmdReset.TabStop = False
		Me.cmdReset.Text = "Reset Offers"
		Me.cmdReset.UseVisualStyleBackColor = False
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Location = New System.Drawing.Point(365, 462)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.Size = New System.Drawing.Size(145, 27)
		Me.cmdExit.TabIndex = 69
		Me.cmdExit.TabStop = False
		Me.cmdExit.Text = "Exit"
		Me.cmdExit.UseVisualStyleBackColor = False
		'
		'lblStat17
		'
		Me.lblStat17.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat17.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat17.Location = New System.Drawing.Point(431, 429)
		Me.lblStat17.Name = "lblStat17"
		Me.lblStat17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat17.Size = New System.Drawing.Size(25, 17)
		Me.lblStat17.TabIndex = 281
		Me.lblStat17.Text = "ST"
		Me.lblStat17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat17.Visible = False
		'
		'lblStat18
		'
		Me.lblStat18.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat18.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat18.Location = New System.Drawing.Point(457, 429)
		Me.lblStat18.Name = "lblStat18"
		Me.lblStat18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat18.Size = New System.Drawing.Size(25, 17)
		Me.lblStat18.TabIndex = 280
		Me.lblStat18.Text = "ST"
		Me.lblStat18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat18.Visible = False
		'
		'lblStat14
		'
		Me.lblStat14.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat14.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat14.Location = New System.Drawing.Point(353, 429)
		Me.lblStat14.Name = "lblStat14"
		Me.lblStat14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat14.Size = New System.Drawing.Size(25, 17)
		Me.lblStat14.TabIndex = 279
		Me.lblStat14.Text = "ST"
		Me.lblStat14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat14.Visible = False
		'
		'lblStat15
		'
		Me.lblStat15.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat15.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat15.Location = New System.Drawing.Point(379, 429)
		Me.lblStat15.Name = "lblStat15"
		Me.lblStat15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat15.Size = New System.Drawing.Size(25, 17)
		Me.lblStat15.TabIndex = 278
		Me.lblStat15.Text = "ST"
		Me.lblStat15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat15.Visible = False
		'
		'lblStat16
		'
		Me.lblStat16.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat16.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat16.Location = New System.Drawing.Point(405, 429)
		Me.lblStat16.Name = "lblStat16"
		Me.lblStat16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat16.Size = New System.Drawing.Size(25, 17)
		Me.lblStat16.TabIndex = 277
		Me.lblStat16.Text = "ST"
		Me.lblStat16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat16.Visible = False
		'
		'lblStat9
		'
		Me.lblStat9.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat9.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat9.Location = New System.Drawing.Point(223, 429)
		Me.lblStat9.Name = "lblStat9"
		Me.lblStat9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat9.Size = New System.Drawing.Size(25, 17)
		Me.lblStat9.TabIndex = 276
		Me.lblStat9.Text = "ST"
		Me.lblStat9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat9.Visible = False
		'
		'lblStat10
		'
		Me.lblStat10.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat10.Location = New System.Drawing.Point(249, 429)
		Me.lblStat10.Name = "lblStat10"
		Me.lblStat10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat10.Size = New System.Drawing.Size(25, 17)
		Me.lblStat10.TabIndex = 275
		Me.lblStat10.Text = "ST"
		Me.lblStat10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat10.Visible = False
		'
		'lblStat11
		'
		Me.lblStat11.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat11.Location = New System.Drawing.Point(275, 429)
		Me.lblStat11.Name = "lblStat11"
		Me.lblStat11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat11.Size = New System.Drawing.Size(25, 17)
		Me.lblStat11.TabIndex = 274
		Me.lblStat11.Text = "ST"
		Me.lblStat11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat11.Visible = False
		'
		'lblStat12
		'
		Me.lblStat12.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat12.Location = New System.Drawing.Point(301, 429)
		Me.lblStat12.Name = "lblStat12"
		Me.lblStat12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat12.Size = New System.Drawing.Size(25, 17)
		Me.lblStat12.TabIndex = 273
		Me.lblStat12.Text = "ST"
		Me.lblStat12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat12.Visible = False
		'
		'lblStat13
		'
		Me.lblStat13.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat13.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat13.Location = New System.Drawing.Point(327, 429)
		Me.lblStat13.Name = "lblStat13"
		Me.lblStat13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat13.Size = New System.Drawing.Size(25, 17)
		Me.lblStat13.TabIndex = 272
		Me.lblStat13.Text = "ST"
		Me.lblStat13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat13.Visible = False
		'
		'lblStat4
		'
		Me.lblStat4.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat4.Location = New System.Drawing.Point(93, 429)
		Me.lblStat4.Name = "lblStat4"
		Me.lblStat4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat4.Size = New System.Drawing.Size(25, 17)
		Me.lblStat4.TabIndex = 271
		Me.lblStat4.Text = "ST"
		Me.lblStat4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat4.Visible = False
		'
		'lblStat5
		'
		Me.lblStat5.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat5.Location = New System.Drawing.Point(119, 429)
		Me.lblStat5.Name = "lblStat5"
		Me.lblStat5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat5.Size = New System.Drawing.Size(25, 17)
		Me.lblStat5.TabIndex = 270
		Me.lblStat5.Text = "ST"
		Me.lblStat5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat5.Visible = False
		'
		'lblStat6
		'
		Me.lblStat6.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat6.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat6.Location = New System.Drawing.Point(145, 429)
		Me.lblStat6.Name = "lblStat6"
		Me.lblStat6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat6.Size = New System.Drawing.Size(25, 17)
		Me.lblStat6.TabIndex = 269
		Me.lblStat6.Text = "ST"
		Me.lblStat6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat6.Visible = False
		'
		'lblStat7
		'
		Me.lblStat7.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat7.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat7.Location = New System.Drawing.Point(171, 429)
		Me.lblStat7.Name = "lblStat7"
		Me.lblStat7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat7.Size = New System.Drawing.Size(25, 17)
		Me.lblStat7.TabIndex = 268
		Me.lblStat7.Text = "ST"
		Me.lblStat7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat7.Visible = False
		'
		'lblStat8
		'
		Me.lblStat8.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat8.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat8.Location = New System.Drawing.Point(197, 429)
		Me.lblStat8.Name = "lblStat8"
		Me.lblStat8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat8.Size = New System.Drawing.Size(25, 17)
		Me.lblStat8.TabIndex = 267
		Me.lblStat8.Text = "ST"
		Me.lblStat8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat8.Visible = False
		'
		'lblStat3
		'
		Me.lblStat3.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat3.Location = New System.Drawing.Point(67, 429)
		Me.lblStat3.Name = "lblStat3"
		Me.lblStat3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat3.Size = New System.Drawing.Size(25, 17)
		Me.lblStat3.TabIndex = 266
		Me.lblStat3.Text = "ST"
		Me.lblStat3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat3.Visible = False
		'
		'lblStat2
		'
		Me.lblStat2.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat2.Location = New System.Drawing.Point(41, 429)
		Me.lblStat2.Name = "lblStat2"
		Me.lblStat2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat2.Size = New System.Drawing.Size(25, 17)
		Me.lblStat2.TabIndex = 265
		Me.lblStat2.Text = "ST"
		Me.lblStat2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat2.Visible = False
		'
		'lblStat1
		'
		Me.lblStat1.BackColor = System.Drawing.SystemColors.Window
		Me.lblStat1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStat1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStat1.Location = New System.Drawing.Point(15, 429)
		Me.lblStat1.Name = "lblStat1"
		Me.lblStat1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat1.Size = New System.Drawing.Size(25, 17)
		Me.lblStat1.TabIndex = 264
		Me.lblStat1.Text = "ST"
		Me.lblStat1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblStat1.Visible = False
		'
		'lblStatLabel18
		'
		Me.lblStatLabel18.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel18.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel18.Location = New System.Drawing.Point(457, 411)
		Me.lblStatLabel18.Name = "lblStatLabel18"
		Me.lblStatLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel18.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel18.TabIndex = 263
		Me.lblStatLabel18.Text = "ST"
		Me.lblStatLabel18.Visible = False
		'
		'lblStatLabel17
		'
		Me.lblStatLabel17.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel17.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel17.Location = New System.Drawing.Point(431, 411)
		Me.lblStatLabel17.Name = "lblStatLabel17"
		Me.lblStatLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel17.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel17.TabIndex = 262
		Me.lblStatLabel17.Text = "ST"
		Me.lblStatLabel17.Visible = False
		'
		'lblStatLabel16
		'
		Me.lblStatLabel16.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel16.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel16.Location = New System.Drawing.Point(405, 411)
		Me.lblStatLabel16.Name = "lblStatLabel16"
		Me.lblStatLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel16.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel16.TabIndex = 260
		Me.lblStatLabel16.Text = "ST"
		Me.lblStatLabel16.Visible = False
		'
		'lblStatLabel15
		'
		Me.lblStatLabel15.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel15.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel15.Location = New System.Drawing.Point(379, 411)
		Me.lblStatLabel15.Name = "lblStatLabel15"
		Me.lblStatLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel15.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel15.TabIndex = 259
		Me.lblStatLabel15.Text = "ST"
		Me.lblStatLabel15.Visible = False
		'
		'lblStatLabel14
		'
		Me.lblStatLabel14.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel14.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel14.Location = New System.Drawing.Point(353, 411)
		Me.lblStatLabel14.Name = "lblStatLabel14"
		Me.lblStatLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel14.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel14.TabIndex = 258
		Me.lblStatLabel14.Text = "ST"
		Me.lblStatLabel14.Visible = False
		'
		'lblStatLabel13
		'
		Me.lblStatLabel13.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel13.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel13.Location = New System.Drawing.Point(327, 411)
		Me.lblStatLabel13.Name = "lblStatLabel13"
		Me.lblStatLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel13.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel13.TabIndex = 257
		Me.lblStatLabel13.Text = "ST"
		Me.lblStatLabel13.Visible = False
		'
		'lblStatLabel12
		'
		Me.lblStatLabel12.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel12.Location = New System.Drawing.Point(301, 411)
		Me.lblStatLabel12.Name = "lblStatLabel12"
		Me.lblStatLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel12.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel12.TabIndex = 256
		Me.lblStatLabel12.Text = "ST"
		Me.lblStatLabel12.Visible = False
		'
		'lblStatLabel11
		'
		Me.lblStatLabel11.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel11.Location = New System.Drawing.Point(275, 411)
		Me.lblStatLabel11.Name = "lblStatLabel11"
		Me.lblStatLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel11.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel11.TabIndex = 255
		Me.lblStatLabel11.Text = "ST"
		Me.lblStatLabel11.Visible = False
		'
		'lblStatLabel10
		'
		Me.lblStatLabel10.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel10.Location = New System.Drawing.Point(249, 411)
		Me.lblStatLabel10.Name = "lblStatLabel10"
		Me.lblStatLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel10.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel10.TabIndex = 254
		Me.lblStatLabel10.Text = "ST"
		Me.lblStatLabel10.Visible = False
		'
		'lblStatLabel9
		'
		Me.lblStatLabel9.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel9.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel9.Location = New System.Drawing.Point(223, 411)
		Me.lblStatLabel9.Name = "lblStatLabel9"
		Me.lblStatLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel9.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel9.TabIndex = 253
		Me.lblStatLabel9.Text = "ST"
		Me.lblStatLabel9.Visible = False
		'
		'lblStatLabel8
		'
		Me.lblStatLabel8.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel8.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel8.Location = New System.Drawing.Point(197, 411)
		Me.lblStatLabel8.Name = "lblStatLabel8"
		Me.lblStatLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel8.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel8.TabIndex = 252
		Me.lblStatLabel8.Text = "ST"
		Me.lblStatLabel8.Visible = False
		'
		'lblStatLabel7
		'
		Me.lblStatLabel7.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel7.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel7.Location = New System.Drawing.Point(171, 411)
		Me.lblStatLabel7.Name = "lblStatLabel7"
		Me.lblStatLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel7.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel7.TabIndex = 251
		Me.lblStatLabel7.Text = "ST"
		Me.lblStatLabel7.Visible = False
		'
		'lblStatLabel6
		'
		Me.lblStatLabel6.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel6.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel6.Location = New System.Drawing.Point(145, 411)
		Me.lblStatLabel6.Name = "lblStatLabel6"
		Me.lblStatLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel6.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel6.TabIndex = 250
		Me.lblStatLabel6.Text = "ST"
		Me.lblStatLabel6.Visible = False
		'
		'lblStatLabel5
		'
		Me.lblStatLabel5.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel5.Location = New System.Drawing.Point(119, 411)
		Me.lblStatLabel5.Name = "lblStatLabel5"
		Me.lblStatLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel5.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel5.TabIndex = 249
		Me.lblStatLabel5.Text = "ST"
		Me.lblStatLabel5.Visible = False
		'
		'lblStatLabel4
		'
		Me.lblStatLabel4.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel4.Location = New System.Drawing.Point(93, 411)
		Me.lblStatLabel4.Name = "lblStatLabel4"
		Me.lblStatLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel4.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel4.TabIndex = 248
		Me.lblStatLabel4.Text = "ST"
		Me.lblStatLabel4.Visible = False
		'
		'lblStatLabel3
		'
		Me.lblStatLabel3.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel3.Location = New System.Drawing.Point(67, 411)
		Me.lblStatLabel3.Name = "lblStatLabel3"
		Me.lblStatLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel3.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel3.TabIndex = 247
		Me.lblStatLabel3.Text = "ST"
		Me.lblStatLabel3.Visible = False
		'
		'lblStatLabel2
		'
		Me.lblStatLabel2.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel2.Location = New System.Drawing.Point(41, 411)
		Me.lblStatLabel2.Name = "lblStatLabel2"
		Me.lblStatLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel2.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel2.TabIndex = 246
		Me.lblStatLabel2.Text = "ST"
		Me.lblStatLabel2.Visible = False
		'
		'lblStatLabel1
		'
		Me.lblStatLabel1.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatLabel1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatLabel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatLabel1.Location = New System.Drawing.Point(15, 411)
		Me.lblStatLabel1.Name = "lblStatLabel1"
		Me.lblStatLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatLabel1.Size = New System.Drawing.Size(25, 17)
		Me.lblStatLabel1.TabIndex = 245
		Me.lblStatLabel1.Text = "ST"
		Me.lblStatLabel1.Visible = False
		'
		'lblStatus
		'
		Me.lblStatus.BackColor = System.Drawing.SystemColors.Control
		Me.lblStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStatus.Location = New System.Drawing.Point(12, 352)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatus.Size = New System.Drawing.Size(85, 17)
		Me.lblStatus.TabIndex = 286
		Me.lblStatus.Text = "Status : "
		'
		'lblAge
		'
		Me.lblAge.BackColor = System.Drawing.SystemColors.Control
		Me.lblAge.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAge.Location = New System.Drawing.Point(13, 331)
		Me.lblAge.Name = "lblAge"
		Me.lblAge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAge.Size = New System.Drawing.Size(62, 17)
		Me.lblAge.TabIndex = 285
		Me.lblAge.Text = "Age : "
		'
		'cmdPlayerSalaryRequest
		'
		Me.cmdPlayerSalaryRequest.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlayerSalaryRequest.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPlayerSalaryRequest.Enabled = False
		Me.cmdPlayerSalaryRequest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlayerSalaryRequest.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlayerSalaryRequest.Location = New System.Drawing.Point(7, 372)
		Me.cmdPlayerSalaryRequest.Name = "cmdPlayerSalaryRequest"
		Me.cmdPlayerSalaryRequest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPlayerSalaryRequest.Size = New System.Drawing.Size(143, 24)
		Me.cmdPlayerSalaryRequest.TabIndex = 287
		Me.cmdPlayerSalaryRequest.TabStop = False
		Me.cmdPlayerSalaryRequest.Text = "Player Salary Request"
		Me.cmdPlayerSalaryRequest.UseVisualStyleBackColor = False
		'
		'chkProSalaryInFarm
		'
		Me.chkProSalaryInFarm.BackColor = System.Drawing.SystemColors.Control
		Me.chkProSalaryInFarm.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkProSalaryInFarm.Enabled = False
		Me.chkProSalaryInFarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkProSalaryInFarm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkProSalaryInFarm.Location = New System.Drawing.Point(177, 375)
		Me.chkProSalaryInFarm.Name = "chkProSalaryInFarm"
		Me.chkProSalaryInFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkProSalaryInFarm.Size = New System.Drawing.Size(279, 18)
		Me.chkProSalaryInFarm.TabIndex = 292
		Me.chkProSalaryInFarm.Text = "Pro Salary in Farm / 1 Way Contract"
		Me.chkProSalaryInFarm.UseVisualStyleBackColor = False
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(177, 332)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(281, 13)
		Me.Label8.TabIndex = 291
		Me.Label8.Text = "Players current settings - Modified if necessary  :"
		'
		'chkCanPlayPro
		'
		Me.chkCanPlayPro.BackColor = System.Drawing.SystemColors.Control
		Me.chkCanPlayPro.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkCanPlayPro.Enabled = False
		Me.chkCanPlayPro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkCanPlayPro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCanPlayPro.Location = New System.Drawing.Point(177, 352)
		Me.chkCanPlayPro.Name = "chkCanPlayPro"
		Me.chkCanPlayPro.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkCanPlayPro.Size = New System.Drawing.Size(94, 18)
		Me.chkCanPlayPro.TabIndex = 288
		Me.chkCanPlayPro.Text = "Can Play Pro"
		Me.chkCanPlayPro.UseVisualStyleBackColor = False
		'
		'chkCanPlayFarm
		'
		Me.chkCanPlayFarm.BackColor = System.Drawing.SystemColors.Control
		Me.chkCanPlayFarm.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkCanPlayFarm.Enabled = False
		Me.chkCanPlayFarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkCanPlayFarm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCanPlayFarm.Location = New System.Drawing.Point(277, 352)
		Me.chkCanPlayFarm.Name = "chkCanPlayFarm"
		Me.chkCanPlayFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkCanPlayFarm.Size = New System.Drawing.Size(103, 18)
		Me.chkCanPlayFarm.TabIndex = 289
		Me.chkCanPlayFarm.Text = "Can Play Farm"
		Me.chkCanPlayFarm.UseVisualStyleBackColor = False
		'
		'chkNoTrade
		'
		Me.chkNoTrade.BackColor = System.Drawing.SystemColors.Control
		Me.chkNoTrade.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkNoTrade.Enabled = False
		Me.chkNoTrade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkNoTrade.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkNoTrade.Location = New System.Drawing.Point(386, 352)
		Me.chkNoTrade.Name = "chkNoTrade"
		Me.chkNoTrade.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkNoTrade.Size = New System.Drawing.Size(75, 18)
		Me.chkNoTrade.TabIndex = 290
		Me.chkNoTrade.Text = "No Trade"
		Me.chkNoTrade.UseVisualStyleBackColor = False
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label20.Location = New System.Drawing.Point(10, 325)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(500, 1)
		Me.Label20.TabIndex = 293
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(11, 400)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(500, 1)
		Me.Label1.TabIndex = 294
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(11, 453)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(500, 1)
		Me.Label6.TabIndex = 295
		'
		'chkOnlyShowOtherTeamUFAPlayers
		'
		Me.chkOnlyShowOtherTeamUFAPlayers.BackColor = System.Drawing.SystemColors.Control
		Me.chkOnlyShowOtherTeamUFAPlayers.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkOnlyShowOtherTeamUFAPlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOnlyShowOtherTeamUFAPlayers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOnlyShowOtherTeamUFAPlayers.Location = New System.Drawing.Point(5, 304)
		Me.chkOnlyShowOtherTeamUFAPlayers.Name = "chkOnlyShowOtherTeamUFAPlayers"
		Me.chkOnlyShowOtherTeamUFAPlayers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOnlyShowOtherTeamUFAPlayers.Size = New System.Drawing.Size(275, 18)
		Me.chkOnlyShowOtherTeamUFAPlayers.TabIndex = 296
		Me.chkOnlyShowOtherTeamUFAPlayers.Text = "Only show other team UFA players"
		Me.chkOnlyShowOtherTeamUFAPlayers.UseVisualStyleBackColor = False
		'
		'ClientfrmFreeAgent
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(517, 495)
		Me.Controls.Add(Me.chkOnlyShowOtherTeamUFAPlayers)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.chkProSalaryInFarm)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.chkCanPlayPro)
		Me.Controls.Add(Me.chkCanPlayFarm)
		Me.Controls.Add(Me.chkNoTrade)
		Me.Controls.Add(Me.cmdPlayerSalaryRequest)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.lblAge)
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
		Me.Controls.Add(Me.lblStatLabel18)
		Me.Controls.Add(Me.lblStatLabel17)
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
		Me.Controls.Add(Me.cmdSearch)
		Me.Controls.Add(Me.cmdReset)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.chkShowPlayerWithOffer)
		Me.Controls.Add(Me.txtOffer)
		Me.Controls.Add(Me.lstPlayers)
		Me.Controls.Add(Me.txtDuration)
		Me.Controls.Add(Me.txtBonus)
		Me.Controls.Add(Me.txtComment)
		Me.Controls.Add(Me.lblMaxOffer)
		Me.Controls.Add(Me.lblPlayer)
		Me.Controls.Add(Me.lblInfo)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.lblTeam)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "ClientfrmFreeAgent"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "ClientfrmFreeAgent"
		Me.ResumeLayout(False)
		Me.PerformLayout()

End Sub
	Public WithEvents cmdSearch As System.Windows.Forms.Button
	Public WithEvents cmdReset As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents lblStat17 As System.Windows.Forms.Label
	Public WithEvents lblStat18 As System.Windows.Forms.Label
	Public WithEvents lblStat14 As System.Windows.Forms.Label
	Public WithEvents lblStat15 As System.Windows.Forms.Label
	Public WithEvents lblStat16 As System.Windows.Forms.Label
	Public WithEvents lblStat9 As System.Windows.Forms.Label
	Public WithEvents lblStat10 As System.Windows.Forms.Label
	Public WithEvents lblStat11 As System.Windows.Forms.Label
	Public WithEvents lblStat12 As System.Windows.Forms.Label
	Public WithEvents lblStat13 As System.Windows.Forms.Label
	Public WithEvents lblStat4 As System.Windows.Forms.Label
	Public WithEvents lblStat5 As System.Windows.Forms.Label
	Public WithEvents lblStat6 As System.Windows.Forms.Label
	Public WithEvents lblStat7 As System.Windows.Forms.Label
	Public WithEvents lblStat8 As System.Windows.Forms.Label
	Public WithEvents lblStat3 As System.Windows.Forms.Label
	Public WithEvents lblStat2 As System.Windows.Forms.Label
	Public WithEvents lblStat1 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel18 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel17 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel16 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel15 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel14 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel13 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel12 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel11 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel10 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel9 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel8 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel7 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel6 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel5 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel4 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel3 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel2 As System.Windows.Forms.Label
	Public WithEvents lblStatLabel1 As System.Windows.Forms.Label
	Public WithEvents lblStatus As System.Windows.Forms.Label
	Public WithEvents lblAge As System.Windows.Forms.Label
	Public WithEvents cmdPlayerSalaryRequest As System.Windows.Forms.Button
	Public WithEvents chkProSalaryInFarm As System.Windows.Forms.CheckBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents chkCanPlayPro As System.Windows.Forms.CheckBox
	Public WithEvents chkCanPlayFarm As System.Windows.Forms.CheckBox
	Public WithEvents chkNoTrade As System.Windows.Forms.CheckBox
	Public WithEvents Label20 As Label
	Public WithEvents Label1 As Label
	Public WithEvents Label6 As Label
	Public WithEvents chkOnlyShowOtherTeamUFAPlayers As CheckBox
#End Region
End Class
