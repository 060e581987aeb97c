Partial Class frmLines
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(37, 16)
        Me.Label59.TabIndex = 218
        Me.Label59.Text = "PP"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(207, 211)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(32, 16)
        Me.Label61.TabIndex = 217
        Me.Label61.Text = "N3"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(207, 191)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(32, 16)
        Me.Label66.TabIndex = 216
        Me.Label66.Text = "N2"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(207, 171)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(32, 16)
        Me.Label67.TabIndex = 215
        Me.Label67.Text = "N1"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(205, 128)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(37, 16)
        Me.Label47.TabIndex = 214
        Me.Label47.Text = "PK"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(206, 108)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(37, 16)
        Me.Label45.TabIndex = 213
        Me.Label45.Text = "PP2"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(206, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(37, 16)
        Me.Label28.TabIndex = 212
        Me.Label28.Text = "PP1"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label68.BackColor = System.Drawing.SystemColors.Control
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(210, 68)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(32, 16)
        Me.Label68.TabIndex = 211
        Me.Label68.Text = "N3"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label82.BackColor = System.Drawing.SystemColors.Control
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(210, 48)
        Me.Label82.Name = "Label82"
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(32, 16)
        Me.Label82.TabIndex = 210
        Me.Label82.Text = "N2"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.Label86.BackColor = System.Drawing.SystemColors.Control
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Location = New System.Drawing.Point(210, 28)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label86.Size = New System.Drawing.Size(32, 16)
        Me.Label86.TabIndex = 209
        Me.Label86.Text = "N1"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.TopRight
        
        Me.lblExtraDefense0.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraDefense0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraDefense0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDefense0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraDefense0.Location = New System.Drawing.Point(245, 270)
        Me.lblExtraDefense0.Name = "lblExtraDefense0"
        Me.lblExtraDefense0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraDefense0.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraDefense0.TabIndex = 196
        
        Me.lblExtraForward0.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraForward0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraForward0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraForward0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraForward0.Location = New System.Drawing.Point(245, 130)
        Me.lblExtraForward0.Name = "lblExtraForward0"
        Me.lblExtraForward0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraForward0.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraForward0.TabIndex = 195
        
        Me.lblThirdGoalerText.BackColor = System.Drawing.SystemColors.Control
        Me.lblThirdGoalerText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThirdGoalerText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThirdGoalerText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblThirdGoalerText.Location = New System.Drawing.Point(17, 88)
        Me.lblThirdGoalerText.Name = "lblThirdGoalerText"
        Me.lblThirdGoalerText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThirdGoalerText.Size = New System.Drawing.Size(164, 17)
        Me.lblThirdGoalerText.TabIndex = 194
        Me.lblThirdGoalerText.Text = "Third Goalie"
        Me.lblThirdGoalerText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lblThirdGoaler.BackColor = System.Drawing.SystemColors.Window
        Me.lblThirdGoaler.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThirdGoaler.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThirdGoaler.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblThirdGoaler.Location = New System.Drawing.Point(24, 108)
        Me.lblThirdGoaler.Name = "lblThirdGoaler"
        Me.lblThirdGoaler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThirdGoaler.Size = New System.Drawing.Size(175, 13)
        Me.lblThirdGoaler.TabIndex = 193
        
        Me.Label81.BackColor = System.Drawing.SystemColors.Control
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(219, 148)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(183, 17)
        Me.Label81.TabIndex = 182
        Me.Label81.Text = "Extra Defensemen"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lblExtraDefense1.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraDefense1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraDefense1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDefense1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraDefense1.Location = New System.Drawing.Point(245, 170)
        Me.lblExtraDefense1.Name = "lblExtraDefense1"
        Me.lblExtraDefense1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraDefense1.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraDefense1.TabIndex = 181
        
        Me.lblExtraDefense2.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraDefense2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraDefense2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDefense2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraDefense2.Location = New System.Drawing.Point(245, 190)
        Me.lblExtraDefense2.Name = "lblExtraDefense2"
        Me.lblExtraDefense2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraDefense2.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraDefense2.TabIndex = 180
        
        Me.lblExtraDefense3.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraDefense3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraDefense3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDefense3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraDefense3.Location = New System.Drawing.Point(245, 210)
        Me.lblExtraDefense3.Name = "lblExtraDefense3"
        Me.lblExtraDefense3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraDefense3.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraDefense3.TabIndex = 179
        
        Me.lblExtraDefense4.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraDefense4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraDefense4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDefense4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraDefense4.Location = New System.Drawing.Point(245, 230)
        Me.lblExtraDefense4.Name = "lblExtraDefense4"
        Me.lblExtraDefense4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraDefense4.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraDefense4.TabIndex = 178
        
        Me.lblExtraDefense5.BackColor = System.Drawing.SystemColors.Window
        Me.lblExtraDefense5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraDefense5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDefense5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExtraDefense5.Location = New System.Drawing.Point(245, 250)
        Me.lblExtraDefense5.Name = "lblExtraDefense5"
        Me.lblExtraDefense5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraDefense5.Size = New System.Drawing.Size(175, 13)
        Me.lblExtraDefense5.TabIndex = 177
        
        Me.Label75.BackColor = System.Drawing.SystemColors.Control
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(14, 148)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(164, 17)
        Me.Label75.TabIndex = 176
        Me.Label75.Text = "Penalty Shots"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lblPenaltyShot1.BackColor = System.Drawing.SystemColors.Window
        Me.lblPenaltyShot1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPenaltyShot1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyShot1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPenaltyShot1.Location = New System.Drawing.Point(21, 170)
        Me.lblPenaltyShot1.Name = "lblPenaltyShot1"
        Me.lblPenaltyShot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPenaltyShot1.Size = New System.Drawing.Size(175, 13)
        Me.lblPenaltyShot1.TabIndex = 175
        
        Me.lblPenaltyShot5.BackColor = System.Drawing.SystemColors.Window
        Me.lblPenaltyShot5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPenaltyShot5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyShot5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPenaltyShot5.Location = New System.Drawing.Point(21, 250)
        Me.lblPenaltyShot5.Name = "lblPenaltyShot5"
        Me.lblPenaltyShot5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPenaltyShot5.Size = New System.Drawing.Size(175, 13)
        Me.lblPenaltyShot5.TabIndex = 171
        
        Me.lblPenaltyShot4.BackColor = System.Drawing.SystemColors.Window
        Me.lblPenaltyShot4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPenaltyShot4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyShot4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPenaltyShot4.Location = New System.Drawing.Point(21, 230)
        Me.lblPenaltyShot4.Name = "lblPenaltyShot4"
        Me.lblPenaltyShot4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPenaltyShot4.Size = New System.Drawing.Size(175, 13)
        Me.lblPenaltyShot4.TabIndex = 172
        
        Me.lblPenaltyShot2.BackColor = System.Drawing.SystemColors.Window
        Me.lblPenaltyShot2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPenaltyShot2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyShot2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPenaltyShot2.Location = New System.Drawing.Point(21, 190)
        Me.lblPenaltyShot2.Name = "lblPenaltyShot2"
        Me.lblPenaltyShot2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPenaltyShot2.Size = New System.Drawing.Size(175, 13)
        Me.lblPenaltyShot2.TabIndex = 174
        
        Me.lblPenaltyShot3.BackColor = System.Drawing.SystemColors.Window
        Me.lblPenaltyShot3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPenaltyShot3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyShot3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPenaltyShot3.Location = New System.Drawing.Point(21, 210)
        Me.lblPenaltyShot3.Name = "lblPenaltyShot3"
        Me.lblPenaltyShot3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPenaltyShot3.Size = New System.Drawing.Size(175, 13)
        Me.lblPenaltyShot3.TabIndex = 173
        
        Me.lblPlaying.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlaying.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlaying.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlaying.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlaying.Location = New System.Drawing.Point(191, 435)
        Me.lblPlaying.Name = "lblPlaying"
        Me.lblPlaying.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlaying.Size = New System.Drawing.Size(426, 16)
        Me.lblPlaying.TabIndex = 235
        
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(7, 435)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(178, 20)
        Me.Label2.TabIndex = 234
        Me.Label2.Text = "Playing the Following Lines :"
        
        Me._lblPlayer_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlayer_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlayer_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPlayer_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlayer_2.Location = New System.Drawing.Point(12, 99)
        Me._lblPlayer_2.Name = "_lblPlayer_2"
        Me._lblPlayer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlayer_2.Size = New System.Drawing.Size(156, 16)
        Me._lblPlayer_2.TabIndex = 230
        Me._lblPlayer_2.Text = "Players"
        
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(644, 449)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(129, 37)
        Me.cmdExit.TabIndex = 225
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        
        Me.lstPlayer.BackColor = System.Drawing.SystemColors.Window
        Me.lstPlayer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPlayer.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPlayer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPlayer.ItemHeight = 14
        Me.lstPlayer.Location = New System.Drawing.Point(12, 119)
        Me.lstPlayer.Name = "lstPlayer"
        Me.lstPlayer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPlayer.Size = New System.Drawing.Size(154, 312)
        Me.lstPlayer.Sorted = True
        Me.lstPlayer.TabIndex = 228
        Me.lstPlayer.TabStop = False
        
        Me._lblNormalTrio_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblNormalTrio_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNormalTrio_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNormalTrio_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNormalTrio_1.Location = New System.Drawing.Point(12, 10)
        Me._lblNormalTrio_1.Name = "_lblNormalTrio_1"
        Me._lblNormalTrio_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNormalTrio_1.Size = New System.Drawing.Size(183, 13)
        Me._lblNormalTrio_1.TabIndex = 51
        Me._lblNormalTrio_1.Text = "Lines #1"
        Me._lblNormalTrio_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lblForwardC1.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardC1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardC1.Location = New System.Drawing.Point(34, 28)
        Me.lblForwardC1.Name = "lblForwardC1"
        Me.lblForwardC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardC1.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardC1.TabIndex = 52
        
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "C"
        
        Me.lblForwardLW1.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardLW1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardLW1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardLW1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardLW1.Location = New System.Drawing.Point(34, 46)
        Me.lblForwardLW1.Name = "lblForwardLW1"
        Me.lblForwardLW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardLW1.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardLW1.TabIndex = 54
        
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "LW"
        
        Me.lblForwardRW1.BackColor = System.Drawing.SystemColors.Window
        Me.lblForwardRW1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForwardRW1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardRW1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForwardRW1.Location = New System.Drawing.Point(34, 64)
        Me.lblForwardRW1.Name = "lblForwardRW1"
        Me.lblForwardRW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForwardRW1.Size = New System.Drawing.Size(175, 13)
        Me.lblForwardRW1.TabIndex = 56
        
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(6, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "RW"
        
        Me.cmdCopyAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopyAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopyAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopyAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopyAll.Location = New System.Drawing.Point(647, 252)
        Me.cmdCopyAll.Name = "cmdCopyAll"
        Me.cmdCopyAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopyAll.Size = New System.Drawing.Size(129, 27)
        Me.cmdCopyAll.TabIndex = 236
        Me.cmdCopyAll.Text = "Copy All Lines"
        Me.cmdCopyAll.UseVisualStyleBackColor = False
        
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        
        Me.TabPage3.Controls.Add(lbl44DefenseTimePCT2)
        Me.TabPage3.Controls.Add(hsc44DefenseTimePCT2)
        Me.TabPage3.Controls.Add(lbl44DefenseOF2)
        Me.TabPage3.Controls.Add(lbl44DefenseDF2)
        Me.TabPage3.Controls.Add(lbl44DefensePHY2)
        Me.TabPage3.Controls.Add(hsc44DefensePhy2)
        Me.TabPage3.Controls.Add(hsc44DefenseDF2)
        Me.TabPage3.Controls.Add(hsc44DefenseOF2)
        
        Me.TabPage3.Controls.Add(lbl44DefenseTimePCT1)
        Me.TabPage3.Controls.Add(hsc44DefenseTimePCT1)
        Me.TabPage3.Controls.Add(lbl44DefenseOF1)
        Me.TabPage3.Controls.Add(lbl44DefenseDF1)
        Me.TabPage3.Controls.Add(lbl44DefensePHY1)
        Me.TabPage3.Controls.Add(hsc44DefensePhy1)
        Me.TabPage3.Controls.Add(hsc44DefenseDF1)
        Me.TabPage3.Controls.Add(hsc44DefenseOF1)
        
        Me.TabPage3.Controls.Add(Label32)
        Me.TabPage3.Controls.Add(lbl44Defense11)
        Me.TabPage3.Controls.Add(Label34)
        Me.TabPage3.Controls.Add(lbl44Defense21)
        Me.TabPage3.Controls.Add(Label36)
        
        Me.TabPage3.Controls.Add(Label38)
        Me.TabPage3.Controls.Add(lbl44Defense12)
        Me.TabPage3.Controls.Add(Label40)
        Me.TabPage3.Controls.Add(lbl44Defense22)
        Me.TabPage3.Controls.Add(Label42)
        
        Me.TabPage3.Controls.Add(Label43)
        Me.TabPage3.Controls.Add(Label44)
        
        Me.TabPage3.Controls.Add(lbl44TimePCT2)
        Me.TabPage3.Controls.Add(hsc44TimePCT2)
        Me.TabPage3.Controls.Add(lbl44OF2)
        Me.TabPage3.Controls.Add(lbl44DF2)
        Me.TabPage3.Controls.Add(lbl44PHY2)
        Me.TabPage3.Controls.Add(hsc44Phy2)
        Me.TabPage3.Controls.Add(hsc44DF2)
        Me.TabPage3.Controls.Add(hsc44OF2)
        
        Me.TabPage3.Controls.Add(lbl44TimePCT1)
        Me.TabPage3.Controls.Add(hsc44TimePCT1)
        Me.TabPage3.Controls.Add(lbl44OF1)
        Me.TabPage3.Controls.Add(lbl44DF1)
        Me.TabPage3.Controls.Add(lbl44PHY1)
        Me.TabPage3.Controls.Add(hsc44Phy1)
        Me.TabPage3.Controls.Add(hsc44DF1)
        Me.TabPage3.Controls.Add(hsc44OF1)
        
        Me.TabPage3.Controls.Add(Label53)
        Me.TabPage3.Controls.Add(lbl44F11)
        Me.TabPage3.Controls.Add(Label55)
        Me.TabPage3.Controls.Add(lbl44F21)
        Me.TabPage3.Controls.Add(Label57)
        
        Me.TabPage3.Controls.Add(Label60)
        Me.TabPage3.Controls.Add(lbl44F12)
        Me.TabPage3.Controls.Add(Label62)
        Me.TabPage3.Controls.Add(lbl44F22)
        Me.TabPage3.Controls.Add(Label65)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(449, 293)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "4vs4"
        
        Me.lbl44DefenseTimePCT2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefenseTimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefenseTimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefenseTimePCT2.Location = New System.Drawing.Point(242, 270)
        Me.lbl44DefenseTimePCT2.Name = "lbl44DefenseTimePCT2"
        Me.lbl44DefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefenseTimePCT2.Size = New System.Drawing.Size(68, 17)
        Me.lbl44DefenseTimePCT2.TabIndex = 354
        Me.lbl44DefenseTimePCT2.Text = "Time % : "
        
        Me.hsc44DefenseTimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefenseTimePCT2.LargeChange = 1
        Me.hsc44DefenseTimePCT2.Location = New System.Drawing.Point(318, 270)
        Me.hsc44DefenseTimePCT2.Maximum = 99
        Me.hsc44DefenseTimePCT2.Name = "hsc44DefenseTimePCT2"
        Me.hsc44DefenseTimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefenseTimePCT2.Size = New System.Drawing.Size(112, 13)
        Me.hsc44DefenseTimePCT2.TabIndex = 355
        Me.hsc44DefenseTimePCT2.TabStop = True
        
        Me.lbl44DefenseOF2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefenseOF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefenseOF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefenseOF2.Location = New System.Drawing.Point(375, 231)
        Me.lbl44DefenseOF2.Name = "lbl44DefenseOF2"
        Me.lbl44DefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefenseOF2.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DefenseOF2.TabIndex = 348
        Me.lbl44DefenseOF2.Text = "OF : 2"
        
        Me.lbl44DefenseDF2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefenseDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefenseDF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefenseDF2.Location = New System.Drawing.Point(305, 231)
        Me.lbl44DefenseDF2.Name = "lbl44DefenseDF2"
        Me.lbl44DefenseDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefenseDF2.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DefenseDF2.TabIndex = 349
        Me.lbl44DefenseDF2.Text = "DF : 2"
        
        Me.lbl44DefensePHY2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefensePHY2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefensePHY2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefensePHY2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefensePHY2.Location = New System.Drawing.Point(240, 231)
        Me.lbl44DefensePHY2.Name = "lbl44DefensePHY2"
        Me.lbl44DefensePHY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefensePHY2.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DefensePHY2.TabIndex = 350
        Me.lbl44DefensePHY2.Text = "Phy : 1"
        
        Me.hsc44DefensePhy2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefensePhy2.LargeChange = 1
        Me.hsc44DefensePhy2.Location = New System.Drawing.Point(243, 248)
        Me.hsc44DefensePhy2.Maximum = 5
        Me.hsc44DefensePhy2.Name = "hsc44DefensePhy2"
        Me.hsc44DefensePhy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefensePhy2.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DefensePhy2.TabIndex = 351
        Me.hsc44DefensePhy2.TabStop = True
        
        Me.hsc44DefenseDF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefenseDF2.LargeChange = 1
        Me.hsc44DefenseDF2.Location = New System.Drawing.Point(308, 248)
        Me.hsc44DefenseDF2.Maximum = 5
        Me.hsc44DefenseDF2.Name = "hsc44DefenseDF2"
        Me.hsc44DefenseDF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefenseDF2.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DefenseDF2.TabIndex = 352
        Me.hsc44DefenseDF2.TabStop = True
        
        Me.hsc44DefenseOF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefenseOF2.LargeChange = 1
        Me.hsc44DefenseOF2.Location = New System.Drawing.Point(378, 248)
        Me.hsc44DefenseOF2.Maximum = 5
        Me.hsc44DefenseOF2.Name = "hsc44DefenseOF2"
        Me.hsc44DefenseOF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefenseOF2.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DefenseOF2.TabIndex = 353
        Me.hsc44DefenseOF2.TabStop = True
        
        Me.lbl44DefenseTimePCT1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefenseTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefenseTimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefenseTimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefenseTimePCT1.Location = New System.Drawing.Point(17, 270)
        Me.lbl44DefenseTimePCT1.Name = "lbl44DefenseTimePCT1"
        Me.lbl44DefenseTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefenseTimePCT1.Size = New System.Drawing.Size(68, 17)
        Me.lbl44DefenseTimePCT1.TabIndex = 346
        Me.lbl44DefenseTimePCT1.Text = "Time % : "
        
        Me.hsc44DefenseTimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefenseTimePCT1.LargeChange = 1
        Me.hsc44DefenseTimePCT1.Location = New System.Drawing.Point(93, 270)
        Me.hsc44DefenseTimePCT1.Maximum = 99
        Me.hsc44DefenseTimePCT1.Name = "hsc44DefenseTimePCT1"
        Me.hsc44DefenseTimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefenseTimePCT1.Size = New System.Drawing.Size(112, 13)
        Me.hsc44DefenseTimePCT1.TabIndex = 347
        Me.hsc44DefenseTimePCT1.TabStop = True
        
        Me.lbl44DefenseOF1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefenseOF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefenseOF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefenseOF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefenseOF1.Location = New System.Drawing.Point(150, 231)
        Me.lbl44DefenseOF1.Name = "lbl44DefenseOF1"
        Me.lbl44DefenseOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefenseOF1.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DefenseOF1.TabIndex = 340
        Me.lbl44DefenseOF1.Text = "OF : 2"
        
        Me.lbl44DefenseDF1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefenseDF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefenseDF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefenseDF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefenseDF1.Location = New System.Drawing.Point(80, 231)
        Me.lbl44DefenseDF1.Name = "lbl44DefenseDF1"
        Me.lbl44DefenseDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefenseDF1.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DefenseDF1.TabIndex = 341
        Me.lbl44DefenseDF1.Text = "DF : 2"
        
        Me.lbl44DefensePHY1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DefensePHY1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DefensePHY1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DefensePHY1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DefensePHY1.Location = New System.Drawing.Point(15, 231)
        Me.lbl44DefensePHY1.Name = "lbl44DefensePHY1"
        Me.lbl44DefensePHY1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DefensePHY1.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DefensePHY1.TabIndex = 342
        Me.lbl44DefensePHY1.Text = "Phy : 1"
        
        Me.hsc44DefensePhy1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefensePhy1.LargeChange = 1
        Me.hsc44DefensePhy1.Location = New System.Drawing.Point(18, 248)
        Me.hsc44DefensePhy1.Maximum = 5
        Me.hsc44DefensePhy1.Name = "hsc44DefensePhy1"
        Me.hsc44DefensePhy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefensePhy1.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DefensePhy1.TabIndex = 343
        Me.hsc44DefensePhy1.TabStop = True
        
        Me.hsc44DefenseDF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefenseDF1.LargeChange = 1
        Me.hsc44DefenseDF1.Location = New System.Drawing.Point(83, 248)
        Me.hsc44DefenseDF1.Maximum = 5
        Me.hsc44DefenseDF1.Name = "hsc44DefenseDF1"
        Me.hsc44DefenseDF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefenseDF1.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DefenseDF1.TabIndex = 344
        Me.hsc44DefenseDF1.TabStop = True
        
        Me.hsc44DefenseOF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DefenseOF1.LargeChange = 1
        Me.hsc44DefenseOF1.Location = New System.Drawing.Point(153, 248)
        Me.hsc44DefenseOF1.Maximum = 5
        Me.hsc44DefenseOF1.Name = "hsc44DefenseOF1"
        Me.hsc44DefenseOF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DefenseOF1.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DefenseOF1.TabIndex = 345
        Me.hsc44DefenseOF1.TabStop = True
        
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(8, 156)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(183, 13)
        Me.Label32.TabIndex = 330
        Me.Label32.Text = "4 vs 4 Pair #1"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lbl44Defense11.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44Defense11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44Defense11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44Defense11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44Defense11.Location = New System.Drawing.Point(36, 180)
        Me.lbl44Defense11.Name = "lbl44Defense11"
        Me.lbl44Defense11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44Defense11.Size = New System.Drawing.Size(175, 13)
        Me.lbl44Defense11.TabIndex = 331
        
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(8, 180)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(21, 13)
        Me.Label34.TabIndex = 332
        Me.Label34.Text = "D"
        
        Me.lbl44Defense21.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44Defense21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44Defense21.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44Defense21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44Defense21.Location = New System.Drawing.Point(36, 198)
        Me.lbl44Defense21.Name = "lbl44Defense21"
        Me.lbl44Defense21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44Defense21.Size = New System.Drawing.Size(175, 13)
        Me.lbl44Defense21.TabIndex = 333
        
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(8, 198)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(21, 13)
        Me.Label36.TabIndex = 334
        Me.Label36.Text = "D"
        
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(238, 156)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(183, 13)
        Me.Label38.TabIndex = 335
        Me.Label38.Text = "4 vs 4 Pair #2"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lbl44Defense12.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44Defense12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44Defense12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44Defense12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44Defense12.Location = New System.Drawing.Point(258, 180)
        Me.lbl44Defense12.Name = "lbl44Defense12"
        Me.lbl44Defense12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44Defense12.Size = New System.Drawing.Size(175, 13)
        Me.lbl44Defense12.TabIndex = 336
        
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(230, 180)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(21, 13)
        Me.Label40.TabIndex = 337
        Me.Label40.Text = "D"
        
        Me.lbl44Defense22.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44Defense22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44Defense22.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44Defense22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44Defense22.Location = New System.Drawing.Point(258, 198)
        Me.lbl44Defense22.Name = "lbl44Defense22"
        Me.lbl44Defense22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44Defense22.Size = New System.Drawing.Size(175, 13)
        Me.lbl44Defense22.TabIndex = 338
        
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(230, 198)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(21, 13)
        Me.Label42.TabIndex = 339
        Me.Label42.Text = "D"
        
        Me.Label43.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label43.Location = New System.Drawing.Point(226, 1)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(1, 290)
        Me.Label43.TabIndex = 329
        
        Me.Label44.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label44.Location = New System.Drawing.Point(1, 146)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(440, 1)
        Me.Label44.TabIndex = 328
        
        Me.lbl44TimePCT2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44TimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44TimePCT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44TimePCT2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44TimePCT2.Location = New System.Drawing.Point(242, 124)
        Me.lbl44TimePCT2.Name = "lbl44TimePCT2"
        Me.lbl44TimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44TimePCT2.Size = New System.Drawing.Size(68, 17)
        Me.lbl44TimePCT2.TabIndex = 326
        Me.lbl44TimePCT2.Text = "Time % : "
        
        Me.hsc44TimePCT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44TimePCT2.LargeChange = 1
        Me.hsc44TimePCT2.Location = New System.Drawing.Point(318, 124)
        Me.hsc44TimePCT2.Maximum = 99
        Me.hsc44TimePCT2.Name = "hsc44TimePCT2"
        Me.hsc44TimePCT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44TimePCT2.Size = New System.Drawing.Size(112, 13)
        Me.hsc44TimePCT2.TabIndex = 327
        Me.hsc44TimePCT2.TabStop = True
        
        Me.lbl44OF2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44OF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44OF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44OF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44OF2.Location = New System.Drawing.Point(375, 85)
        Me.lbl44OF2.Name = "lbl44OF2"
        Me.lbl44OF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44OF2.Size = New System.Drawing.Size(50, 17)
        Me.lbl44OF2.TabIndex = 320
        Me.lbl44OF2.Text = "OF : 2"
        
        Me.lbl44DF2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DF2.Location = New System.Drawing.Point(305, 85)
        Me.lbl44DF2.Name = "lbl44DF2"
        Me.lbl44DF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DF2.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DF2.TabIndex = 321
        Me.lbl44DF2.Text = "DF : 2"
        
        Me.lbl44PHY2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44PHY2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44PHY2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44PHY2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44PHY2.Location = New System.Drawing.Point(240, 85)
        Me.lbl44PHY2.Name = "lbl44PHY2"
        Me.lbl44PHY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44PHY2.Size = New System.Drawing.Size(50, 17)
        Me.lbl44PHY2.TabIndex = 322
        Me.lbl44PHY2.Text = "Phy : 1"
        
        Me.hsc44Phy2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44Phy2.LargeChange = 1
        Me.hsc44Phy2.Location = New System.Drawing.Point(243, 102)
        Me.hsc44Phy2.Maximum = 5
        Me.hsc44Phy2.Name = "hsc44Phy2"
        Me.hsc44Phy2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44Phy2.Size = New System.Drawing.Size(50, 13)
        Me.hsc44Phy2.TabIndex = 323
        Me.hsc44Phy2.TabStop = True
        
        Me.hsc44DF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DF2.LargeChange = 1
        Me.hsc44DF2.Location = New System.Drawing.Point(308, 102)
        Me.hsc44DF2.Maximum = 5
        Me.hsc44DF2.Name = "hsc44DF2"
        Me.hsc44DF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DF2.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DF2.TabIndex = 324
        Me.hsc44DF2.TabStop = True
        
        Me.hsc44OF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44OF2.LargeChange = 1
        Me.hsc44OF2.Location = New System.Drawing.Point(378, 102)
        Me.hsc44OF2.Maximum = 5
        Me.hsc44OF2.Name = "hsc44OF2"
        Me.hsc44OF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44OF2.Size = New System.Drawing.Size(50, 13)
        Me.hsc44OF2.TabIndex = 325
        Me.hsc44OF2.TabStop = True
        
        Me.lbl44TimePCT1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44TimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44TimePCT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44TimePCT1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44TimePCT1.Location = New System.Drawing.Point(17, 124)
        Me.lbl44TimePCT1.Name = "lbl44TimePCT1"
        Me.lbl44TimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44TimePCT1.Size = New System.Drawing.Size(68, 17)
        Me.lbl44TimePCT1.TabIndex = 318
        Me.lbl44TimePCT1.Text = "Time % : "
        
        Me.hsc44TimePCT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44TimePCT1.LargeChange = 1
        Me.hsc44TimePCT1.Location = New System.Drawing.Point(93, 124)
        Me.hsc44TimePCT1.Maximum = 99
        Me.hsc44TimePCT1.Name = "hsc44TimePCT1"
        Me.hsc44TimePCT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44TimePCT1.Size = New System.Drawing.Size(112, 13)
        Me.hsc44TimePCT1.TabIndex = 319
        Me.hsc44TimePCT1.TabStop = True
        
        Me.lbl44OF1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44OF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44OF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44OF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44OF1.Location = New System.Drawing.Point(150, 85)
        Me.lbl44OF1.Name = "lbl44OF1"
        Me.lbl44OF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44OF1.Size = New System.Drawing.Size(50, 17)
        Me.lbl44OF1.TabIndex = 312
        Me.lbl44OF1.Text = "OF : 2"
        
        Me.lbl44DF1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44DF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44DF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44DF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44DF1.Location = New System.Drawing.Point(80, 85)
        Me.lbl44DF1.Name = "lbl44DF1"
        Me.lbl44DF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44DF1.Size = New System.Drawing.Size(50, 17)
        Me.lbl44DF1.TabIndex = 313
        Me.lbl44DF1.Text = "DF : 2"
        
        Me.lbl44PHY1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl44PHY1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44PHY1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44PHY1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl44PHY1.Location = New System.Drawing.Point(15, 85)
        Me.lbl44PHY1.Name = "lbl44PHY1"
        Me.lbl44PHY1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44PHY1.Size = New System.Drawing.Size(50, 17)
        Me.lbl44PHY1.TabIndex = 314
        Me.lbl44PHY1.Text = "Phy : 1"
        
        Me.hsc44Phy1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44Phy1.LargeChange = 1
        Me.hsc44Phy1.Location = New System.Drawing.Point(18, 102)
        Me.hsc44Phy1.Maximum = 5
        Me.hsc44Phy1.Name = "hsc44Phy1"
        Me.hsc44Phy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44Phy1.Size = New System.Drawing.Size(50, 13)
        Me.hsc44Phy1.TabIndex = 315
        Me.hsc44Phy1.TabStop = True
        
        Me.hsc44DF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44DF1.LargeChange = 1
        Me.hsc44DF1.Location = New System.Drawing.Point(83, 102)
        Me.hsc44DF1.Maximum = 5
        Me.hsc44DF1.Name = "hsc44DF1"
        Me.hsc44DF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44DF1.Size = New System.Drawing.Size(50, 13)
        Me.hsc44DF1.TabIndex = 316
        Me.hsc44DF1.TabStop = True
        
        Me.hsc44OF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hsc44OF1.LargeChange = 1
        Me.hsc44OF1.Location = New System.Drawing.Point(153, 102)
        Me.hsc44OF1.Maximum = 5
        Me.hsc44OF1.Name = "hsc44OF1"
        Me.hsc44OF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsc44OF1.Size = New System.Drawing.Size(50, 13)
        Me.hsc44OF1.TabIndex = 317
        Me.hsc44OF1.TabStop = True
        
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(8, 10)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(183, 13)
        Me.Label53.TabIndex = 298
        Me.Label53.Text = "4 vs 4 Lines #1"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.TopCenter
        
        Me.lbl44F11.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44F11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44F11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44F11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl44F11.Location = New System.Drawing.Point(34, 28)
        Me.lbl44F11.Name = "lbl44F11"
        Me.lbl44F11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44F11.Size = New System.Drawing.Size(175, 13)
        Me.lbl44F11.TabIndex = 299
        
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(6, 28)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(21, 13)
        Me.Label55.TabIndex = 300
        Me.Label55.Text = "C"
        
        Me.lbl44F21.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44F21.Cursor = System.Windows.Forms.Cursors.Default
        
    End Sub
#End Region
End Class
