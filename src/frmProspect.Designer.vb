<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProspect
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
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
	Public WithEvents lblTeamName As System.Windows.Forms.Label
	Public WithEvents chkResetContract As System.Windows.Forms.CheckBox
	Public WithEvents chkRookie As System.Windows.Forms.CheckBox
	Public WithEvents cmdActivate As System.Windows.Forms.Button
	Public WithEvents cmdErase As System.Windows.Forms.Button
	Public WithEvents cmdAdd As System.Windows.Forms.Button
	Public WithEvents lstProspect As System.Windows.Forms.ListBox
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents txtInformation As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtDraftYear As System.Windows.Forms.TextBox
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents txtOverallPick As System.Windows.Forms.TextBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtTeam As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents cmdSearch As System.Windows.Forms.Button
	Public WithEvents txtURLLink As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents txtOriginalDraftTeam As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProspect))
        Me.lblTeamName = New System.Windows.Forms.Label()
        Me.chkResetContract = New System.Windows.Forms.CheckBox()
        Me.chkRookie = New System.Windows.Forms.CheckBox()
        Me.cmdActivate = New System.Windows.Forms.Button()
        Me.cmdErase = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.lstProspect = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.txtInformation = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDraftYear = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtOverallPick = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTeam = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.txtURLLink = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOriginalDraftTeam = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTeamName
        '
        Me.lblTeamName.BackColor = System.Drawing.SystemColors.Control
        Me.lblTeamName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeamName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTeamName.Location = New System.Drawing.Point(12, 9)
        Me.lblTeamName.Name = "lblTeamName"
        Me.lblTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTeamName.Size = New System.Drawing.Size(319, 20)
        Me.lblTeamName.TabIndex = 175
        Me.lblTeamName.Text = "Team Name"
        '
        'chkResetContract
        '
        Me.chkResetContract.BackColor = System.Drawing.SystemColors.Control
        Me.chkResetContract.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkResetContract.Enabled = False
        Me.chkResetContract.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkResetContract.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkResetContract.Location = New System.Drawing.Point(221, 173)
        Me.chkResetContract.Name = "chkResetContract"
        Me.chkResetContract.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkResetContract.Size = New System.Drawing.Size(109, 32)
        Me.chkResetContract.TabIndex = 5
        Me.chkResetContract.Text = "Reset Contract to 0"
        Me.chkResetContract.UseVisualStyleBackColor = False
        '
        'chkRookie
        '
        Me.chkRookie.BackColor = System.Drawing.SystemColors.Control
        Me.chkRookie.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRookie.Enabled = False
        Me.chkRookie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRookie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRookie.Location = New System.Drawing.Point(221, 151)
        Me.chkRookie.Name = "chkRookie"
        Me.chkRookie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRookie.Size = New System.Drawing.Size(109, 17)
        Me.chkRookie.TabIndex = 4
        Me.chkRookie.Text = "Add as Rookie"
        Me.chkRookie.UseVisualStyleBackColor = False
        '
        'cmdActivate
        '
        Me.cmdActivate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdActivate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdActivate.Enabled = False
        Me.cmdActivate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActivate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdActivate.Location = New System.Drawing.Point(223, 121)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdActivate.Size = New System.Drawing.Size(105, 26)
        Me.cmdActivate.TabIndex = 3
        Me.cmdActivate.Text = "Activate"
        Me.cmdActivate.UseVisualStyleBackColor = False
        '
        'cmdErase
        '
        Me.cmdErase.BackColor = System.Drawing.SystemColors.Control
        Me.cmdErase.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdErase.Enabled = False
        Me.cmdErase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdErase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdErase.Location = New System.Drawing.Point(223, 91)
        Me.cmdErase.Name = "cmdErase"
        Me.cmdErase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdErase.Size = New System.Drawing.Size(105, 26)
        Me.cmdErase.TabIndex = 2
        Me.cmdErase.Text = "Erase"
        Me.cmdErase.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Enabled = False
        Me.cmdAdd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(223, 61)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(105, 26)
        Me.cmdAdd.TabIndex = 1
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'lstProspect
        '
        Me.lstProspect.BackColor = System.Drawing.SystemColors.Window
        Me.lstProspect.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstProspect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProspect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstProspect.ItemHeight = 14
        Me.lstProspect.Location = New System.Drawing.Point(15, 35)
        Me.lstProspect.Name = "lstProspect"
        Me.lstProspect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstProspect.Size = New System.Drawing.Size(194, 200)
        Me.lstProspect.Sorted = True
        Me.lstProspect.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(223, 210)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(105, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(8, 245)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(330, 1)
        Me.Line5.TabIndex = 213
        '
        'txtInformation
        '
        Me.txtInformation.AcceptsReturn = True
        Me.txtInformation.AcceptsTab = True
        Me.txtInformation.BackColor = System.Drawing.SystemColors.Window
        Me.txtInformation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInformation.Enabled = False
        Me.txtInformation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInformation.Location = New System.Drawing.Point(83, 357)
        Me.txtInformation.MaxLength = 65000
        Me.txtInformation.Multiline = True
        Me.txtInformation.Name = "txtInformation"
        Me.txtInformation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInformation.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInformation.Size = New System.Drawing.Size(252, 111)
        Me.txtInformation.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 357)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 217
        Me.Label1.Text = "Information :"
        '
        'txtDraftYear
        '
        Me.txtDraftYear.AcceptsReturn = True
        Me.txtDraftYear.BackColor = System.Drawing.SystemColors.Window
        Me.txtDraftYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDraftYear.Enabled = False
        Me.txtDraftYear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDraftYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDraftYear.Location = New System.Drawing.Point(83, 331)
        Me.txtDraftYear.MaxLength = 4
        Me.txtDraftYear.Name = "txtDraftYear"
        Me.txtDraftYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDraftYear.Size = New System.Drawing.Size(61, 20)
        Me.txtDraftYear.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(4, 334)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(78, 13)
        Me.Label18.TabIndex = 223
        Me.Label18.Text = "Draft Year :"
        '
        'txtOverallPick
        '
        Me.txtOverallPick.AcceptsReturn = True
        Me.txtOverallPick.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallPick.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallPick.Enabled = False
        Me.txtOverallPick.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallPick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallPick.Location = New System.Drawing.Point(267, 331)
        Me.txtOverallPick.MaxLength = 4
        Me.txtOverallPick.Name = "txtOverallPick"
        Me.txtOverallPick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallPick.Size = New System.Drawing.Size(66, 20)
        Me.txtOverallPick.TabIndex = 9
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.Location = New System.Drawing.Point(83, 253)
        Me.txtName.MaxLength = 40
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(250, 20)
        Me.txtName.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(178, 334)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(84, 17)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "Overall Pick :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(4, 255)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 221
        Me.Label2.Text = "Name : "
        '
        'txtTeam
        '
        Me.txtTeam.AcceptsReturn = True
        Me.txtTeam.BackColor = System.Drawing.SystemColors.Window
        Me.txtTeam.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeam.Enabled = False
        Me.txtTeam.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTeam.Location = New System.Drawing.Point(83, 278)
        Me.txtTeam.MaxLength = 40
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTeam.Size = New System.Drawing.Size(250, 20)
        Me.txtTeam.TabIndex = 224
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(4, 280)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 225
        Me.Label12.Text = "Team : "
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(223, 31)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(105, 26)
        Me.cmdSearch.TabIndex = 226
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'txtURLLink
        '
        Me.txtURLLink.AcceptsReturn = True
        Me.txtURLLink.BackColor = System.Drawing.SystemColors.Window
        Me.txtURLLink.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtURLLink.Enabled = False
        Me.txtURLLink.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURLLink.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtURLLink.Location = New System.Drawing.Point(83, 474)
        Me.txtURLLink.MaxLength = 256
        Me.txtURLLink.Name = "txtURLLink"
        Me.txtURLLink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtURLLink.Size = New System.Drawing.Size(250, 20)
        Me.txtURLLink.TabIndex = 227
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(4, 476)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 228
        Me.Label3.Text = "URLLink : "
        '
        'txtOriginalDraftTeam
        '
        Me.txtOriginalDraftTeam.AcceptsReturn = True
        Me.txtOriginalDraftTeam.BackColor = System.Drawing.SystemColors.Window
        Me.txtOriginalDraftTeam.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOriginalDraftTeam.Enabled = False
        Me.txtOriginalDraftTeam.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOriginalDraftTeam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOriginalDraftTeam.Location = New System.Drawing.Point(141, 303)
        Me.txtOriginalDraftTeam.MaxLength = 40
        Me.txtOriginalDraftTeam.Name = "txtOriginalDraftTeam"
        Me.txtOriginalDraftTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOriginalDraftTeam.Size = New System.Drawing.Size(192, 20)
        Me.txtOriginalDraftTeam.TabIndex = 229
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(129, 13)
        Me.Label4.TabIndex = 230
        Me.Label4.Text = "Original Draft Team : "
        '
        'frmProspect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 514)
        Me.Controls.Add(Me.txtOriginalDraftTeam)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtURLLink)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.txtTeam)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtDraftYear)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtOverallPick)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtInformation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.chkResetContract)
        Me.Controls.Add(Me.chkRookie)
        Me.Controls.Add(Me.cmdActivate)
        Me.Controls.Add(Me.cmdErase)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lstProspect)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblTeamName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmProspect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
#End Region 
End Class
