<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UtilityFrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UtilityFrmMain))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSelectPlayerV2CSV = New System.Windows.Forms.Button()
        Me.cmdSelectCoachCSV = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMessenger = New System.Windows.Forms.TextBox()
        Me.txtCreatorName = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.cmdSelectPlayerV1CSV = New System.Windows.Forms.Button()
        Me.cmdEraseAllImport = New System.Windows.Forms.Button()
        Me.cmdSelectRefereeCSV = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(470, 252)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(184, 31)
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdSelectPlayerV2CSV
        '
        Me.cmdSelectPlayerV2CSV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectPlayerV2CSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectPlayerV2CSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectPlayerV2CSV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectPlayerV2CSV.Location = New System.Drawing.Point(470, 52)
        Me.cmdSelectPlayerV2CSV.Name = "cmdSelectPlayerV2CSV"
        Me.cmdSelectPlayerV2CSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectPlayerV2CSV.Size = New System.Drawing.Size(184, 31)
        Me.cmdSelectPlayerV2CSV.TabIndex = 5
        Me.cmdSelectPlayerV2CSV.Text = "Import Players CSV V2 File"
        Me.cmdSelectPlayerV2CSV.UseVisualStyleBackColor = False
        '
        'cmdSelectCoachCSV
        '
        Me.cmdSelectCoachCSV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectCoachCSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectCoachCSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectCoachCSV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectCoachCSV.Location = New System.Drawing.Point(470, 92)
        Me.cmdSelectCoachCSV.Name = "cmdSelectCoachCSV"
        Me.cmdSelectCoachCSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectCoachCSV.Size = New System.Drawing.Size(184, 31)
        Me.cmdSelectCoachCSV.TabIndex = 6
        Me.cmdSelectCoachCSV.Text = "Import Coaches CSV File"
        Me.cmdSelectCoachCSV.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(470, 212)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(184, 31)
        Me.cmdSave.TabIndex = 8
        Me.cmdSave.Text = "Save Rating Pack"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(108, 20)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "Messenger ID :"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(108, 20)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Creator Name :"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(108, 20)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Email :"
        '
        'txtMessenger
        '
        Me.txtMessenger.AcceptsReturn = True
        Me.txtMessenger.BackColor = System.Drawing.SystemColors.Window
        Me.txtMessenger.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessenger.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessenger.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessenger.Location = New System.Drawing.Point(131, 67)
        Me.txtMessenger.MaxLength = 40
        Me.txtMessenger.Name = "txtMessenger"
        Me.txtMessenger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessenger.Size = New System.Drawing.Size(317, 22)
        Me.txtMessenger.TabIndex = 2
        '
        'txtCreatorName
        '
        Me.txtCreatorName.AcceptsReturn = True
        Me.txtCreatorName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCreatorName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCreatorName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreatorName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCreatorName.Location = New System.Drawing.Point(131, 7)
        Me.txtCreatorName.MaxLength = 40
        Me.txtCreatorName.Name = "txtCreatorName"
        Me.txtCreatorName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCreatorName.Size = New System.Drawing.Size(317, 22)
        Me.txtCreatorName.TabIndex = 0
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Location = New System.Drawing.Point(131, 37)
        Me.txtEmail.MaxLength = 40
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmail.Size = New System.Drawing.Size(317, 22)
        Me.txtEmail.TabIndex = 1
        '
        'txtComment
        '
        Me.txtComment.AcceptsReturn = True
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment.Location = New System.Drawing.Point(25, 154)
        Me.txtComment.MaxLength = 1000
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(423, 129)
        Me.txtComment.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Comment : "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Rating Year :"
        '
        'txtYear
        '
        Me.txtYear.AcceptsReturn = True
        Me.txtYear.BackColor = System.Drawing.SystemColors.Window
        Me.txtYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtYear.Location = New System.Drawing.Point(131, 97)
        Me.txtYear.MaxLength = 40
        Me.txtYear.Name = "txtYear"
        Me.txtYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtYear.Size = New System.Drawing.Size(317, 22)
        Me.txtYear.TabIndex = 3
        '
        'cmdSelectPlayerV1CSV
        '
        Me.cmdSelectPlayerV1CSV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectPlayerV1CSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectPlayerV1CSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectPlayerV1CSV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectPlayerV1CSV.Location = New System.Drawing.Point(470, 12)
        Me.cmdSelectPlayerV1CSV.Name = "cmdSelectPlayerV1CSV"
        Me.cmdSelectPlayerV1CSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectPlayerV1CSV.Size = New System.Drawing.Size(184, 31)
        Me.cmdSelectPlayerV1CSV.TabIndex = 7
        Me.cmdSelectPlayerV1CSV.Text = "Import Players CSV V1 File"
        Me.cmdSelectPlayerV1CSV.UseVisualStyleBackColor = False
        '
        'cmdEraseAllImport
        '
        Me.cmdEraseAllImport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEraseAllImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseAllImport.Enabled = False
        Me.cmdEraseAllImport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEraseAllImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEraseAllImport.Location = New System.Drawing.Point(470, 172)
        Me.cmdEraseAllImport.Name = "cmdEraseAllImport"
        Me.cmdEraseAllImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseAllImport.Size = New System.Drawing.Size(184, 31)
        Me.cmdEraseAllImport.TabIndex = 105
        Me.cmdEraseAllImport.Text = "Erase All Import"
        Me.cmdEraseAllImport.UseVisualStyleBackColor = False
        '
        'cmdSelectRefereeCSV
        '
        Me.cmdSelectRefereeCSV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectRefereeCSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectRefereeCSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectRefereeCSV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectRefereeCSV.Location = New System.Drawing.Point(470, 132)
        Me.cmdSelectRefereeCSV.Name = "cmdSelectRefereeCSV"
        Me.cmdSelectRefereeCSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectRefereeCSV.Size = New System.Drawing.Size(184, 31)
        Me.cmdSelectRefereeCSV.TabIndex = 106
        Me.cmdSelectRefereeCSV.Text = "Import Referees CSV File"
        Me.cmdSelectRefereeCSV.UseVisualStyleBackColor = False
        '
        'UtilityFrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 304)
        Me.Controls.Add(Me.cmdSelectRefereeCSV)
        Me.Controls.Add(Me.cmdEraseAllImport)
        Me.Controls.Add(Me.cmdSelectPlayerV1CSV)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtMessenger)
        Me.Controls.Add(Me.txtCreatorName)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSelectPlayerV2CSV)
        Me.Controls.Add(Me.cmdSelectCoachCSV)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "UtilityFrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator Rating Creation Utility"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdExit As Button
    Public WithEvents cmdSelectPlayerV2CSV As Button
    Public WithEvents cmdSelectCoachCSV As Button
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Public WithEvents cmdSave As Button
    Public WithEvents Label7 As Label
    Public WithEvents Label6 As Label
    Public WithEvents Label5 As Label
    Public WithEvents txtMessenger As TextBox
    Public WithEvents txtCreatorName As TextBox
    Public WithEvents txtEmail As TextBox
    Public WithEvents txtComment As TextBox
    Public WithEvents Label1 As Label
    Public WithEvents Label2 As Label
    Public WithEvents txtYear As TextBox
    Public WithEvents cmdSelectPlayerV1CSV As Button
    Public WithEvents cmdEraseAllImport As Button
    Public WithEvents cmdSelectRefereeCSV As Button
End Class
