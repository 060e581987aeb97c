<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaiver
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
        Me.lblWaiver = New System.Windows.Forms.Label()
        Me.lstWaiver = New System.Windows.Forms.ListBox()
        Me.cmdClaim = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblWaiver
        '
        Me.lblWaiver.BackColor = System.Drawing.SystemColors.Control
        Me.lblWaiver.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWaiver.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaiver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWaiver.Location = New System.Drawing.Point(12, 9)
        Me.lblWaiver.Name = "lblWaiver"
        Me.lblWaiver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWaiver.Size = New System.Drawing.Size(560, 19)
        Me.lblWaiver.TabIndex = 0
        Me.lblWaiver.Text = "Players on Waivers"
        Me.lblWaiver.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstWaiver
        '
        Me.lstWaiver.BackColor = System.Drawing.SystemColors.Window
        Me.lstWaiver.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstWaiver.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWaiver.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstWaiver.HorizontalScrollbar = True
        Me.lstWaiver.ItemHeight = 14
        Me.lstWaiver.Location = New System.Drawing.Point(12, 35)
        Me.lstWaiver.Name = "lstWaiver"
        Me.lstWaiver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstWaiver.Size = New System.Drawing.Size(560, 228)
        Me.lstWaiver.TabIndex = 1
        '
        'cmdClaim
        '
        Me.cmdClaim.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClaim.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClaim.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClaim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClaim.Location = New System.Drawing.Point(12, 275)
        Me.cmdClaim.Name = "cmdClaim"
        Me.cmdClaim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClaim.Size = New System.Drawing.Size(147, 27)
        Me.cmdClaim.TabIndex = 2
        Me.cmdClaim.TabStop = False
        Me.cmdClaim.Text = "Claim"
        Me.cmdClaim.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(431, 275)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(141, 27)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'frmWaiver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 314)
        Me.Controls.Add(Me.lblWaiver)
        Me.Controls.Add(Me.lstWaiver)
        Me.Controls.Add(Me.cmdClaim)
        Me.Controls.Add(Me.cmdExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmWaiver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VelleRio Hockey Simulator"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents lblWaiver As System.Windows.Forms.Label
    Public WithEvents lstWaiver As System.Windows.Forms.ListBox
    Public WithEvents cmdClaim As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
End Class
