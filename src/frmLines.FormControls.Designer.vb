Partial Class frmLines
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLines))
        Me.vscDay.Size = New System.Drawing.Size(30, 27)
        Me.vscDay.TabIndex = 282
        Me.vscDay.TabStop = True
        Me.vscDay.Value = 1
        Me.lblGame.BackColor = System.Drawing.SystemColors.Control
        Me.lblGame.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGame.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGame.Location = New System.Drawing.Point(52, 47)
        Me.lblGame.Name = "lblGame"
        Me.lblGame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGame.Size = New System.Drawing.Size(536, 20)
        Me.lblGame.TabIndex = 281
        Me.lblGame.Text = "For Game"
        Me.chkPosition4.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition4.Location = New System.Drawing.Point(375, 75)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition4.Size = New System.Drawing.Size(74, 21)
        Me.chkPosition4.TabIndex = 278
        Me.chkPosition4.Text = "Defense"
        Me.chkPosition4.UseVisualStyleBackColor = False
        Me.chkPosition3.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition3.Location = New System.Drawing.Point(272, 75)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition3.Size = New System.Drawing.Size(94, 21)
        Me.chkPosition3.TabIndex = 277
        Me.chkPosition3.Text = "Right Wing"
        Me.chkPosition3.UseVisualStyleBackColor = False
        Me.chkPosition2.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition2.Location = New System.Drawing.Point(167, 75)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition2.Size = New System.Drawing.Size(82, 21)
        Me.chkPosition2.TabIndex = 276
        Me.chkPosition2.Text = "Left Wing"
        Me.chkPosition2.UseVisualStyleBackColor = False
        Me.chkPosition1.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition1.Location = New System.Drawing.Point(81, 75)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition1.Size = New System.Drawing.Size(69, 21)
        Me.chkPosition1.TabIndex = 275
        Me.chkPosition1.Text = "Center"
        Me.chkPosition1.UseVisualStyleBackColor = False
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(62, 17)
        Me.Label1.TabIndex = 280
        Me.Label1.Text = "Show : "
        Me.chkPosition5.BackColor = System.Drawing.SystemColors.Control
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPosition5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPosition5.Location = New System.Drawing.Point(470, 75)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPosition5.Size = New System.Drawing.Size(65, 21)
        Me.chkPosition5.TabIndex = 279
        Me.chkPosition5.Text = "Goalie"
        Me.chkPosition5.UseVisualStyleBackColor = False
        Me.Label14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(635, 435)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 1)
        Me.Label14.TabIndex = 287
        Me.Label20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Location = New System.Drawing.Point(635, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 1)
        Me.Label20.TabIndex = 286
        Me.Label31.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label31.Location = New System.Drawing.Point(635, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(1, 500)
        Me.Label31.TabIndex = 285
        Me.lblCondition.BackColor = System.Drawing.SystemColors.Window
        Me.lblCondition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCondition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCondition.Location = New System.Drawing.Point(87, 479)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCondition.Size = New System.Drawing.Size(42, 17)
        Me.lblCondition.TabIndex = 289
        Me.lblCondition.Text = "100"
        Me.lblCondition.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCondition.Visible = False
        Me.lblConditionLabel.BackColor = System.Drawing.SystemColors.Control
        Me.lblConditionLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditionLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConditionLabel.Location = New System.Drawing.Point(90, 461)
        Me.lblConditionLabel.Name = "lblConditionLabel"
        Me.lblConditionLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditionLabel.Size = New System.Drawing.Size(34, 17)
        Me.lblConditionLabel.TabIndex = 288
        Me.lblConditionLabel.Text = "CON"
        Me.lblConditionLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblConditionLabel.Visible = False
        Me.cmdResetStrategyandTime.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResetStrategyandTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetStrategyandTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetStrategyandTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetStrategyandTime.Location = New System.Drawing.Point(647, 299)
        Me.cmdResetStrategyandTime.Name = "cmdResetStrategyandTime"
        Me.cmdResetStrategyandTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetStrategyandTime.Size = New System.Drawing.Size(129, 45)
        Me.cmdResetStrategyandTime.TabIndex = 290
        Me.cmdResetStrategyandTime.Text = "Reset Strategy and Time"
        Me.cmdResetStrategyandTime.UseVisualStyleBackColor = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 504)
        Me.Controls.Add(Me.cmdResetStrategyandTime)
        Me.Controls.Add(Me.lblCondition)
        Me.Controls.Add(Me.lblConditionLabel)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.cmdComplete)
        Me.Controls.Add(Me.vscDay)
        Me.Controls.Add(Me.lblGame)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkPosition5)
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
        Me.Controls.Add(Me.Label3)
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
        Me.Controls.Add(Me.cmdWipeLines)
        Me.Controls.Add(Me.lblPlaying)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._lblPlayer_2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstPlayer)
        Me.Controls.Add(Me.cmdCopyAll)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.cmdPartialLine)
        Me.Controls.Add(Me.cmdAutoLines)
        Me.Controls.Add(Me.TabLine)
        Me.Controls.Add(Me.lblTeamName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLines"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabLine.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
