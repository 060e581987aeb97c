<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeam
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeam))
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.lblCoach = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblConferencePro = New System.Windows.Forms.Label()
        Me.lblDivisionPro = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTeamName = New System.Windows.Forms.Label()
        Me.cmdFireFarm = New System.Windows.Forms.Button()
        Me.cmdFirePro = New System.Windows.Forms.Button()
        Me.txtFarmMorale = New System.Windows.Forms.TextBox()
        Me.txtProMorale = New System.Windows.Forms.TextBox()
        Me.cmdLoadFile = New System.Windows.Forms.Button()
        Me.cmdSaveToFile = New System.Windows.Forms.Button()
        Me.cmdPassword = New System.Windows.Forms.Button()
        Me.cmdFarmChangeCoach = New System.Windows.Forms.Button()
        Me.txtFarmTeamName = New System.Windows.Forms.TextBox()
        Me.txtFarmAbbre = New System.Windows.Forms.TextBox()
        Me.cmdFarmLines = New System.Windows.Forms.Button()
        Me.cmdProspect = New System.Windows.Forms.Button()
        Me.CmdRoster = New System.Windows.Forms.Button()
        Me.cmdLines = New System.Windows.Forms.Button()
        Me.txtProCity = New System.Windows.Forms.TextBox()
        Me.cmdChangeCoach = New System.Windows.Forms.Button()
        Me.txtMessenger = New System.Windows.Forms.TextBox()
        Me.txtGm = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtAbbre = New System.Windows.Forms.TextBox()
        Me.txtTeamName = New System.Windows.Forms.TextBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblLoadLine = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblFarmCoach = New System.Windows.Forms.Label()
        Me.cmdFinance = New System.Windows.Forms.Button()
        Me.txtArena = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblConferenceFarm = New System.Windows.Forms.Label()
        Me.lblDivisionFarm = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtFarmCity = New System.Windows.Forms.TextBox()
        Me.chkFullFarm = New System.Windows.Forms.CheckBox()
        Me.cmdCreateManualTeamHistory = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmdResetProStats = New System.Windows.Forms.Button()
        Me.cmdResetFarmStats = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.cmdFreeAgents = New System.Windows.Forms.Button()
        Me.cmdDraftList = New System.Windows.Forms.Button()
        Me.lblProTeamOverall = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblFarmTeamOverall = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdResetNumberLoadLine = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdTeamNews = New System.Windows.Forms.Button()
        Me.txtProTeamThemeID = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtFarmTeamThemeID = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(7, 378)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(100, 20)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "Team Name :"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(6, 438)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(140, 20)
        Me.Label13.TabIndex = 120
        Me.Label13.Text = "Team Abbreviation :"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(11, 340)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(470, 1)
        Me.Line2.TabIndex = 149
        '
        'lblCoach
        '
        Me.lblCoach.BackColor = System.Drawing.SystemColors.Control
        Me.lblCoach.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoach.Location = New System.Drawing.Point(67, 282)
        Me.lblCoach.Name = "lblCoach"
        Me.lblCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoach.Size = New System.Drawing.Size(280, 16)
        Me.lblCoach.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(6, 502)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(60, 20)
        Me.Label15.TabIndex = 102
        Me.Label15.Text = "Coach :"
        '
        'lblConferencePro
        '
        Me.lblConferencePro.BackColor = System.Drawing.SystemColors.Control
        Me.lblConferencePro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConferencePro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConferencePro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConferencePro.Location = New System.Drawing.Point(329, 77)
        Me.lblConferencePro.Name = "lblConferencePro"
        Me.lblConferencePro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConferencePro.Size = New System.Drawing.Size(145, 15)
        Me.lblConferencePro.TabIndex = 100
        Me.lblConferencePro.Text = "Conference"
        '
        'lblDivisionPro
        '
        Me.lblDivisionPro.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivisionPro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivisionPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDivisionPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivisionPro.Location = New System.Drawing.Point(82, 77)
        Me.lblDivisionPro.Name = "lblDivisionPro"
        Me.lblDivisionPro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivisionPro.Size = New System.Drawing.Size(145, 15)
        Me.lblDivisionPro.TabIndex = 99
        Me.lblDivisionPro.Text = "Division"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(237, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Conference :"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(7, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(72, 20)
        Me.Label10.TabIndex = 95
        Me.Label10.Text = "Division :"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(7, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(108, 20)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "Messenger ID :"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(7, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "General Manager :"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(7, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(57, 20)
        Me.Label5.TabIndex = 90
        Me.Label5.Text = "Email :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(43, 20)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "City :"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(7, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(140, 20)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Team Abbreviation :"
        '
        'lblTeamName
        '
        Me.lblTeamName.BackColor = System.Drawing.SystemColors.Control
        Me.lblTeamName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeamName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTeamName.Location = New System.Drawing.Point(5, 9)
        Me.lblTeamName.Name = "lblTeamName"
        Me.lblTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTeamName.Size = New System.Drawing.Size(467, 25)
        Me.lblTeamName.TabIndex = 82
        Me.lblTeamName.Text = "Pro Name : "
        '
        'cmdFireFarm
        '
        Me.cmdFireFarm.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFireFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFireFarm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFireFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFireFarm.Location = New System.Drawing.Point(429, 500)
        Me.cmdFireFarm.Name = "cmdFireFarm"
        Me.cmdFireFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFireFarm.Size = New System.Drawing.Size(45, 25)
        Me.cmdFireFarm.TabIndex = 20
        Me.cmdFireFarm.Text = "Fire"
        Me.cmdFireFarm.UseVisualStyleBackColor = False
        '
        'cmdFirePro
        '
        Me.cmdFirePro.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFirePro.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFirePro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirePro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFirePro.Location = New System.Drawing.Point(430, 276)
        Me.cmdFirePro.Name = "cmdFirePro"
        Me.cmdFirePro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFirePro.Size = New System.Drawing.Size(45, 25)
        Me.cmdFirePro.TabIndex = 10
        Me.cmdFirePro.Text = "Fire"
        Me.cmdFirePro.UseVisualStyleBackColor = False
        '
        'txtFarmMorale
        '
        Me.txtFarmMorale.AcceptsReturn = True
        Me.txtFarmMorale.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmMorale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmMorale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmMorale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmMorale.Location = New System.Drawing.Point(431, 440)
        Me.txtFarmMorale.MaxLength = 2
        Me.txtFarmMorale.Name = "txtFarmMorale"
        Me.txtFarmMorale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmMorale.Size = New System.Drawing.Size(41, 22)
        Me.txtFarmMorale.TabIndex = 15
        '
        'txtProMorale
        '
        Me.txtProMorale.AcceptsReturn = True
        Me.txtProMorale.BackColor = System.Drawing.SystemColors.Window
        Me.txtProMorale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProMorale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProMorale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProMorale.Location = New System.Drawing.Point(433, 101)
        Me.txtProMorale.MaxLength = 2
        Me.txtProMorale.Name = "txtProMorale"
        Me.txtProMorale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProMorale.Size = New System.Drawing.Size(41, 22)
        Me.txtProMorale.TabIndex = 2
        '
        'cmdLoadFile
        '
        Me.cmdLoadFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadFile.Location = New System.Drawing.Point(488, 12)
        Me.cmdLoadFile.Name = "cmdLoadFile"
        Me.cmdLoadFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadFile.Size = New System.Drawing.Size(123, 26)
        Me.cmdLoadFile.TabIndex = 21
        Me.cmdLoadFile.Text = "Load File"
        Me.cmdLoadFile.UseVisualStyleBackColor = False
        '
        'cmdSaveToFile
        '
        Me.cmdSaveToFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveToFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveToFile.Enabled = False
        Me.cmdSaveToFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveToFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveToFile.Location = New System.Drawing.Point(488, 42)
        Me.cmdSaveToFile.Name = "cmdSaveToFile"
        Me.cmdSaveToFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveToFile.Size = New System.Drawing.Size(123, 26)
        Me.cmdSaveToFile.TabIndex = 22
        Me.cmdSaveToFile.Text = "Save to File"
        Me.cmdSaveToFile.UseVisualStyleBackColor = False
        '
        'cmdPassword
        '
        Me.cmdPassword.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPassword.Location = New System.Drawing.Point(358, 307)
        Me.cmdPassword.Name = "cmdPassword"
        Me.cmdPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPassword.Size = New System.Drawing.Size(117, 25)
        Me.cmdPassword.TabIndex = 12
        Me.cmdPassword.Text = "Password"
        Me.cmdPassword.UseVisualStyleBackColor = False
        '
        'cmdFarmChangeCoach
        '
        Me.cmdFarmChangeCoach.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFarmChangeCoach.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFarmChangeCoach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFarmChangeCoach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFarmChangeCoach.Location = New System.Drawing.Point(353, 500)
        Me.cmdFarmChangeCoach.Name = "cmdFarmChangeCoach"
        Me.cmdFarmChangeCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFarmChangeCoach.Size = New System.Drawing.Size(73, 25)
        Me.cmdFarmChangeCoach.TabIndex = 19
        Me.cmdFarmChangeCoach.Text = "Change"
        Me.cmdFarmChangeCoach.UseVisualStyleBackColor = False
        '
        'txtFarmTeamName
        '
        Me.txtFarmTeamName.AcceptsReturn = True
        Me.txtFarmTeamName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmTeamName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmTeamName.Enabled = False
        Me.txtFarmTeamName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmTeamName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmTeamName.Location = New System.Drawing.Point(108, 377)
        Me.txtFarmTeamName.MaxLength = 40
        Me.txtFarmTeamName.Name = "txtFarmTeamName"
        Me.txtFarmTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmTeamName.Size = New System.Drawing.Size(365, 22)
        Me.txtFarmTeamName.TabIndex = 13
        '
        'txtFarmAbbre
        '
        Me.txtFarmAbbre.AcceptsReturn = True
        Me.txtFarmAbbre.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmAbbre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmAbbre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmAbbre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmAbbre.Location = New System.Drawing.Point(147, 435)
        Me.txtFarmAbbre.MaxLength = 3
        Me.txtFarmAbbre.Name = "txtFarmAbbre"
        Me.txtFarmAbbre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmAbbre.Size = New System.Drawing.Size(41, 22)
        Me.txtFarmAbbre.TabIndex = 14
        '
        'cmdFarmLines
        '
        Me.cmdFarmLines.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFarmLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFarmLines.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFarmLines.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFarmLines.Location = New System.Drawing.Point(488, 456)
        Me.cmdFarmLines.Name = "cmdFarmLines"
        Me.cmdFarmLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFarmLines.Size = New System.Drawing.Size(123, 26)
        Me.cmdFarmLines.TabIndex = 32
        Me.cmdFarmLines.Text = "Farm Lines"
        Me.cmdFarmLines.UseVisualStyleBackColor = False
        '
        'cmdProspect
        '
        Me.cmdProspect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdProspect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdProspect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProspect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProspect.Location = New System.Drawing.Point(488, 149)
        Me.cmdProspect.Name = "cmdProspect"
        Me.cmdProspect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdProspect.Size = New System.Drawing.Size(123, 26)
        Me.cmdProspect.TabIndex = 25
        Me.cmdProspect.Text = "Prospect"
        Me.cmdProspect.UseVisualStyleBackColor = False
        '
        'CmdRoster
        '
        Me.CmdRoster.BackColor = System.Drawing.SystemColors.Control
        Me.CmdRoster.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdRoster.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRoster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdRoster.Location = New System.Drawing.Point(491, 269)
        Me.CmdRoster.Name = "CmdRoster"
        Me.CmdRoster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdRoster.Size = New System.Drawing.Size(123, 26)
        Me.CmdRoster.TabIndex = 28
        Me.CmdRoster.Text = "Roster"
        Me.CmdRoster.UseVisualStyleBackColor = False
        '
        'cmdLines
        '
        Me.cmdLines.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLines.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLines.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLines.Location = New System.Drawing.Point(491, 304)
        Me.cmdLines.Name = "cmdLines"
        Me.cmdLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLines.Size = New System.Drawing.Size(123, 26)
        Me.cmdLines.TabIndex = 29
        Me.cmdLines.Text = "Lines"
        Me.cmdLines.UseVisualStyleBackColor = False
        '
        'txtProCity
        '
        Me.txtProCity.AcceptsReturn = True
        Me.txtProCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtProCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProCity.Location = New System.Drawing.Point(69, 221)
        Me.txtProCity.MaxLength = 40
        Me.txtProCity.Name = "txtProCity"
        Me.txtProCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProCity.Size = New System.Drawing.Size(275, 22)
        Me.txtProCity.TabIndex = 6
        '
        'cmdChangeCoach
        '
        Me.cmdChangeCoach.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChangeCoach.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChangeCoach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChangeCoach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChangeCoach.Location = New System.Drawing.Point(353, 276)
        Me.cmdChangeCoach.Name = "cmdChangeCoach"
        Me.cmdChangeCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChangeCoach.Size = New System.Drawing.Size(73, 25)
        Me.cmdChangeCoach.TabIndex = 9
        Me.cmdChangeCoach.Text = "Change"
        Me.cmdChangeCoach.UseVisualStyleBackColor = False
        '
        'txtMessenger
        '
        Me.txtMessenger.AcceptsReturn = True
        Me.txtMessenger.BackColor = System.Drawing.SystemColors.Window
        Me.txtMessenger.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessenger.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessenger.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessenger.Location = New System.Drawing.Point(126, 191)
        Me.txtMessenger.MaxLength = 40
        Me.txtMessenger.Name = "txtMessenger"
        Me.txtMessenger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessenger.Size = New System.Drawing.Size(348, 22)
        Me.txtMessenger.TabIndex = 5
        '
        'txtGm
        '
        Me.txtGm.AcceptsReturn = True
        Me.txtGm.BackColor = System.Drawing.SystemColors.Window
        Me.txtGm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGm.Location = New System.Drawing.Point(150, 130)
        Me.txtGm.MaxLength = 40
        Me.txtGm.Name = "txtGm"
        Me.txtGm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGm.Size = New System.Drawing.Size(324, 22)
        Me.txtGm.TabIndex = 3
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Location = New System.Drawing.Point(85, 161)
        Me.txtEmail.MaxLength = 40
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmail.Size = New System.Drawing.Size(389, 22)
        Me.txtEmail.TabIndex = 4
        '
        'txtAbbre
        '
        Me.txtAbbre.AcceptsReturn = True
        Me.txtAbbre.BackColor = System.Drawing.SystemColors.Window
        Me.txtAbbre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAbbre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbbre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAbbre.Location = New System.Drawing.Point(147, 100)
        Me.txtAbbre.MaxLength = 3
        Me.txtAbbre.Name = "txtAbbre"
        Me.txtAbbre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAbbre.Size = New System.Drawing.Size(41, 22)
        Me.txtAbbre.TabIndex = 1
        '
        'txtTeamName
        '
        Me.txtTeamName.AcceptsReturn = True
        Me.txtTeamName.BackColor = System.Drawing.SystemColors.Window
        Me.txtTeamName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeamName.Enabled = False
        Me.txtTeamName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTeamName.Location = New System.Drawing.Point(108, 43)
        Me.txtTeamName.MaxLength = 40
        Me.txtTeamName.Name = "txtTeamName"
        Me.txtTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTeamName.Size = New System.Drawing.Size(365, 22)
        Me.txtTeamName.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(488, 499)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 26)
        Me.cmdExit.TabIndex = 33
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(7, 311)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(163, 18)
        Me.Label22.TabIndex = 141
        Me.Label22.Text = "Number of Load Lines :"
        '
        'lblLoadLine
        '
        Me.lblLoadLine.BackColor = System.Drawing.SystemColors.Control
        Me.lblLoadLine.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLoadLine.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoadLine.Location = New System.Drawing.Point(183, 311)
        Me.lblLoadLine.Name = "lblLoadLine"
        Me.lblLoadLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLoadLine.Size = New System.Drawing.Size(43, 15)
        Me.lblLoadLine.TabIndex = 140
        Me.lblLoadLine.Text = "0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(350, 440)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = " Morale :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(367, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 18)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "Morale :"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(5, 351)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(112, 20)
        Me.Label26.TabIndex = 131
        Me.Label26.Text = "Farm Team :"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(7, 281)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(60, 20)
        Me.Label24.TabIndex = 130
        Me.Label24.Text = "Coach :"
        '
        'lblFarmCoach
        '
        Me.lblFarmCoach.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmCoach.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmCoach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmCoach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmCoach.Location = New System.Drawing.Point(64, 502)
        Me.lblFarmCoach.Name = "lblFarmCoach"
        Me.lblFarmCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmCoach.Size = New System.Drawing.Size(280, 16)
        Me.lblFarmCoach.TabIndex = 18
        '
        'cmdFinance
        '
        Me.cmdFinance.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinance.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinance.Location = New System.Drawing.Point(488, 119)
        Me.cmdFinance.Name = "cmdFinance"
        Me.cmdFinance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinance.Size = New System.Drawing.Size(123, 26)
        Me.cmdFinance.TabIndex = 24
        Me.cmdFinance.Text = "Finance"
        Me.cmdFinance.UseVisualStyleBackColor = False
        '
        'txtArena
        '
        Me.txtArena.AcceptsReturn = True
        Me.txtArena.BackColor = System.Drawing.SystemColors.Window
        Me.txtArena.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArena.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArena.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArena.Location = New System.Drawing.Point(115, 251)
        Me.txtArena.MaxLength = 40
        Me.txtArena.Name = "txtArena"
        Me.txtArena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArena.Size = New System.Drawing.Size(201, 22)
        Me.txtArena.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(7, 251)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(92, 20)
        Me.Label9.TabIndex = 152
        Me.Label9.Text = "Arena Name:"
        '
        'lblConferenceFarm
        '
        Me.lblConferenceFarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblConferenceFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConferenceFarm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConferenceFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConferenceFarm.Location = New System.Drawing.Point(328, 408)
        Me.lblConferenceFarm.Name = "lblConferenceFarm"
        Me.lblConferenceFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConferenceFarm.Size = New System.Drawing.Size(145, 15)
        Me.lblConferenceFarm.TabIndex = 156
        Me.lblConferenceFarm.Text = "Conference"
        '
        'lblDivisionFarm
        '
        Me.lblDivisionFarm.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivisionFarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivisionFarm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDivisionFarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivisionFarm.Location = New System.Drawing.Point(81, 408)
        Me.lblDivisionFarm.Name = "lblDivisionFarm"
        Me.lblDivisionFarm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivisionFarm.Size = New System.Drawing.Size(145, 15)
        Me.lblDivisionFarm.TabIndex = 12
        Me.lblDivisionFarm.Text = "Division"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(236, 408)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(96, 20)
        Me.Label17.TabIndex = 154
        Me.Label17.Text = "Conference :"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(6, 408)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(72, 20)
        Me.Label19.TabIndex = 153
        Me.Label19.Text = "Division :"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(481, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1, 525)
        Me.Label12.TabIndex = 173
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(481, 422)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 1)
        Me.Label14.TabIndex = 215
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label21.Location = New System.Drawing.Point(481, 339)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 1)
        Me.Label21.TabIndex = 216
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(481, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(130, 1)
        Me.Label23.TabIndex = 217
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(481, 261)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 1)
        Me.Label25.TabIndex = 218
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(7, 468)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(43, 20)
        Me.Label27.TabIndex = 219
        Me.Label27.Text = "City :"
        '
        'txtFarmCity
        '
        Me.txtFarmCity.AcceptsReturn = True
        Me.txtFarmCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmCity.Location = New System.Drawing.Point(69, 470)
        Me.txtFarmCity.MaxLength = 40
        Me.txtFarmCity.Name = "txtFarmCity"
        Me.txtFarmCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmCity.Size = New System.Drawing.Size(275, 22)
        Me.txtFarmCity.TabIndex = 16
        '
        'chkFullFarm
        '
        Me.chkFullFarm.AutoSize = True
        Me.chkFullFarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFullFarm.Location = New System.Drawing.Point(497, 430)
        Me.chkFullFarm.Name = "chkFullFarm"
        Me.chkFullFarm.Size = New System.Drawing.Size(91, 20)
        Me.chkFullFarm.TabIndex = 27
        Me.chkFullFarm.Text = "Full Farm"
        Me.chkFullFarm.UseVisualStyleBackColor = True
        '
        'cmdCreateManualTeamHistory
        '
        Me.cmdCreateManualTeamHistory.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreateManualTeamHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreateManualTeamHistory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreateManualTeamHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreateManualTeamHistory.Location = New System.Drawing.Point(488, 209)
        Me.cmdCreateManualTeamHistory.Name = "cmdCreateManualTeamHistory"
        Me.cmdCreateManualTeamHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreateManualTeamHistory.Size = New System.Drawing.Size(123, 45)
        Me.cmdCreateManualTeamHistory.TabIndex = 27
        Me.cmdCreateManualTeamHistory.Text = "Create Manual Team History"
        Me.cmdCreateManualTeamHistory.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(481, 488)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(130, 1)
        Me.Label28.TabIndex = 223
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(7, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(100, 20)
        Me.Label29.TabIndex = 224
        Me.Label29.Text = "Team Name :"
        '
        'cmdResetProStats
        '
        Me.cmdResetProStats.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResetProStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetProStats.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetProStats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetProStats.Location = New System.Drawing.Point(488, 351)
        Me.cmdResetProStats.Name = "cmdResetProStats"
        Me.cmdResetProStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetProStats.Size = New System.Drawing.Size(123, 26)
        Me.cmdResetProStats.TabIndex = 30
        Me.cmdResetProStats.Text = "Reset Pro Stats"
        Me.cmdResetProStats.UseVisualStyleBackColor = False
        '
        'cmdResetFarmStats
        '
        Me.cmdResetFarmStats.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResetFarmStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetFarmStats.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetFarmStats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetFarmStats.Location = New System.Drawing.Point(488, 386)
        Me.cmdResetFarmStats.Name = "cmdResetFarmStats"
        Me.cmdResetFarmStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetFarmStats.Size = New System.Drawing.Size(123, 26)
        Me.cmdResetFarmStats.TabIndex = 31
        Me.cmdResetFarmStats.Text = "Reset Farm Stats"
        Me.cmdResetFarmStats.UseVisualStyleBackColor = False
        '
        'cmdFreeAgents
        '
        Me.cmdFreeAgents.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFreeAgents.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFreeAgents.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFreeAgents.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFreeAgents.Location = New System.Drawing.Point(489, 179)
        Me.cmdFreeAgents.Name = "cmdFreeAgents"
        Me.cmdFreeAgents.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFreeAgents.Size = New System.Drawing.Size(123, 26)
        Me.cmdFreeAgents.TabIndex = 26
        Me.cmdFreeAgents.Text = "Free Agents"
        Me.cmdFreeAgents.UseVisualStyleBackColor = False
        Me.cmdFreeAgents.Visible = False
        '
        'cmdDraftList
        '
        Me.cmdDraftList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDraftList.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDraftList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDraftList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDraftList.Location = New System.Drawing.Point(488, 209)
        Me.cmdDraftList.Name = "cmdDraftList"
        Me.cmdDraftList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDraftList.Size = New System.Drawing.Size(123, 44)
        Me.cmdDraftList.TabIndex = 226
        Me.cmdDraftList.Text = "Draft List"
        Me.cmdDraftList.UseVisualStyleBackColor = False
        Me.cmdDraftList.Visible = False
        '
        'lblProTeamOverall
        '
        Me.lblProTeamOverall.BackColor = System.Drawing.SystemColors.Control
        Me.lblProTeamOverall.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProTeamOverall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProTeamOverall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProTeamOverall.Location = New System.Drawing.Point(303, 103)
        Me.lblProTeamOverall.Name = "lblProTeamOverall"
        Me.lblProTeamOverall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProTeamOverall.Size = New System.Drawing.Size(58, 15)
        Me.lblProTeamOverall.TabIndex = 228
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(194, 103)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(103, 20)
        Me.Label18.TabIndex = 227
        Me.Label18.Text = "Team Overall : "
        '
        'lblFarmTeamOverall
        '
        Me.lblFarmTeamOverall.BackColor = System.Drawing.SystemColors.Control
        Me.lblFarmTeamOverall.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFarmTeamOverall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmTeamOverall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFarmTeamOverall.Location = New System.Drawing.Point(302, 438)
        Me.lblFarmTeamOverall.Name = "lblFarmTeamOverall"
        Me.lblFarmTeamOverall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFarmTeamOverall.Size = New System.Drawing.Size(58, 15)
        Me.lblFarmTeamOverall.TabIndex = 230
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(194, 437)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(103, 20)
        Me.Label20.TabIndex = 229
        Me.Label20.Text = "Team Overall : "
        '
        'cmdResetNumberLoadLine
        '
        Me.cmdResetNumberLoadLine.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResetNumberLoadLine.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetNumberLoadLine.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetNumberLoadLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetNumberLoadLine.Location = New System.Drawing.Point(232, 306)
        Me.cmdResetNumberLoadLine.Name = "cmdResetNumberLoadLine"
        Me.cmdResetNumberLoadLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetNumberLoadLine.Size = New System.Drawing.Size(65, 26)
        Me.cmdResetNumberLoadLine.TabIndex = 11
        Me.cmdResetNumberLoadLine.Text = "Reset #"
        Me.cmdResetNumberLoadLine.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(484, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 1)
        Me.Label1.TabIndex = 232
        '
        'cmdTeamNews
        '
        Me.cmdTeamNews.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTeamNews.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTeamNews.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTeamNews.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTeamNews.Location = New System.Drawing.Point(489, 79)
        Me.cmdTeamNews.Name = "cmdTeamNews"
        Me.cmdTeamNews.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTeamNews.Size = New System.Drawing.Size(123, 26)
        Me.cmdTeamNews.TabIndex = 23
        Me.cmdTeamNews.Text = "Team News"
        Me.cmdTeamNews.UseVisualStyleBackColor = False
        '
        'txtProTeamThemeID
        '
        Me.txtProTeamThemeID.AcceptsReturn = True
        Me.txtProTeamThemeID.BackColor = System.Drawing.SystemColors.Window
        Me.txtProTeamThemeID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProTeamThemeID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProTeamThemeID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProTeamThemeID.Location = New System.Drawing.Point(433, 221)
        Me.txtProTeamThemeID.MaxLength = 4
        Me.txtProTeamThemeID.Name = "txtProTeamThemeID"
        Me.txtProTeamThemeID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProTeamThemeID.Size = New System.Drawing.Size(41, 22)
        Me.txtProTeamThemeID.TabIndex = 7
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(352, 221)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(80, 18)
        Me.Label30.TabIndex = 235
        Me.Label30.Text = "Theme # :"
        '
        'txtFarmTeamThemeID
        '
        Me.txtFarmTeamThemeID.AcceptsReturn = True
        Me.txtFarmTeamThemeID.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarmTeamThemeID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarmTeamThemeID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmTeamThemeID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarmTeamThemeID.Location = New System.Drawing.Point(433, 470)
        Me.txtFarmTeamThemeID.MaxLength = 4
        Me.txtFarmTeamThemeID.Name = "txtFarmTeamThemeID"
        Me.txtFarmTeamThemeID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarmTeamThemeID.Size = New System.Drawing.Size(41, 22)
        Me.txtFarmTeamThemeID.TabIndex = 17
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(352, 470)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(80, 18)
        Me.Label31.TabIndex = 237
        Me.Label31.Text = "Theme # :"
        '
        'frmTeam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 538)
        Me.Controls.Add(Me.txtFarmTeamThemeID)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtProTeamThemeID)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cmdTeamNews)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdResetNumberLoadLine)
        Me.Controls.Add(Me.lblFarmTeamOverall)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblProTeamOverall)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmdResetProStats)
        Me.Controls.Add(Me.cmdResetFarmStats)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.cmdCreateManualTeamHistory)
        Me.Controls.Add(Me.chkFullFarm)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtFarmCity)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblConferenceFarm)
        Me.Controls.Add(Me.lblDivisionFarm)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtArena)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdFinance)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.lblCoach)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblConferencePro)
        Me.Controls.Add(Me.lblDivisionPro)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTeamName)
        Me.Controls.Add(Me.cmdFireFarm)
        Me.Controls.Add(Me.cmdFirePro)
        Me.Controls.Add(Me.txtFarmMorale)
        Me.Controls.Add(Me.txtProMorale)
        Me.Controls.Add(Me.cmdLoadFile)
        Me.Controls.Add(Me.cmdSaveToFile)
        Me.Controls.Add(Me.cmdPassword)
        Me.Controls.Add(Me.cmdFarmChangeCoach)
        Me.Controls.Add(Me.txtFarmTeamName)
        Me.Controls.Add(Me.txtFarmAbbre)
        Me.Controls.Add(Me.cmdFarmLines)
        Me.Controls.Add(Me.cmdProspect)
        Me.Controls.Add(Me.CmdRoster)
        Me.Controls.Add(Me.cmdLines)
        Me.Controls.Add(Me.txtProCity)
        Me.Controls.Add(Me.cmdChangeCoach)
        Me.Controls.Add(Me.txtMessenger)
        Me.Controls.Add(Me.txtGm)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtAbbre)
        Me.Controls.Add(Me.txtTeamName)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lblLoadLine)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.lblFarmCoach)
        Me.Controls.Add(Me.cmdFreeAgents)
        Me.Controls.Add(Me.cmdDraftList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTeam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents lblCoach As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents lblConferencePro As System.Windows.Forms.Label
    Public WithEvents lblDivisionPro As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblTeamName As System.Windows.Forms.Label
	Public WithEvents cmdFireFarm As System.Windows.Forms.Button
    Public WithEvents cmdFirePro As System.Windows.Forms.Button
    Public WithEvents txtFarmMorale As System.Windows.Forms.TextBox
    Public WithEvents txtProMorale As System.Windows.Forms.TextBox
    Public WithEvents cmdLoadFile As System.Windows.Forms.Button
    Public WithEvents cmdSaveToFile As System.Windows.Forms.Button
    Public WithEvents cmdPassword As System.Windows.Forms.Button
    Public WithEvents cmdFarmChangeCoach As System.Windows.Forms.Button
    Public WithEvents txtFarmTeamName As System.Windows.Forms.TextBox
    Public WithEvents txtFarmAbbre As System.Windows.Forms.TextBox
    Public WithEvents cmdFarmLines As System.Windows.Forms.Button
    Public WithEvents cmdProspect As System.Windows.Forms.Button
    Public WithEvents CmdRoster As System.Windows.Forms.Button
    Public WithEvents cmdLines As System.Windows.Forms.Button
    Public WithEvents txtProCity As System.Windows.Forms.TextBox
    Public WithEvents cmdChangeCoach As System.Windows.Forms.Button
    Public WithEvents txtMessenger As System.Windows.Forms.TextBox
    Public WithEvents txtGm As System.Windows.Forms.TextBox
    Public WithEvents txtEmail As System.Windows.Forms.TextBox
    Public WithEvents txtAbbre As System.Windows.Forms.TextBox
    Public WithEvents txtTeamName As System.Windows.Forms.TextBox
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents lblLoadLine As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents lblFarmCoach As System.Windows.Forms.Label
	Public WithEvents cmdFinance As System.Windows.Forms.Button
	Public WithEvents txtArena As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents lblConferenceFarm As System.Windows.Forms.Label
    Public WithEvents lblDivisionFarm As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents txtFarmCity As System.Windows.Forms.TextBox
	Friend WithEvents chkFullFarm As System.Windows.Forms.CheckBox
    Public WithEvents cmdCreateManualTeamHistory As System.Windows.Forms.Button
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents cmdResetProStats As System.Windows.Forms.Button
    Public WithEvents cmdResetFarmStats As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Public WithEvents cmdFreeAgents As System.Windows.Forms.Button
    Public WithEvents cmdDraftList As System.Windows.Forms.Button
    Public WithEvents lblProTeamOverall As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents lblFarmTeamOverall As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents cmdResetNumberLoadLine As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdTeamNews As System.Windows.Forms.Button
    Public WithEvents txtProTeamThemeID As System.Windows.Forms.TextBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents txtFarmTeamThemeID As System.Windows.Forms.TextBox
    Public WithEvents Label31 As System.Windows.Forms.Label
#End Region
End Class
