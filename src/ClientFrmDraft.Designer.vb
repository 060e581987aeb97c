<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientFrmDraft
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientFrmDraft))
        Me.chkPosition1 = New System.Windows.Forms.CheckBox()
        Me.chkPosition2 = New System.Windows.Forms.CheckBox()
        Me.chkPosition3 = New System.Windows.Forms.CheckBox()
        Me.chkPosition4 = New System.Windows.Forms.CheckBox()
        Me.chkPosition5 = New System.Windows.Forms.CheckBox()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.cmdChoose = New System.Windows.Forms.Button()
        Me.lstDraftList = New System.Windows.Forms.ListBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lstPlayers = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblPlayer = New System.Windows.Forms.Label()
        Me.lblTeam = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkPosition1
        '
        Me.chkPosition1.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition1.Location = New System.Drawing.Point(75, 291)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition1.Size = New System.Drawing.Size(56, 17)
        Me.chkPosition1.TabIndex = 34
        Me.chkPosition1.Text = "C"
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition2.Location = New System.Drawing.Point(133, 291)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition2.Size = New System.Drawing.Size(56, 17)
        Me.chkPosition2.TabIndex = 33
        Me.chkPosition2.Text = "LW"
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition3.Location = New System.Drawing.Point(195, 291)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition3.Size = New System.Drawing.Size(56, 17)
        Me.chkPosition3.TabIndex = 32
        Me.chkPosition3.Text = "RW"
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition4.Location = New System.Drawing.Point(257, 291)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition4.Size = New System.Drawing.Size(56, 17)
        Me.chkPosition4.TabIndex = 31
        Me.chkPosition4.Text = "DF"
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition5
        '
        Me.chkPosition5.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition5.Location = New System.Drawing.Point(319, 291)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition5.Size = New System.Drawing.Size(56, 17)
        Me.chkPosition5.TabIndex = 30
        Me.chkPosition5.Text = "G"
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'cmdDown
        '
        Me.cmdDown.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDown.Enabled = False
        Me.cmdDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDown.Location = New System.Drawing.Point(190, 205)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDown.Size = New System.Drawing.Size(48, 19)
        Me.cmdDown.TabIndex = 28
        Me.cmdDown.TabStop = False
        Me.cmdDown.Text = "Down"
        Me.cmdDown.UseVisualStyleBackColor = False
        '
        'cmdUp
        '
        Me.cmdUp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUp.Enabled = False
        Me.cmdUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUp.Location = New System.Drawing.Point(190, 179)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUp.Size = New System.Drawing.Size(48, 19)
        Me.cmdUp.TabIndex = 27
        Me.cmdUp.TabStop = False
        Me.cmdUp.Text = "UP"
        Me.cmdUp.UseVisualStyleBackColor = False
        '
        'cmdRemove
        '
        Me.cmdRemove.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemove.Enabled = False
        Me.cmdRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemove.Location = New System.Drawing.Point(190, 137)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemove.Size = New System.Drawing.Size(48, 19)
        Me.cmdRemove.TabIndex = 26
        Me.cmdRemove.TabStop = False
        Me.cmdRemove.Text = "<--"
        Me.cmdRemove.UseVisualStyleBackColor = False
        '
        'cmdChoose
        '
        Me.cmdChoose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChoose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChoose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChoose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChoose.Location = New System.Drawing.Point(190, 107)
        Me.cmdChoose.Name = "cmdChoose"
        Me.cmdChoose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChoose.Size = New System.Drawing.Size(48, 19)
        Me.cmdChoose.TabIndex = 25
        Me.cmdChoose.TabStop = False
        Me.cmdChoose.Text = "-->"
        Me.cmdChoose.UseVisualStyleBackColor = False
        '
        'lstDraftList
        '
        Me.lstDraftList.BackColor = System.Drawing.SystemColors.Window
        Me.lstDraftList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDraftList.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDraftList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDraftList.ItemHeight = 14
        Me.lstDraftList.Location = New System.Drawing.Point(241, 59)
        Me.lstDraftList.Name = "lstDraftList"
        Me.lstDraftList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDraftList.Size = New System.Drawing.Size(177, 200)
        Me.lstDraftList.TabIndex = 24
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(22, 316)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(147, 27)
        Me.cmdSearch.TabIndex = 22
        Me.cmdSearch.TabStop = False
        Me.cmdSearch.Text = "Search Player"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(277, 316)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(141, 27)
        Me.cmdExit.TabIndex = 20
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lstPlayers
        '
        Me.lstPlayers.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayers.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayers.ItemHeight = 14
        Me.lstPlayers.Location = New System.Drawing.Point(12, 59)
        Me.lstPlayers.Name = "lstPlayers"
        Me.lstPlayers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPlayers.Size = New System.Drawing.Size(177, 214)
        Me.lstPlayers.Sorted = True
        Me.lstPlayers.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 291)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(46, 17)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Show : "
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotal.Location = New System.Drawing.Point(236, 263)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotal.Size = New System.Drawing.Size(173, 15)
        Me.lblTotal.TabIndex = 29
        Me.lblTotal.Text = "0 Players List"
        '
        'lblPlayer
        '
        Me.lblPlayer.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlayer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlayer.Location = New System.Drawing.Point(12, 33)
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlayer.Size = New System.Drawing.Size(180, 19)
        Me.lblPlayer.TabIndex = 23
        Me.lblPlayer.Text = "Players"
        Me.lblPlayer.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lblTeam.Size = New System.Drawing.Size(397, 17)
        Me.lblTeam.TabIndex = 19
        Me.lblTeam.Text = "Draft List For :"
        '
        'ClientFrmDraft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 356)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition5)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdChoose)
        Me.Controls.Add(Me.lstDraftList)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstPlayers)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblPlayer)
        Me.Controls.Add(Me.lblTeam)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ClientFrmDraft"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ClientFrmDraft"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents chkPosition1 As System.Windows.Forms.CheckBox
    Public WithEvents chkPosition2 As System.Windows.Forms.CheckBox
    Public WithEvents chkPosition3 As System.Windows.Forms.CheckBox
    Public WithEvents chkPosition4 As System.Windows.Forms.CheckBox
    Public WithEvents chkPosition5 As System.Windows.Forms.CheckBox
    Public WithEvents cmdDown As System.Windows.Forms.Button
    Public WithEvents cmdUp As System.Windows.Forms.Button
    Public WithEvents cmdRemove As System.Windows.Forms.Button
    Public WithEvents cmdChoose As System.Windows.Forms.Button
    Public WithEvents lstDraftList As System.Windows.Forms.ListBox
    Public WithEvents cmdSearch As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents lstPlayers As System.Windows.Forms.ListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblTotal As System.Windows.Forms.Label
    Public WithEvents lblPlayer As System.Windows.Forms.Label
    Public WithEvents lblTeam As System.Windows.Forms.Label
End Class
