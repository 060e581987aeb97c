<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoach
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
	Public WithEvents txtCountry As System.Windows.Forms.TextBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents lstCoach As System.Windows.Forms.ListBox
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents _lblStats_6 As System.Windows.Forms.Label
	Public WithEvents _lblStats_5 As System.Windows.Forms.Label
	Public WithEvents _lblStats_4 As System.Windows.Forms.Label
	Public WithEvents _lblStats_3 As System.Windows.Forms.Label
	Public WithEvents _lblStats_2 As System.Windows.Forms.Label
	Public WithEvents _lblStats_1 As System.Windows.Forms.Label
	Public WithEvents _lblStats_0 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents cmdSearch As System.Windows.Forms.Button
	Public WithEvents txtContract As System.Windows.Forms.TextBox
	Public WithEvents txtSalary As System.Windows.Forms.TextBox
	Public WithEvents cmdHireCoach As System.Windows.Forms.Button
	Public WithEvents cmdErase As System.Windows.Forms.Button
	Public WithEvents cmdNew As System.Windows.Forms.Button
	Public WithEvents txtStats7 As System.Windows.Forms.TextBox
	Public WithEvents txtStats6 As System.Windows.Forms.TextBox
	Public WithEvents txtStats5 As System.Windows.Forms.TextBox
	Public WithEvents txtStats4 As System.Windows.Forms.TextBox
	Public WithEvents txtStats3 As System.Windows.Forms.TextBox
	Public WithEvents txtStats2 As System.Windows.Forms.TextBox
	Public WithEvents txtStats1 As System.Windows.Forms.TextBox
	Public WithEvents txtAge As System.Windows.Forms.TextBox
	Public WithEvents lblCoach As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoach))
		Me.txtCountry = New System.Windows.Forms.TextBox()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.lstCoach = New System.Windows.Forms.ListBox()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me._lblStats_6 = New System.Windows.Forms.Label()
		Me._lblStats_5 = New System.Windows.Forms.Label()
		Me._lblStats_4 = New System.Windows.Forms.Label()
		Me._lblStats_3 = New System.Windows.Forms.Label()
		Me._lblStats_2 = New System.Windows.Forms.Label()
		Me._lblStats_1 = New System.Windows.Forms.Label()
		Me._lblStats_0 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.cmdSearch = New System.Windows.Forms.Button()
		Me.txtContract = New System.Windows.Forms.TextBox()
		Me.txtSalary = New System.Windows.Forms.TextBox()
		Me.cmdHireCoach = New System.Windows.Forms.Button()
		Me.cmdErase = New System.Windows.Forms.Button()
		Me.cmdNew = New System.Windows.Forms.Button()
		Me.txtStats7 = New System.Windows.Forms.TextBox()
		Me.txtStats6 = New System.Windows.Forms.TextBox()
		Me.txtStats5 = New System.Windows.Forms.TextBox()
		Me.txtStats4 = New System.Windows.Forms.TextBox()
		Me.txtStats3 = New System.Windows.Forms.TextBox()
		Me.txtStats2 = New System.Windows.Forms.TextBox()
		Me.txtStats1 = New System.Windows.Forms.TextBox()
		Me.txtAge = New System.Windows.Forms.TextBox()
		Me.lblCoach = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'txtCountry
		'
		Me.txtCountry.AcceptsReturn = True
		Me.txtCountry.BackColor = System.Drawing.SystemColors.Window
		Me.txtCountry.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCountry.Enabled = False
		Me.txtCountry.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCountry.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCountry.Location = New System.Drawing.Point(209, 101)
		Me.txtCountry.MaxLength = 3
		Me.txtCountry.Name = "txtCountry"
		Me.txtCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCountry.Size = New System.Drawing.Size(70, 20)
		Me.txtCountry.TabIndex = 2
		'
		'txtName
		'
		Me.txtName.AcceptsReturn = True
		Me.txtName.BackColor = System.Drawing.SystemColors.Window
		Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtName.Enabled = False
		Me.txtName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtName.Location = New System.Drawing.Point(209, 54)
		Me.txtName.MaxLength = 40
		Me.txtName.Name = "txtName"
		Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName.Size = New System.Drawing.Size(192, 20)
		Me.txtName.TabIndex = 1
		'
		'lstCoach
		'
		Me.lstCoach.BackColor = System.Drawing.SystemColors.Window
		Me.lstCoach.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstCoach.Font = New System.Drawing.Font("Arial", 8!)
		Me.lstCoach.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstCoach.ItemHeight = 14
		Me.lstCoach.Location = New System.Drawing.Point(12, 37)
		Me.lstCoach.Name = "lstCoach"
		Me.lstCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstCoach.Size = New System.Drawing.Size(183, 284)
		Me.lstCoach.Sorted = True
		Me.lstCoach.TabIndex = 0
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Location = New System.Drawing.Point(323, 357)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.Size = New System.Drawing.Size(83, 33)
		Me.cmdExit.TabIndex = 16
		Me.cmdExit.Text = "Exit"
		Me.cmdExit.UseVisualStyleBackColor = False
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(207, 125)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(70, 17)
		Me.Label8.TabIndex = 60
		Me.Label8.Text = "Contract :"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(283, 125)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(61, 17)
		Me.Label9.TabIndex = 59
		Me.Label9.Text = "Salary :"
		'
		'_lblStats_6
		'
		Me._lblStats_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_6.Location = New System.Drawing.Point(210, 321)
		Me._lblStats_6.Name = "_lblStats_6"
		Me._lblStats_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_6.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_6.TabIndex = 56
		Me._lblStats_6.Text = "Potential : "
		'
		'_lblStats_5
		'
		Me._lblStats_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_5.Location = New System.Drawing.Point(210, 296)
		Me._lblStats_5.Name = "_lblStats_5"
		Me._lblStats_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_5.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_5.TabIndex = 55
		Me._lblStats_5.Text = "Leadership : "
		'
		'_lblStats_4
		'
		Me._lblStats_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_4.Location = New System.Drawing.Point(210, 272)
		Me._lblStats_4.Name = "_lblStats_4"
		Me._lblStats_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_4.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_4.TabIndex = 54
		Me._lblStats_4.Text = "Experience : "
		'
		'_lblStats_3
		'
		Me._lblStats_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_3.Location = New System.Drawing.Point(210, 247)
		Me._lblStats_3.Name = "_lblStats_3"
		Me._lblStats_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_3.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_3.TabIndex = 53
		Me._lblStats_3.Text = "Player Discipline : "
		'
		'_lblStats_2
		'
		Me._lblStats_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_2.Location = New System.Drawing.Point(210, 222)
		Me._lblStats_2.Name = "_lblStats_2"
		Me._lblStats_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_2.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_2.TabIndex = 52
		Me._lblStats_2.Text = "Offense Style : "
		'
		'_lblStats_1
		'
		Me._lblStats_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_1.Location = New System.Drawing.Point(210, 198)
		Me._lblStats_1.Name = "_lblStats_1"
		Me._lblStats_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_1.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_1.TabIndex = 51
		Me._lblStats_1.Text = "Defense Style : "
		'
		'_lblStats_0
		'
		Me._lblStats_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblStats_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblStats_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblStats_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblStats_0.Location = New System.Drawing.Point(210, 175)
		Me._lblStats_0.Name = "_lblStats_0"
		Me._lblStats_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblStats_0.Size = New System.Drawing.Size(133, 17)
		Me._lblStats_0.TabIndex = 50
		Me._lblStats_0.Text = "Physical Style : "
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(316, 79)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(44, 17)
		Me.Label3.TabIndex = 49
		Me.Label3.Text = "Age : "
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(205, 78)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(75, 17)
		Me.Label2.TabIndex = 48
		Me.Label2.Text = "Country : "
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(209, 31)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(59, 17)
		Me.Label1.TabIndex = 47
		Me.Label1.Text = "Name : "
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdSearch
		'
		Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSearch.Location = New System.Drawing.Point(13, 327)
		Me.cmdSearch.Name = "cmdSearch"
		Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSearch.Size = New System.Drawing.Size(181, 23)
		Me.cmdSearch.TabIndex = 61
		Me.cmdSearch.TabStop = False
		Me.cmdSearch.Text = "Search Coach"
		Me.cmdSearch.UseVisualStyleBackColor = False
		'
		'txtContract
		'
		Me.txtContract.AcceptsReturn = True
		Me.txtContract.BackColor = System.Drawing.SystemColors.Window
		Me.txtContract.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtContract.Enabled = False
		Me.txtContract.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtContract.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtContract.Location = New System.Drawing.Point(211, 147)
		Me.txtContract.MaxLength = 1
		Me.txtContract.Name = "txtContract"
		Me.txtContract.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtContract.Size = New System.Drawing.Size(25, 20)
		Me.txtContract.TabIndex = 4
		'
		'txtSalary
		'
		Me.txtSalary.AcceptsReturn = True
		Me.txtSalary.BackColor = System.Drawing.SystemColors.Window
		Me.txtSalary.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSalary.Enabled = False
		Me.txtSalary.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSalary.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSalary.Location = New System.Drawing.Point(279, 147)
		Me.txtSalary.MaxLength = 9
		Me.txtSalary.Name = "txtSalary"
		Me.txtSalary.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSalary.Size = New System.Drawing.Size(123, 20)
		Me.txtSalary.TabIndex = 5
		'
		'cmdHireCoach
		'
		Me.cmdHireCoach.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHireCoach.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHireCoach.Enabled = False
		Me.cmdHireCoach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHireCoach.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHireCoach.Location = New System.Drawing.Point(217, 357)
		Me.cmdHireCoach.Name = "cmdHireCoach"
		Me.cmdHireCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHireCoach.Size = New System.Drawing.Size(100, 33)
		Me.cmdHireCoach.TabIndex = 15
		Me.cmdHireCoach.TabStop = False
		Me.cmdHireCoach.Text = "Hire Coach"
		Me.cmdHireCoach.UseVisualStyleBackColor = False
		Me.cmdHireCoach.Visible = False
		'
		'cmdErase
		'
		Me.cmdErase.BackColor = System.Drawing.SystemColors.Control
		Me.cmdErase.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdErase.Enabled = False
		Me.cmdErase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdErase.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdErase.Location = New System.Drawing.Point(115, 357)
		Me.cmdErase.Name = "cmdErase"
		Me.cmdErase.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdErase.Size = New System.Drawing.Size(100, 33)
		Me.cmdErase.TabIndex = 14
		Me.cmdErase.TabStop = False
		Me.cmdErase.Text = "Erase Coach"
		Me.cmdErase.UseVisualStyleBackColor = False
		'
		'cmdNew
		'
		Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNew.Location = New System.Drawing.Point(11, 357)
		Me.cmdNew.Name = "cmdNew"
		Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNew.Size = New System.Drawing.Size(100, 33)
		Me.cmdNew.TabIndex = 13
		Me.cmdNew.TabStop = False
		Me.cmdNew.Text = "New Coach"
		Me.cmdNew.UseVisualStyleBackColor = False
		'
		'txtStats7
		'
		Me.txtStats7.AcceptsReturn = True
		Me.txtStats7.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats7.Enabled = False
		Me.txtStats7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats7.Location = New System.Drawing.Point(358, 321)
		Me.txtStats7.MaxLength = 2
		Me.txtStats7.Name = "txtStats7"
		Me.txtStats7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats7.Size = New System.Drawing.Size(43, 20)
		Me.txtStats7.TabIndex = 12
		'
		'txtStats6
		'
		Me.txtStats6.AcceptsReturn = True
		Me.txtStats6.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats6.Enabled = False
		Me.txtStats6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats6.Location = New System.Drawing.Point(358, 296)
		Me.txtStats6.MaxLength = 2
		Me.txtStats6.Name = "txtStats6"
		Me.txtStats6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats6.Size = New System.Drawing.Size(43, 20)
		Me.txtStats6.TabIndex = 11
		'
		'txtStats5
		'
		Me.txtStats5.AcceptsReturn = True
		Me.txtStats5.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats5.Enabled = False
		Me.txtStats5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats5.Location = New System.Drawing.Point(358, 272)
		Me.txtStats5.MaxLength = 2
		Me.txtStats5.Name = "txtStats5"
		Me.txtStats5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats5.Size = New System.Drawing.Size(43, 20)
		Me.txtStats5.TabIndex = 10
		'
		'txtStats4
		'
		Me.txtStats4.AcceptsReturn = True
		Me.txtStats4.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats4.Enabled = False
		Me.txtStats4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats4.Location = New System.Drawing.Point(358, 247)
		Me.txtStats4.MaxLength = 2
		Me.txtStats4.Name = "txtStats4"
		Me.txtStats4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats4.Size = New System.Drawing.Size(43, 20)
		Me.txtStats4.TabIndex = 9
		'
		'txtStats3
		'
		Me.txtStats3.AcceptsReturn = True
		Me.txtStats3.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats3.Enabled = False
		Me.txtStats3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats3.Location = New System.Drawing.Point(358, 222)
		Me.txtStats3.MaxLength = 2
		Me.txtStats3.Name = "txtStats3"
		Me.txtStats3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats3.Size = New System.Drawing.Size(43, 20)
		Me.txtStats3.TabIndex = 8
		'
		'txtStats2
		'
		Me.txtStats2.AcceptsReturn = True
		Me.txtStats2.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats2.Enabled = False
		Me.txtStats2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats2.Location = New System.Drawing.Point(358, 198)
		Me.txtStats2.MaxLength = 2
		Me.txtStats2.Name = "txtStats2"
		Me.txtStats2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats2.Size = New System.Drawing.Size(43, 20)
		Me.txtStats2.TabIndex = 7
		'
		'txtStats1
		'
		Me.txtStats1.AcceptsReturn = True
		Me.txtStats1.BackColor = System.Drawing.SystemColors.Window
		Me.txtStats1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStats1.Enabled = False
		Me.txtStats1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStats1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStats1.Location = New System.Drawing.Point(358, 175)
		Me.txtStats1.MaxLength = 2
		Me.txtStats1.Name = "txtStats1"
		Me.txtStats1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStats1.Size = New System.Drawing.Size(43, 20)
		Me.txtStats1.TabIndex = 6
		'
		'txtAge
		'
		Me.txtAge.AcceptsReturn = True
		Me.txtAge.BackColor = System.Drawing.SystemColors.Window
		Me.txtAge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAge.Enabled = False
		Me.txtAge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAge.Location = New System.Drawing.Point(315, 102)
		Me.txtAge.MaxLength = 2
		Me.txtAge.Name = "txtAge"
		Me.txtAge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAge.Size = New System.Drawing.Size(43, 20)
		Me.txtAge.TabIndex = 3
		'
		'lblCoach
		'
		Me.lblCoach.BackColor = System.Drawing.SystemColors.Control
		Me.lblCoach.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCoach.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCoach.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCoach.Location = New System.Drawing.Point(13, 6)
		Me.lblCoach.Name = "lblCoach"
		Me.lblCoach.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCoach.Size = New System.Drawing.Size(386, 24)
		Me.lblCoach.TabIndex = 46
		Me.lblCoach.Text = "Coaches"
		'
		'frmCoach
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(419, 398)
		Me.Controls.Add(Me.txtCountry)
		Me.Controls.Add(Me.txtName)
		Me.Controls.Add(Me.lstCoach)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me._lblStats_6)
		Me.Controls.Add(Me._lblStats_5)
		Me.Controls.Add(Me._lblStats_4)
		Me.Controls.Add(Me._lblStats_3)
		Me.Controls.Add(Me._lblStats_2)
		Me.Controls.Add(Me._lblStats_1)
		Me.Controls.Add(Me._lblStats_0)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.cmdSearch)
		Me.Controls.Add(Me.txtContract)
		Me.Controls.Add(Me.txtSalary)
		Me.Controls.Add(Me.cmdHireCoach)
		Me.Controls.Add(Me.cmdErase)
		Me.Controls.Add(Me.cmdNew)
		Me.Controls.Add(Me.txtStats7)
		Me.Controls.Add(Me.txtStats6)
		Me.Controls.Add(Me.txtStats5)
		Me.Controls.Add(Me.txtStats4)
		Me.Controls.Add(Me.txtStats3)
		Me.Controls.Add(Me.txtStats2)
		Me.Controls.Add(Me.txtStats1)
		Me.Controls.Add(Me.txtAge)
		Me.Controls.Add(Me.lblCoach)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "frmCoach"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "VelleRio Hockey Simulator"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
