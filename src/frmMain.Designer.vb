<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.lstDivision6 = New System.Windows.Forms.ListBox()
        Me.lstDivision5 = New System.Windows.Forms.ListBox()
        Me.lstDivision4 = New System.Windows.Forms.ListBox()
        Me.lstDivision3 = New System.Windows.Forms.ListBox()
        Me.lstDivision2 = New System.Windows.Forms.ListBox()
        Me.lstDivision1 = New System.Windows.Forms.ListBox()
        Me.lblDivision6 = New System.Windows.Forms.Label()
        Me.lblDivision5 = New System.Windows.Forms.Label()
        Me.lblConference2 = New System.Windows.Forms.Label()
        Me.lblDivision4 = New System.Windows.Forms.Label()
        Me.Line = New System.Windows.Forms.Label()
        Me.lblDivision3 = New System.Windows.Forms.Label()
        Me.lblDivision2 = New System.Windows.Forms.Label()
        Me.lblConference1 = New System.Windows.Forms.Label()
        Me.lblDivision1 = New System.Windows.Forms.Label()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlank2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeam = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewTeam = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWaiver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOutputRatingsCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOutputRatingsSTR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlayersSearchComparison = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssociatedFileType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDownloadLatestLeagueFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRatingCreation = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstDivision6
        '
        Me.lstDivision6.BackColor = System.Drawing.SystemColors.Window
        Me.lstDivision6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDivision6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstDivision6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDivision6.ItemHeight = 14
        Me.lstDivision6.Location = New System.Drawing.Point(373, 287)
        Me.lstDivision6.Name = "lstDivision6"
        Me.lstDivision6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDivision6.Size = New System.Drawing.Size(164, 116)
        Me.lstDivision6.Sorted = True
        Me.lstDivision6.TabIndex = 28
        Me.lstDivision6.Visible = False
        '
        'lstDivision5
        '
        Me.lstDivision5.BackColor = System.Drawing.SystemColors.Window
        Me.lstDivision5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDivision5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstDivision5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDivision5.ItemHeight = 14
        Me.lstDivision5.Location = New System.Drawing.Point(197, 287)
        Me.lstDivision5.Name = "lstDivision5"
        Me.lstDivision5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDivision5.Size = New System.Drawing.Size(164, 116)
        Me.lstDivision5.Sorted = True
        Me.lstDivision5.TabIndex = 26
        Me.lstDivision5.Visible = False
        '
        'lstDivision4
        '
        Me.lstDivision4.BackColor = System.Drawing.SystemColors.Window
        Me.lstDivision4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDivision4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstDivision4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDivision4.ItemHeight = 14
        Me.lstDivision4.Location = New System.Drawing.Point(18, 287)
        Me.lstDivision4.Name = "lstDivision4"
        Me.lstDivision4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDivision4.Size = New System.Drawing.Size(164, 116)
        Me.lstDivision4.Sorted = True
        Me.lstDivision4.TabIndex = 23
        Me.lstDivision4.Visible = False
        '
        'lstDivision3
        '
        Me.lstDivision3.BackColor = System.Drawing.SystemColors.Window
        Me.lstDivision3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDivision3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstDivision3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDivision3.ItemHeight = 14
        Me.lstDivision3.Location = New System.Drawing.Point(373, 93)
        Me.lstDivision3.Name = "lstDivision3"
        Me.lstDivision3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDivision3.Size = New System.Drawing.Size(164, 116)
        Me.lstDivision3.Sorted = True
        Me.lstDivision3.TabIndex = 21
        Me.lstDivision3.Visible = False
        '
        'lstDivision2
        '
        Me.lstDivision2.BackColor = System.Drawing.SystemColors.Window
        Me.lstDivision2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDivision2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstDivision2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDivision2.ItemHeight = 14
        Me.lstDivision2.Location = New System.Drawing.Point(197, 93)
        Me.lstDivision2.Name = "lstDivision2"
        Me.lstDivision2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDivision2.Size = New System.Drawing.Size(164, 116)
        Me.lstDivision2.Sorted = True
        Me.lstDivision2.TabIndex = 19
        Me.lstDivision2.Visible = False
        '
        'lstDivision1
        '
        Me.lstDivision1.BackColor = System.Drawing.SystemColors.Window
        Me.lstDivision1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDivision1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstDivision1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDivision1.ItemHeight = 14
        Me.lstDivision1.Location = New System.Drawing.Point(18, 93)
        Me.lstDivision1.Name = "lstDivision1"
        Me.lstDivision1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDivision1.Size = New System.Drawing.Size(164, 116)
        Me.lstDivision1.Sorted = True
        Me.lstDivision1.TabIndex = 16
        Me.lstDivision1.Visible = False
        '
        'lblDivision6
        '
        Me.lblDivision6.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivision6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivision6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDivision6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivision6.Location = New System.Drawing.Point(378, 262)
        Me.lblDivision6.Name = "lblDivision6"
        Me.lblDivision6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivision6.Size = New System.Drawing.Size(156, 17)
        Me.lblDivision6.TabIndex = 29
        Me.lblDivision6.Text = "Division Name"
        Me.lblDivision6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDivision6.Visible = False
        '
        'lblDivision5
        '
        Me.lblDivision5.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivision5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivision5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDivision5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivision5.Location = New System.Drawing.Point(202, 262)
        Me.lblDivision5.Name = "lblDivision5"
        Me.lblDivision5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivision5.Size = New System.Drawing.Size(156, 17)
        Me.lblDivision5.TabIndex = 27
        Me.lblDivision5.Text = "Division Name"
        Me.lblDivision5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDivision5.Visible = False
        '
        'lblConference2
        '
        Me.lblConference2.BackColor = System.Drawing.SystemColors.Control
        Me.lblConference2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConference2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblConference2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConference2.Location = New System.Drawing.Point(12, 229)
        Me.lblConference2.Name = "lblConference2"
        Me.lblConference2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConference2.Size = New System.Drawing.Size(507, 30)
        Me.lblConference2.TabIndex = 25
        Me.lblConference2.Text = "Conference Name"
        Me.lblConference2.Visible = False
        '
        'lblDivision4
        '
        Me.lblDivision4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivision4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivision4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDivision4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivision4.Location = New System.Drawing.Point(23, 262)
        Me.lblDivision4.Name = "lblDivision4"
        Me.lblDivision4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivision4.Size = New System.Drawing.Size(156, 17)
        Me.lblDivision4.TabIndex = 24
        Me.lblDivision4.Text = "Division Name"
        Me.lblDivision4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDivision4.Visible = False
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line.Location = New System.Drawing.Point(5, 224)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(551, 1)
        Me.Line.TabIndex = 30
        '
        'lblDivision3
        '
        Me.lblDivision3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivision3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivision3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDivision3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivision3.Location = New System.Drawing.Point(378, 68)
        Me.lblDivision3.Name = "lblDivision3"
        Me.lblDivision3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivision3.Size = New System.Drawing.Size(156, 17)
        Me.lblDivision3.TabIndex = 22
        Me.lblDivision3.Text = "Division Name"
        Me.lblDivision3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDivision3.Visible = False
        '
        'lblDivision2
        '
        Me.lblDivision2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivision2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivision2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDivision2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivision2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDivision2.Location = New System.Drawing.Point(199, 68)
        Me.lblDivision2.Name = "lblDivision2"
        Me.lblDivision2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivision2.Size = New System.Drawing.Size(156, 17)
        Me.lblDivision2.TabIndex = 20
        Me.lblDivision2.Text = "Division Name"
        Me.lblDivision2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDivision2.Visible = False
        '
        'lblConference1
        '
        Me.lblConference1.BackColor = System.Drawing.SystemColors.Control
        Me.lblConference1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConference1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblConference1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConference1.Location = New System.Drawing.Point(12, 34)
        Me.lblConference1.Name = "lblConference1"
        Me.lblConference1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConference1.Size = New System.Drawing.Size(507, 30)
        Me.lblConference1.TabIndex = 18
        Me.lblConference1.Text = "No League File Loaded!"
        '
        'lblDivision1
        '
        Me.lblDivision1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDivision1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDivision1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDivision1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDivision1.Location = New System.Drawing.Point(23, 68)
        Me.lblDivision1.Name = "lblDivision1"
        Me.lblDivision1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDivision1.Size = New System.Drawing.Size(156, 17)
        Me.lblDivision1.TabIndex = 17
        Me.lblDivision1.Text = "Division Name"
        Me.lblDivision1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDivision1.Visible = False
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTeam, Me.mnuHelp, Me.UtilityToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(547, 24)
        Me.MainMenu.TabIndex = 31
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuBlank2, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(158, 22)
        Me.mnuOpen.Text = "&Open ..."
        '
        'mnuBlank2
        '
        Me.mnuBlank2.Name = "mnuBlank2"
        Me.mnuBlank2.Size = New System.Drawing.Size(155, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(158, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuTeam
        '
        Me.mnuTeam.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewTeam, Me.mnuWaiver})
        Me.mnuTeam.Enabled = False
        Me.mnuTeam.Name = "mnuTeam"
        Me.mnuTeam.Size = New System.Drawing.Size(49, 20)
        Me.mnuTeam.Text = "&Team"
        '
        'mnuViewTeam
        '
        Me.mnuViewTeam.Name = "mnuViewTeam"
        Me.mnuViewTeam.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuViewTeam.Size = New System.Drawing.Size(173, 22)
        Me.mnuViewTeam.Text = "&View Team"
        '
        'mnuWaiver
        '
        Me.mnuWaiver.Name = "mnuWaiver"
        Me.mnuWaiver.Size = New System.Drawing.Size(173, 22)
        Me.mnuWaiver.Text = "Waiver"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout, Me.mnuOutputRatingsCSV, Me.mnuOutputRatingsSTR, Me.mnuPlayersSearchComparison, Me.mnuAssociatedFileType, Me.mnuDownloadLatestLeagueFile})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(82, 20)
        Me.mnuHelp.Text = "&Help/Bonus"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(225, 22)
        Me.mnuAbout.Text = "&About"
        '
        'mnuOutputRatingsCSV
        '
        Me.mnuOutputRatingsCSV.Name = "mnuOutputRatingsCSV"
        Me.mnuOutputRatingsCSV.Size = New System.Drawing.Size(225, 22)
        Me.mnuOutputRatingsCSV.Text = "Output Ratings CSV Files"
        Me.mnuOutputRatingsCSV.Visible = False
        '
        'mnuOutputRatingsSTR
        '
        Me.mnuOutputRatingsSTR.Name = "mnuOutputRatingsSTR"
        Me.mnuOutputRatingsSTR.Size = New System.Drawing.Size(225, 22)
        Me.mnuOutputRatingsSTR.Text = "Output Rating File"
        Me.mnuOutputRatingsSTR.Visible = False
        '
        'mnuPlayersSearchComparison
        '
        Me.mnuPlayersSearchComparison.Name = "mnuPlayersSearchComparison"
        Me.mnuPlayersSearchComparison.Size = New System.Drawing.Size(225, 22)
        Me.mnuPlayersSearchComparison.Text = "Players Search / Comparison"
        Me.mnuPlayersSearchComparison.Visible = False
        '
        'mnuAssociatedFileType
        '
        Me.mnuAssociatedFileType.Name = "mnuAssociatedFileType"
        Me.mnuAssociatedFileType.Size = New System.Drawing.Size(225, 22)
        Me.mnuAssociatedFileType.Text = "Associated File Type"
        '
        'mnuDownloadLatestLeagueFile
        '
        Me.mnuDownloadLatestLeagueFile.Name = "mnuDownloadLatestLeagueFile"
        Me.mnuDownloadLatestLeagueFile.Size = New System.Drawing.Size(225, 22)
        Me.mnuDownloadLatestLeagueFile.Text = "Download Latest League File"
        Me.mnuDownloadLatestLeagueFile.Visible = False
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(18, 412)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(355, 26)
        Me.lblDate.TabIndex = 32
        Me.lblDate.Text = "Client File Date : "
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRatingCreation})
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.UtilityToolStripMenuItem.Text = "&Utility"
        '
        'mnuRatingCreation
        '
        Me.mnuRatingCreation.Name = "mnuRatingCreation"
        Me.mnuRatingCreation.Size = New System.Drawing.Size(156, 22)
        Me.mnuRatingCreation.Text = "&Rating Creation"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 66)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lstDivision6)
        Me.Controls.Add(Me.lstDivision5)
        Me.Controls.Add(Me.lstDivision4)
        Me.Controls.Add(Me.lstDivision3)
        Me.Controls.Add(Me.lstDivision2)
        Me.Controls.Add(Me.lstDivision1)
        Me.Controls.Add(Me.lblDivision6)
        Me.Controls.Add(Me.lblDivision5)
        Me.Controls.Add(Me.lblConference2)
        Me.Controls.Add(Me.lblDivision4)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.lblDivision3)
        Me.Controls.Add(Me.lblDivision2)
        Me.Controls.Add(Me.lblConference1)
        Me.Controls.Add(Me.lblDivision1)
        Me.Controls.Add(Me.MainMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator Client"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Public WithEvents lstDivision6 As ListBox
    Public WithEvents lstDivision5 As ListBox
    Public WithEvents lstDivision4 As ListBox
    Public WithEvents lstDivision3 As ListBox
    Public WithEvents lstDivision2 As ListBox
    Public WithEvents lstDivision1 As ListBox
    Public WithEvents lblDivision6 As Label
    Public WithEvents lblDivision5 As Label
    Public WithEvents lblConference2 As Label
    Public WithEvents lblDivision4 As Label
    Public WithEvents Line As Label
    Public WithEvents lblDivision3 As Label
    Public WithEvents lblDivision2 As Label
    Public WithEvents lblConference1 As Label
    Public WithEvents lblDivision1 As Label
    Public WithEvents MainMenu As MenuStrip
    Public WithEvents mnuFile As ToolStripMenuItem
    Public WithEvents mnuOpen As ToolStripMenuItem
    Public WithEvents mnuBlank2 As ToolStripSeparator
    Public WithEvents mnuExit As ToolStripMenuItem
    Public WithEvents mnuTeam As ToolStripMenuItem
    Public WithEvents mnuViewTeam As ToolStripMenuItem
    Public WithEvents mnuHelp As ToolStripMenuItem
    Public WithEvents mnuAbout As ToolStripMenuItem
    Friend WithEvents mnuOutputRatingsCSV As ToolStripMenuItem
    Friend WithEvents lblDate As Label
    Friend WithEvents mnuWaiver As ToolStripMenuItem
    Friend WithEvents mnuPlayersSearchComparison As ToolStripMenuItem
    Friend WithEvents mnuAssociatedFileType As ToolStripMenuItem
    Friend WithEvents mnuDownloadLatestLeagueFile As ToolStripMenuItem
    Friend WithEvents mnuOutputRatingsSTR As ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuRatingCreation As ToolStripMenuItem
End Class
