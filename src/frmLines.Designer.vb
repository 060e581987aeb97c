Partial Class frmLines
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.lblBackupGoalerText = New System.Windows.Forms.Label()
		Me.cmdWipeLines = New System.Windows.Forms.Button()
		Me.lblBackupGoaler = New System.Windows.Forms.Label()
		Me.lblStartGoalerText = New System.Windows.Forms.Label()
		Me.lblStartGoaler = New System.Windows.Forms.Label()
		Me.Label87 = New System.Windows.Forms.Label()
		Me.lblExtraForward4 = New System.Windows.Forms.Label()
		Me.lblExtraForward5 = New System.Windows.Forms.Label()
		Me.TabPage7 = New System.Windows.Forms.TabPage()
		Me.txtCoachGoal4 = New System.Windows.Forms.TextBox()
		Me.Label70 = New System.Windows.Forms.Label()
		Me.Label71 = New System.Windows.Forms.Label()
		Me.lblStats42 = New System.Windows.Forms.Label()
		Me.lblStats41 = New System.Windows.Forms.Label()
		Me.lblStats40 = New System.Windows.Forms.Label()
		Me.hscStats40 = New System.Windows.Forms.HScrollBar()
		Me.hscStats41 = New System.Windows.Forms.HScrollBar()
		Me.hscStats42 = New System.Windows.Forms.HScrollBar()
		Me.txtCoachGoal3 = New System.Windows.Forms.TextBox()
		Me.Label63 = New System.Windows.Forms.Label()
		Me.Label64 = New System.Windows.Forms.Label()
		Me.lblStats32 = New System.Windows.Forms.Label()
		Me.lblStats31 = New System.Windows.Forms.Label()
		Me.lblStats30 = New System.Windows.Forms.Label()
		Me.hscStats30 = New System.Windows.Forms.HScrollBar()
		Me.hscStats31 = New System.Windows.Forms.HScrollBar()
		Me.hscStats32 = New System.Windows.Forms.HScrollBar()
		Me.Label50 = New System.Windows.Forms.Label()
		Me.lblStats22 = New System.Windows.Forms.Label()
		Me.lblStats21 = New System.Windows.Forms.Label()
		Me.lblStats20 = New System.Windows.Forms.Label()
		Me.hscStats00 = New System.Windows.Forms.HScrollBar()
		Me.hscStats01 = New System.Windows.Forms.HScrollBar()
		Me.hscStats02 = New System.Windows.Forms.HScrollBar()
		Me.txtCoachGoal1 = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label35 = New System.Windows.Forms.Label()
		Me.lblStats12 = New System.Windows.Forms.Label()
		Me.lblStats11 = New System.Windows.Forms.Label()
		Me.lblStats10 = New System.Windows.Forms.Label()
		Me.hscStats20 = New System.Windows.Forms.HScrollBar()
		Me.hscStats21 = New System.Windows.Forms.HScrollBar()
		Me.hscStats22 = New System.Windows.Forms.HScrollBar()
		Me.txtCoachGoal0 = New System.Windows.Forms.TextBox()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.lblStats02 = New System.Windows.Forms.Label()
		Me.lblStats01 = New System.Windows.Forms.Label()
		Me.lblStats00 = New System.Windows.Forms.Label()
		Me.hscStats10 = New System.Windows.Forms.HScrollBar()
		Me.hscStats11 = New System.Windows.Forms.HScrollBar()
		Me.hscStats12 = New System.Windows.Forms.HScrollBar()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.Label69 = New System.Windows.Forms.Label()
		Me.Label72 = New System.Windows.Forms.Label()
		Me.Label73 = New System.Windows.Forms.Label()
		Me.txtRemoveGoaliesSecond = New System.Windows.Forms.TextBox()
		Me.txtPullGoalerMinPct = New System.Windows.Forms.TextBox()
		Me.txtPullGoalerMinGoal = New System.Windows.Forms.TextBox()
		Me.lblExtraForward1 = New System.Windows.Forms.Label()
		Me.lblExtraForward2 = New System.Windows.Forms.Label()
		Me.lblExtraForward3 = New System.Windows.Forms.Label()
		Me.TabPage4 = New System.Windows.Forms.TabPage()
		Me.lblPKDefenseTimePCT2 = New System.Windows.Forms.Label()
		Me.hscPKDefenseTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblPKDefenseOF2 = New System.Windows.Forms.Label()
		Me.lblPKDefenseDF2 = New System.Windows.Forms.Label()
		Me.lblPKDefensePhy2 = New System.Windows.Forms.Label()
		Me.hscPKDefensePhy2 = New System.Windows.Forms.HScrollBar()
		Me.hscPKDefenseDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscPKDefenseOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblPKDefenseTimePCT1 = New System.Windows.Forms.Label()
		Me.hscPKDefenseTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblPKDefenseOF1 = New System.Windows.Forms.Label()
		Me.lblPKDefenseDF1 = New System.Windows.Forms.Label()
		Me.lblPKDefensePhy1 = New System.Windows.Forms.Label()
		Me.hscPKDefensePhy1 = New System.Windows.Forms.HScrollBar()
		Me.hscPKDefenseDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscPKDefenseOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label84 = New System.Windows.Forms.Label()
		Me.lblPKDefense11 = New System.Windows.Forms.Label()
		Me.Label94 = New System.Windows.Forms.Label()
		Me.lblPKDefense21 = New System.Windows.Forms.Label()
		Me.Label98 = New System.Windows.Forms.Label()
		Me.Label100 = New System.Windows.Forms.Label()
		Me.lblPKDefense12 = New System.Windows.Forms.Label()
		Me.Label105 = New System.Windows.Forms.Label()
		Me.lblPKDefense22 = New System.Windows.Forms.Label()
		Me.Label107 = New System.Windows.Forms.Label()
		Me.Label108 = New System.Windows.Forms.Label()
		Me.Label109 = New System.Windows.Forms.Label()
		Me.lblPKTimePCT2 = New System.Windows.Forms.Label()
		Me.hscPKTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblPKOF2 = New System.Windows.Forms.Label()
		Me.lblPKDF2 = New System.Windows.Forms.Label()
		Me.lblPKPhy2 = New System.Windows.Forms.Label()
		Me.hscPKPhy2 = New System.Windows.Forms.HScrollBar()
		Me.hscPKDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscPKOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblPKTimePCT1 = New System.Windows.Forms.Label()
		Me.hscPKTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblPKOF1 = New System.Windows.Forms.Label()
		Me.lblPKDF1 = New System.Windows.Forms.Label()
		Me.lblPKPhy1 = New System.Windows.Forms.Label()
		Me.hscPKPhy1 = New System.Windows.Forms.HScrollBar()
		Me.hscPKDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscPKOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label126 = New System.Windows.Forms.Label()
		Me.lblPKF11 = New System.Windows.Forms.Label()
		Me.Label128 = New System.Windows.Forms.Label()
		Me.lblPKF21 = New System.Windows.Forms.Label()
		Me.Label130 = New System.Windows.Forms.Label()
		Me.Label131 = New System.Windows.Forms.Label()
		Me.lblPKF12 = New System.Windows.Forms.Label()
		Me.Label133 = New System.Windows.Forms.Label()
		Me.lblPKF22 = New System.Windows.Forms.Label()
		Me.Label135 = New System.Windows.Forms.Label()
		Me.TabPage6 = New System.Windows.Forms.TabPage()
		Me.Label52 = New System.Windows.Forms.Label()
		Me.Label56 = New System.Windows.Forms.Label()
		Me.Label59 = New System.Windows.Forms.Label()
		Me.Label61 = New System.Windows.Forms.Label()
		Me.Label66 = New System.Windows.Forms.Label()
		Me.Label67 = New System.Windows.Forms.Label()
		Me.Label47 = New System.Windows.Forms.Label()
		Me.Label45 = New System.Windows.Forms.Label()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.Label68 = New System.Windows.Forms.Label()
		Me.Label82 = New System.Windows.Forms.Label()
		Me.Label86 = New System.Windows.Forms.Label()
		Me.lblExtraDefense0 = New System.Windows.Forms.Label()
		Me.lblExtraForward0 = New System.Windows.Forms.Label()
		Me.lblThirdGoalerText = New System.Windows.Forms.Label()
		Me.lblThirdGoaler = New System.Windows.Forms.Label()
		Me.Label81 = New System.Windows.Forms.Label()
		Me.lblExtraDefense1 = New System.Windows.Forms.Label()
		Me.lblExtraDefense2 = New System.Windows.Forms.Label()
		Me.lblExtraDefense3 = New System.Windows.Forms.Label()
		Me.lblExtraDefense4 = New System.Windows.Forms.Label()
		Me.lblExtraDefense5 = New System.Windows.Forms.Label()
		Me.Label75 = New System.Windows.Forms.Label()
		Me.lblPenaltyShot1 = New System.Windows.Forms.Label()
		Me.lblPenaltyShot5 = New System.Windows.Forms.Label()
		Me.lblPenaltyShot4 = New System.Windows.Forms.Label()
		Me.lblPenaltyShot2 = New System.Windows.Forms.Label()
		Me.lblPenaltyShot3 = New System.Windows.Forms.Label()
		Me.lblPlaying = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me._lblPlayer_2 = New System.Windows.Forms.Label()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.lstPlayer = New System.Windows.Forms.ListBox()
		Me._lblNormalTrio_1 = New System.Windows.Forms.Label()
		Me.lblForwardC1 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.lblForwardLW1 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.lblForwardRW1 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.cmdCopyAll = New System.Windows.Forms.Button()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.lbl44DefenseTimePCT2 = New System.Windows.Forms.Label()
		Me.hsc44DefenseTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lbl44DefenseOF2 = New System.Windows.Forms.Label()
		Me.lbl44DefenseDF2 = New System.Windows.Forms.Label()
		Me.lbl44DefensePHY2 = New System.Windows.Forms.Label()
		Me.hsc44DefensePhy2 = New System.Windows.Forms.HScrollBar()
		Me.hsc44DefenseDF2 = New System.Windows.Forms.HScrollBar()
		Me.hsc44DefenseOF2 = New System.Windows.Forms.HScrollBar()
		Me.lbl44DefenseTimePCT1 = New System.Windows.Forms.Label()
		Me.hsc44DefenseTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lbl44DefenseOF1 = New System.Windows.Forms.Label()
		Me.lbl44DefenseDF1 = New System.Windows.Forms.Label()
		Me.lbl44DefensePHY1 = New System.Windows.Forms.Label()
		Me.hsc44DefensePhy1 = New System.Windows.Forms.HScrollBar()
		Me.hsc44DefenseDF1 = New System.Windows.Forms.HScrollBar()
		Me.hsc44DefenseOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label32 = New System.Windows.Forms.Label()
		Me.lbl44Defense11 = New System.Windows.Forms.Label()
		Me.Label34 = New System.Windows.Forms.Label()
		Me.lbl44Defense21 = New System.Windows.Forms.Label()
		Me.Label36 = New System.Windows.Forms.Label()
		Me.Label38 = New System.Windows.Forms.Label()
		Me.lbl44Defense12 = New System.Windows.Forms.Label()
		Me.Label40 = New System.Windows.Forms.Label()
		Me.lbl44Defense22 = New System.Windows.Forms.Label()
		Me.Label42 = New System.Windows.Forms.Label()
		Me.Label43 = New System.Windows.Forms.Label()
		Me.Label44 = New System.Windows.Forms.Label()
		Me.lbl44TimePCT2 = New System.Windows.Forms.Label()
		Me.hsc44TimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lbl44OF2 = New System.Windows.Forms.Label()
		Me.lbl44DF2 = New System.Windows.Forms.Label()
		Me.lbl44PHY2 = New System.Windows.Forms.Label()
		Me.hsc44Phy2 = New System.Windows.Forms.HScrollBar()
		Me.hsc44DF2 = New System.Windows.Forms.HScrollBar()
		Me.hsc44OF2 = New System.Windows.Forms.HScrollBar()
		Me.lbl44TimePCT1 = New System.Windows.Forms.Label()
		Me.hsc44TimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lbl44OF1 = New System.Windows.Forms.Label()
		Me.lbl44DF1 = New System.Windows.Forms.Label()
		Me.lbl44PHY1 = New System.Windows.Forms.Label()
		Me.hsc44Phy1 = New System.Windows.Forms.HScrollBar()
		Me.hsc44DF1 = New System.Windows.Forms.HScrollBar()
		Me.hsc44OF1 = New System.Windows.Forms.HScrollBar()
		Me.Label53 = New System.Windows.Forms.Label()
		Me.lbl44F11 = New System.Windows.Forms.Label()
		Me.Label55 = New System.Windows.Forms.Label()
		Me.lbl44F21 = New System.Windows.Forms.Label()
		Me.Label57 = New System.Windows.Forms.Label()
		Me.Label60 = New System.Windows.Forms.Label()
		Me.lbl44F12 = New System.Windows.Forms.Label()
		Me.Label62 = New System.Windows.Forms.Label()
		Me.lbl44F22 = New System.Windows.Forms.Label()
		Me.Label65 = New System.Windows.Forms.Label()
		Me._lblNormalTrio_2 = New System.Windows.Forms.Label()
		Me.lblForwardC2 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.lblForwardLW2 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.lblForwardRW2 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me._lblNormalTrio_3 = New System.Windows.Forms.Label()
		Me.lblForwardC3 = New System.Windows.Forms.Label()
		Me.TabPage0 = New System.Windows.Forms.TabPage()
		Me.Label77 = New System.Windows.Forms.Label()
		Me.Label74 = New System.Windows.Forms.Label()
		Me.lblForwardTimePCT4 = New System.Windows.Forms.Label()
		Me.hscForwardTimePCT4 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardOF4 = New System.Windows.Forms.Label()
		Me.lblForwardDF4 = New System.Windows.Forms.Label()
		Me.lblForwardPHY4 = New System.Windows.Forms.Label()
		Me.hscForwardPhy4 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardDF4 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardOF4 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardTimePCT2 = New System.Windows.Forms.Label()
		Me.hscForwardTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardOF2 = New System.Windows.Forms.Label()
		Me.lblForwardDF2 = New System.Windows.Forms.Label()
		Me.lblForwardPHY2 = New System.Windows.Forms.Label()
		Me.hscForwardPhy2 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardTimePCT3 = New System.Windows.Forms.Label()
		Me.hscForwardTimePCT3 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardOF3 = New System.Windows.Forms.Label()
		Me.lblForwardDF3 = New System.Windows.Forms.Label()
		Me.lblForwardPHY3 = New System.Windows.Forms.Label()
		Me.hscForwardPhy3 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardDF3 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardOF3 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardTimePCT1 = New System.Windows.Forms.Label()
		Me.hscForwardTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblForwardOF1 = New System.Windows.Forms.Label()
		Me.lblForwardDF1 = New System.Windows.Forms.Label()
		Me.lblForwardPHY1 = New System.Windows.Forms.Label()
		Me.hscForwardPhy1 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscForwardOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.lblForwardLW3 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.lblForwardRW3 = New System.Windows.Forms.Label()
		Me.Label17 = New System.Windows.Forms.Label()
		Me._lblNormalTrio_4 = New System.Windows.Forms.Label()
		Me.lblForwardC4 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.lblForwardLW4 = New System.Windows.Forms.Label()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.lblForwardRW4 = New System.Windows.Forms.Label()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.cmdCopy = New System.Windows.Forms.Button()
		Me.cmdPartialLine = New System.Windows.Forms.Button()
		Me.cmdAutoLines = New System.Windows.Forms.Button()
		Me.TabLine = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.lblDefenseTimePCT4 = New System.Windows.Forms.Label()
		Me.hscDefenseTimePCT4 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseOF4 = New System.Windows.Forms.Label()
		Me.lblDefenseDF4 = New System.Windows.Forms.Label()
		Me.lblDefensePHY4 = New System.Windows.Forms.Label()
		Me.hscDefensePhy4 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseDF4 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseOF4 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseTimePCT2 = New System.Windows.Forms.Label()
		Me.hscDefenseTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseOF2 = New System.Windows.Forms.Label()
		Me.lblDefenseDF2 = New System.Windows.Forms.Label()
		Me.lblDefensePHY2 = New System.Windows.Forms.Label()
		Me.hscDefensePhy2 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseTimePCT3 = New System.Windows.Forms.Label()
		Me.hscDefenseTimePCT3 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseOF3 = New System.Windows.Forms.Label()
		Me.lblDefenseDF3 = New System.Windows.Forms.Label()
		Me.lblDefensePHY3 = New System.Windows.Forms.Label()
		Me.hscDefensePhy3 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseDF3 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseOF3 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseTimePCT1 = New System.Windows.Forms.Label()
		Me.hscDefenseTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblDefenseOF1 = New System.Windows.Forms.Label()
		Me.lblDefenseDF1 = New System.Windows.Forms.Label()
		Me.lblDefensePHY1 = New System.Windows.Forms.Label()
		Me.hscDefensePhy1 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscDefenseOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label37 = New System.Windows.Forms.Label()
		Me.lblDefense11 = New System.Windows.Forms.Label()
		Me.Label76 = New System.Windows.Forms.Label()
		Me.lblDefense21 = New System.Windows.Forms.Label()
		Me.Label78 = New System.Windows.Forms.Label()
		Me.Label79 = New System.Windows.Forms.Label()
		Me.lblDefense12 = New System.Windows.Forms.Label()
		Me.Label89 = New System.Windows.Forms.Label()
		Me.lblDefense22 = New System.Windows.Forms.Label()
		Me.Label91 = New System.Windows.Forms.Label()
		Me.Label92 = New System.Windows.Forms.Label()
		Me.lblDefense13 = New System.Windows.Forms.Label()
		Me.Label101 = New System.Windows.Forms.Label()
		Me.lblDefense23 = New System.Windows.Forms.Label()
		Me.Label103 = New System.Windows.Forms.Label()
		Me.Label104 = New System.Windows.Forms.Label()
		Me.lblDefense14 = New System.Windows.Forms.Label()
		Me.Label112 = New System.Windows.Forms.Label()
		Me.lblDefense24 = New System.Windows.Forms.Label()
		Me.Label114 = New System.Windows.Forms.Label()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.lblPPDefenseTimePCT2 = New System.Windows.Forms.Label()
		Me.hscPPDefenseTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblPPDefenseOF2 = New System.Windows.Forms.Label()
		Me.lblPPDefenseDF2 = New System.Windows.Forms.Label()
		Me.lblPPDefensePHY2 = New System.Windows.Forms.Label()
		Me.hscPPDefensePHY2 = New System.Windows.Forms.HScrollBar()
		Me.hscPPDefenseDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscPPDefenseOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblPPDefenseTimePCT1 = New System.Windows.Forms.Label()
		Me.hscPPDefenseTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblPPDefenseOF1 = New System.Windows.Forms.Label()
		Me.lblPPDefenseDF1 = New System.Windows.Forms.Label()
		Me.lblPPDefensePHY1 = New System.Windows.Forms.Label()
		Me.hscPPDefensePHY1 = New System.Windows.Forms.HScrollBar()
		Me.hscPPDefenseDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscPPDefenseOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label111 = New System.Windows.Forms.Label()
		Me.lblPPDefense11 = New System.Windows.Forms.Label()
		Me.Label115 = New System.Windows.Forms.Label()
		Me.lblPPDefense21 = New System.Windows.Forms.Label()
		Me.Label117 = New System.Windows.Forms.Label()
		Me.Label118 = New System.Windows.Forms.Label()
		Me.lblPPDefense12 = New System.Windows.Forms.Label()
		Me.Label120 = New System.Windows.Forms.Label()
		Me.lblPPDefense22 = New System.Windows.Forms.Label()
		Me.Label122 = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.lblPPTimePCT2 = New System.Windows.Forms.Label()
		Me.hscPPTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblPPOF2 = New System.Windows.Forms.Label()
		Me.lblPPDF2 = New System.Windows.Forms.Label()
		Me.lblPPPHY2 = New System.Windows.Forms.Label()
		Me.hscPPPhy2 = New System.Windows.Forms.HScrollBar()
		Me.hscPPDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscPPOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblPPTimePCT1 = New System.Windows.Forms.Label()
		Me.hscPPTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblPPOF1 = New System.Windows.Forms.Label()
		Me.lblPPDF1 = New System.Windows.Forms.Label()
		Me.lblPPPHY1 = New System.Windows.Forms.Label()
		Me.hscPPPhy1 = New System.Windows.Forms.HScrollBar()
		Me.hscPPDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscPPOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label80 = New System.Windows.Forms.Label()
		Me.lblPPC1 = New System.Windows.Forms.Label()
		Me.Label83 = New System.Windows.Forms.Label()
		Me.lblPPLW1 = New System.Windows.Forms.Label()
		Me.Label85 = New System.Windows.Forms.Label()
		Me.lblPPRW1 = New System.Windows.Forms.Label()
		Me.Label88 = New System.Windows.Forms.Label()
		Me.Label90 = New System.Windows.Forms.Label()
		Me.lblPPC2 = New System.Windows.Forms.Label()
		Me.Label95 = New System.Windows.Forms.Label()
		Me.lblPPLW2 = New System.Windows.Forms.Label()
		Me.Label97 = New System.Windows.Forms.Label()
		Me.lblPPRW2 = New System.Windows.Forms.Label()
		Me.Label99 = New System.Windows.Forms.Label()
		Me.TabPage5 = New System.Windows.Forms.TabPage()
		Me.lblPK3DefenseTimePCT2 = New System.Windows.Forms.Label()
		Me.hscPK3DefenseTimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblPK3DefenseOF2 = New System.Windows.Forms.Label()
		Me.lblPK3DefenseDF2 = New System.Windows.Forms.Label()
		Me.lblPK3DefensePhy2 = New System.Windows.Forms.Label()
		Me.hscPK3DefensePhy2 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3DefenseDF2 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3DefenseOF2 = New System.Windows.Forms.HScrollBar()
		Me.lblPK3DefenseTimePCT1 = New System.Windows.Forms.Label()
		Me.hscPK3DefenseTimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblPK3DefenseOF1 = New System.Windows.Forms.Label()
		Me.lblPK3DefenseDF1 = New System.Windows.Forms.Label()
		Me.lblPK3DefensePhy1 = New System.Windows.Forms.Label()
		Me.hscPK3DefensePhy1 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3DefenseDF1 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3DefenseOF1 = New System.Windows.Forms.HScrollBar()
		Me.Label144 = New System.Windows.Forms.Label()
		Me.lblPK3Defense11 = New System.Windows.Forms.Label()
		Me.Label146 = New System.Windows.Forms.Label()
		Me.lblPK3Defense21 = New System.Windows.Forms.Label()
		Me.Label148 = New System.Windows.Forms.Label()
		Me.Label149 = New System.Windows.Forms.Label()
		Me.lblPK3Defense12 = New System.Windows.Forms.Label()
		Me.Label151 = New System.Windows.Forms.Label()
		Me.lblPK3Defense22 = New System.Windows.Forms.Label()
		Me.Label153 = New System.Windows.Forms.Label()
		Me.Label154 = New System.Windows.Forms.Label()
		Me.Label155 = New System.Windows.Forms.Label()
		Me.lblPK3TimePCT2 = New System.Windows.Forms.Label()
		Me.hscPK3TimePCT2 = New System.Windows.Forms.HScrollBar()
		Me.lblPK3OF2 = New System.Windows.Forms.Label()
		Me.lblPK3DF2 = New System.Windows.Forms.Label()
		Me.lblPK3Phy2 = New System.Windows.Forms.Label()
		Me.hscPK3Phy2 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3DF2 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3OF2 = New System.Windows.Forms.HScrollBar()
		Me.lblPK3TimePCT1 = New System.Windows.Forms.Label()
		Me.hscPK3TimePCT1 = New System.Windows.Forms.HScrollBar()
		Me.lblPK3OF1 = New System.Windows.Forms.Label()
		Me.lblPK3DF1 = New System.Windows.Forms.Label()
		Me.lblPK3Phy1 = New System.Windows.Forms.Label()
		Me.hscPK3Phy1 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3DF1 = New System.Windows.Forms.HScrollBar()
		Me.hscPK3OF1 = New System.Windows.Forms.HScrollBar()
		Me.Label164 = New System.Windows.Forms.Label()
		Me.lblPK3F1 = New System.Windows.Forms.Label()
		Me.Label166 = New System.Windows.Forms.Label()
		Me.Label169 = New System.Windows.Forms.Label()
		Me.lblPK3F2 = New System.Windows.Forms.Label()
		Me.Label171 = New System.Windows.Forms.Label()
		Me.TabPage8 = New System.Windows.Forms.TabPage()
		Me.lblLastMinDef4 = New System.Windows.Forms.Label()
		Me.Label46 = New System.Windows.Forms.Label()
		Me.lblLastMinDef5 = New System.Windows.Forms.Label()
		Me.Label48 = New System.Windows.Forms.Label()
		Me.Label49 = New System.Windows.Forms.Label()
		Me.lblLastMinDef1 = New System.Windows.Forms.Label()
		Me.Label51 = New System.Windows.Forms.Label()
		Me.lblLastMinDef2 = New System.Windows.Forms.Label()
		Me.Label54 = New System.Windows.Forms.Label()
		Me.lblLastMinDef3 = New System.Windows.Forms.Label()
		Me.Label58 = New System.Windows.Forms.Label()
		Me.Label41 = New System.Windows.Forms.Label()
		Me.lblLastMinOff4 = New System.Windows.Forms.Label()
		Me.Label33 = New System.Windows.Forms.Label()
		Me.lblLastMinOff5 = New System.Windows.Forms.Label()
		Me.Label39 = New System.Windows.Forms.Label()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.lblLastMinOff1 = New System.Windows.Forms.Label()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.lblLastMinOff2 = New System.Windows.Forms.Label()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.lblLastMinOff3 = New System.Windows.Forms.Label()
		Me.Label29 = New System.Windows.Forms.Label()
		Me.TabPage9 = New System.Windows.Forms.TabPage()
		Me.Label93 = New System.Windows.Forms.Label()
		Me.lblOTMaxLabelForward = New System.Windows.Forms.Label()
		Me.lblOTForward9 = New System.Windows.Forms.Label()
		Me.Label145 = New System.Windows.Forms.Label()
		Me.lblOTForward10 = New System.Windows.Forms.Label()
		Me.Label150 = New System.Windows.Forms.Label()
		Me.lblOTForward6 = New System.Windows.Forms.Label()
		Me.Label156 = New System.Windows.Forms.Label()
		Me.lblOTForward7 = New System.Windows.Forms.Label()
		Me.Label158 = New System.Windows.Forms.Label()
		Me.lblOTForward8 = New System.Windows.Forms.Label()
		Me.Label160 = New System.Windows.Forms.Label()
		Me.Label96 = New System.Windows.Forms.Label()
		Me.Label106 = New System.Windows.Forms.Label()
		Me.Label116 = New System.Windows.Forms.Label()
		Me.Label121 = New System.Windows.Forms.Label()
		Me.Label124 = New System.Windows.Forms.Label()
		Me.lblOTDefense4 = New System.Windows.Forms.Label()
		Me.lblOTDefense5 = New System.Windows.Forms.Label()
		Me.Label110 = New System.Windows.Forms.Label()
		Me.lblOTDefense1 = New System.Windows.Forms.Label()
		Me.lblOTDefense2 = New System.Windows.Forms.Label()
		Me.lblOTDefense3 = New System.Windows.Forms.Label()
		Me.Label125 = New System.Windows.Forms.Label()
		Me.lblOTForward4 = New System.Windows.Forms.Label()
		Me.Label129 = New System.Windows.Forms.Label()
		Me.lblOTForward5 = New System.Windows.Forms.Label()
		Me.Label134 = New System.Windows.Forms.Label()
		Me.Label136 = New System.Windows.Forms.Label()
		Me.lblOTForward1 = New System.Windows.Forms.Label()
		Me.Label138 = New System.Windows.Forms.Label()
		Me.lblOTForward2 = New System.Windows.Forms.Label()
		Me.Label140 = New System.Windows.Forms.Label()
		Me.lblOTForward3 = New System.Windows.Forms.Label()
		Me.Label142 = New System.Windows.Forms.Label()
		Me.lblTeamName = New System.Windows.Forms.Label()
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
		Me.Label3 = New System.Windows.Forms.Label()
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
		Me.cmdComplete = New System.Windows.Forms.Button()
		Me.vscDay = New System.Windows.Forms.HScrollBar()
		Me.lblGame = New System.Windows.Forms.Label()
		Me.chkPosition4 = New System.Windows.Forms.CheckBox()
		Me.chkPosition3 = New System.Windows.Forms.CheckBox()
		Me.chkPosition2 = New System.Windows.Forms.CheckBox()
		Me.chkPosition1 = New System.Windows.Forms.CheckBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.chkPosition5 = New System.Windows.Forms.CheckBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label31 = New System.Windows.Forms.Label()
		Me.lblCondition = New System.Windows.Forms.Label()
		Me.lblConditionLabel = New System.Windows.Forms.Label()
		Me.cmdResetStrategyandTime = New System.Windows.Forms.Button()
		Me.TabPage7.SuspendLayout()
		Me.TabPage4.SuspendLayout()
		Me.TabPage6.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.TabPage0.SuspendLayout()
		Me.TabLine.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.TabPage5.SuspendLayout()
		Me.TabPage8.SuspendLayout()
		Me.TabPage9.SuspendLayout()
		Me.SuspendLayout()
		'
		'lblBackupGoalerText
		'
		Me.lblBackupGoalerText.BackColor = System.Drawing.SystemColors.Control
		Me.lblBackupGoalerText.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBackupGoalerText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBackupGoalerText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBackupGoalerText.Location = New System.Drawing.Point(14, 50)
		Me.lblBackupGoalerText.Name = "lblBackupGoalerText"
		Me.lblBackupGoalerText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBackupGoalerText.Size = New System.Drawing.Size(164, 17)
		Me.lblBackupGoalerText.TabIndex = 192
		Me.lblBackupGoalerText.Text = "Backup Goalie"
		Me.lblBackupGoalerText.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdWipeLines
		'
		Me.cmdWipeLines.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWipeLines.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWipeLines.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdWipeLines.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWipeLines.Location = New System.Drawing.Point(647, 158)
		Me.cmdWipeLines.Name = "cmdWipeLines"
		Me.cmdWipeLines.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWipeLines.Size = New System.Drawing.Size(129, 27)
		Me.cmdWipeLines.TabIndex = 237
		Me.cmdWipeLines.Text = "Wipe Lines"
		Me.cmdWipeLines.UseVisualStyleBackColor = False
		'
		'lblBackupGoaler
		'
		Me.lblBackupGoaler.BackColor = System.Drawing.SystemColors.Window
		Me.lblBackupGoaler.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBackupGoaler.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBackupGoaler.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblBackupGoaler.Location = New System.Drawing.Point(21, 70)
		Me.lblBackupGoaler.Name = "lblBackupGoaler"
		Me.lblBackupGoaler.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBackupGoaler.Size = New System.Drawing.Size(175, 13)
		Me.lblBackupGoaler.TabIndex = 191
		'
		'lblStartGoalerText
		'
		Me.lblStartGoalerText.BackColor = System.Drawing.SystemColors.Control
		Me.lblStartGoalerText.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStartGoalerText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStartGoalerText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStartGoalerText.Location = New System.Drawing.Point(14, 10)
		Me.lblStartGoalerText.Name = "lblStartGoalerText"
		Me.lblStartGoalerText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStartGoalerText.Size = New System.Drawing.Size(164, 17)
		Me.lblStartGoalerText.TabIndex = 190
		Me.lblStartGoalerText.Text = "Starting Goalie"
		Me.lblStartGoalerText.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStartGoaler
		'
		Me.lblStartGoaler.BackColor = System.Drawing.SystemColors.Window
		Me.lblStartGoaler.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStartGoaler.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStartGoaler.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblStartGoaler.Location = New System.Drawing.Point(21, 30)
		Me.lblStartGoaler.Name = "lblStartGoaler"
		Me.lblStartGoaler.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStartGoaler.Size = New System.Drawing.Size(175, 13)
		Me.lblStartGoaler.TabIndex = 189
		'
		'Label87
		'
		Me.Label87.BackColor = System.Drawing.SystemColors.Control
		Me.Label87.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label87.Location = New System.Drawing.Point(219, 10)
		Me.Label87.Name = "Label87"
		Me.Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label87.Size = New System.Drawing.Size(183, 17)
		Me.Label87.TabIndex = 188
		Me.Label87.Text = "Extra Forwards"
		Me.Label87.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblExtraForward4
		'
		Me.lblExtraForward4.BackColor = System.Drawing.SystemColors.Window
		Me.lblExtraForward4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtraForward4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExtraForward4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblExtraForward4.Location = New System.Drawing.Point(245, 90)
		Me.lblExtraForward4.Name = "lblExtraForward4"
		Me.lblExtraForward4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtraForward4.Size = New System.Drawing.Size(175, 13)
		Me.lblExtraForward4.TabIndex = 184
		'
		'lblExtraForward5
		'
		Me.lblExtraForward5.BackColor = System.Drawing.SystemColors.Window
		Me.lblExtraForward5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtraForward5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExtraForward5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblExtraForward5.Location = New System.Drawing.Point(245, 110)
		Me.lblExtraForward5.Name = "lblExtraForward5"
		Me.lblExtraForward5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtraForward5.Size = New System.Drawing.Size(175, 13)
		Me.lblExtraForward5.TabIndex = 183
		'
		'TabPage7
		'
		Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage7.Controls.Add(Me.txtCoachGoal4)
		Me.TabPage7.Controls.Add(Me.Label70)
		Me.TabPage7.Controls.Add(Me.Label71)
		Me.TabPage7.Controls.Add(Me.lblStats42)
		Me.TabPage7.Controls.Add(Me.lblStats41)
		Me.TabPage7.Controls.Add(Me.lblStats40)
		Me.TabPage7.Controls.Add(Me.hscStats40)
		Me.TabPage7.Controls.Add(Me.hscStats41)
		Me.TabPage7.Controls.Add(Me.hscStats42)
		Me.TabPage7.Controls.Add(Me.txtCoachGoal3)
		Me.TabPage7.Controls.Add(Me.Label63)
		Me.TabPage7.Controls.Add(Me.Label64)
		Me.TabPage7.Controls.Add(Me.lblStats32)
		Me.TabPage7.Controls.Add(Me.lblStats31)
		Me.TabPage7.Controls.Add(Me.lblStats30)
		Me.TabPage7.Controls.Add(Me.hscStats30)
		Me.TabPage7.Controls.Add(Me.hscStats31)
		Me.TabPage7.Controls.Add(Me.hscStats32)
		Me.TabPage7.Controls.Add(Me.Label50)
		Me.TabPage7.Controls.Add(Me.lblStats22)
		Me.TabPage7.Controls.Add(Me.lblStats21)
		Me.TabPage7.Controls.Add(Me.lblStats20)
		Me.TabPage7.Controls.Add(Me.hscStats00)
		Me.TabPage7.Controls.Add(Me.hscStats01)
		Me.TabPage7.Controls.Add(Me.hscStats02)
		Me.TabPage7.Controls.Add(Me.txtCoachGoal1)
		Me.TabPage7.Controls.Add(Me.Label9)
		Me.TabPage7.Controls.Add(Me.Label35)
		Me.TabPage7.Controls.Add(Me.lblStats12)
		Me.TabPage7.Controls.Add(Me.lblStats11)
		Me.TabPage7.Controls.Add(Me.lblStats10)
		Me.TabPage7.Controls.Add(Me.hscStats20)
		Me.TabPage7.Controls.Add(Me.hscStats21)
		Me.TabPage7.Controls.Add(Me.hscStats22)
		Me.TabPage7.Controls.Add(Me.txtCoachGoal0)
		Me.TabPage7.Controls.Add(Me.Label24)
		Me.TabPage7.Controls.Add(Me.Label30)
		Me.TabPage7.Controls.Add(Me.lblStats02)
		Me.TabPage7.Controls.Add(Me.lblStats01)
		Me.TabPage7.Controls.Add(Me.lblStats00)
		Me.TabPage7.Controls.Add(Me.hscStats10)
		Me.TabPage7.Controls.Add(Me.hscStats11)
		Me.TabPage7.Controls.Add(Me.hscStats12)
		Me.TabPage7.Controls.Add(Me.Label26)
		Me.TabPage7.Controls.Add(Me.Label69)
		Me.TabPage7.Controls.Add(Me.Label72)
		Me.TabPage7.Controls.Add(Me.Label73)
		Me.TabPage7.Controls.Add(Me.txtRemoveGoaliesSecond)
		Me.TabPage7.Controls.Add(Me.txtPullGoalerMinPct)
		Me.TabPage7.Controls.Add(Me.txtPullGoalerMinGoal)
		Me.TabPage7.Location = New System.Drawing.Point(4, 22)
		Me.TabPage7.Name = "TabPage7"
		Me.TabPage7.Size = New System.Drawing.Size(449, 293)
		Me.TabPage7.TabIndex = 4
		Me.TabPage7.Text = "Strategy"
		'
		'txtCoachGoal4
		'
		Me.txtCoachGoal4.AcceptsReturn = True
		Me.txtCoachGoal4.BackColor = System.Drawing.SystemColors.Window
		Me.txtCoachGoal4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCoachGoal4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCoachGoal4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCoachGoal4.Location = New System.Drawing.Point(91, 172)
		Me.txtCoachGoal4.MaxLength = 2
		Me.txtCoachGoal4.Name = "txtCoachGoal4"
		Me.txtCoachGoal4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCoachGoal4.Size = New System.Drawing.Size(31, 20)
		Me.txtCoachGoal4.TabIndex = 337
		Me.txtCoachGoal4.TabStop = False
		'
		'Label70
		'
		Me.Label70.BackColor = System.Drawing.SystemColors.Control
		Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label70.Location = New System.Drawing.Point(124, 174)
		Me.Label70.Name = "Label70"
		Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label70.Size = New System.Drawing.Size(101, 17)
		Me.Label70.TabIndex = 336
		Me.Label70.Text = "then strategy is :"
		'
		'Label71
		'
		Me.Label71.BackColor = System.Drawing.SystemColors.Control
		Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label71.Location = New System.Drawing.Point(9, 174)
		Me.Label71.Name = "Label71"
		Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label71.Size = New System.Drawing.Size(80, 17)
		Me.Label71.TabIndex = 335
		Me.Label71.Text = "If losing by"
		'
		'lblStats42
		'
		Me.lblStats42.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats42.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats42.Location = New System.Drawing.Point(366, 160)
		Me.lblStats42.Name = "lblStats42"
		Me.lblStats42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats42.Size = New System.Drawing.Size(50, 17)
		Me.lblStats42.TabIndex = 329
		Me.lblStats42.Text = "OF : 2"
		'
		'lblStats41
		'
		Me.lblStats41.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats41.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats41.Location = New System.Drawing.Point(298, 160)
		Me.lblStats41.Name = "lblStats41"
		Me.lblStats41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats41.Size = New System.Drawing.Size(50, 17)
		Me.lblStats41.TabIndex = 330
		Me.lblStats41.Text = "DF : 2"
		'
		'lblStats40
		'
		Me.lblStats40.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats40.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats40.Location = New System.Drawing.Point(230, 160)
		Me.lblStats40.Name = "lblStats40"
		Me.lblStats40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats40.Size = New System.Drawing.Size(50, 17)
		Me.lblStats40.TabIndex = 331
		Me.lblStats40.Text = "Phy : 1"
		'
		'hscStats40
		'
		Me.hscStats40.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats40.LargeChange = 1
		Me.hscStats40.Location = New System.Drawing.Point(230, 177)
		Me.hscStats40.Maximum = 5
		Me.hscStats40.Name = "hscStats40"
		Me.hscStats40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats40.Size = New System.Drawing.Size(50, 13)
		Me.hscStats40.TabIndex = 332
		Me.hscStats40.TabStop = True
		'
		'hscStats41
		'
		Me.hscStats41.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats41.LargeChange = 1
		Me.hscStats41.Location = New System.Drawing.Point(298, 177)
		Me.hscStats41.Maximum = 5
		Me.hscStats41.Name = "hscStats41"
		Me.hscStats41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats41.Size = New System.Drawing.Size(50, 13)
		Me.hscStats41.TabIndex = 333
		Me.hscStats41.TabStop = True
		'
		'hscStats42
		'
		Me.hscStats42.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats42.LargeChange = 1
		Me.hscStats42.Location = New System.Drawing.Point(366, 177)
		Me.hscStats42.Maximum = 5
		Me.hscStats42.Name = "hscStats42"
		Me.hscStats42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats42.Size = New System.Drawing.Size(50, 13)
		Me.hscStats42.TabIndex = 334
		Me.hscStats42.TabStop = True
		'
		'txtCoachGoal3
		'
		Me.txtCoachGoal3.AcceptsReturn = True
		Me.txtCoachGoal3.BackColor = System.Drawing.SystemColors.Window
		Me.txtCoachGoal3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCoachGoal3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCoachGoal3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCoachGoal3.Location = New System.Drawing.Point(91, 137)
		Me.txtCoachGoal3.MaxLength = 2
		Me.txtCoachGoal3.Name = "txtCoachGoal3"
		Me.txtCoachGoal3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCoachGoal3.Size = New System.Drawing.Size(31, 20)
		Me.txtCoachGoal3.TabIndex = 328
		Me.txtCoachGoal3.TabStop = False
		'
		'Label63
		'
		Me.Label63.BackColor = System.Drawing.SystemColors.Control
		Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label63.Location = New System.Drawing.Point(124, 139)
		Me.Label63.Name = "Label63"
		Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label63.Size = New System.Drawing.Size(101, 17)
		Me.Label63.TabIndex = 327
		Me.Label63.Text = "then strategy is :"
		'
		'Label64
		'
		Me.Label64.BackColor = System.Drawing.SystemColors.Control
		Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label64.Location = New System.Drawing.Point(9, 139)
		Me.Label64.Name = "Label64"
		Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label64.Size = New System.Drawing.Size(80, 17)
		Me.Label64.TabIndex = 326
		Me.Label64.Text = "If losing by"
		'
		'lblStats32
		'
		Me.lblStats32.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats32.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats32.Location = New System.Drawing.Point(366, 125)
		Me.lblStats32.Name = "lblStats32"
		Me.lblStats32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats32.Size = New System.Drawing.Size(50, 17)
		Me.lblStats32.TabIndex = 320
		Me.lblStats32.Text = "OF : 2"
		'
		'lblStats31
		'
		Me.lblStats31.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats31.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats31.Location = New System.Drawing.Point(298, 125)
		Me.lblStats31.Name = "lblStats31"
		Me.lblStats31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats31.Size = New System.Drawing.Size(50, 17)
		Me.lblStats31.TabIndex = 321
		Me.lblStats31.Text = "DF : 2"
		'
		'lblStats30
		'
		Me.lblStats30.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats30.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats30.Location = New System.Drawing.Point(230, 125)
		Me.lblStats30.Name = "lblStats30"
		Me.lblStats30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats30.Size = New System.Drawing.Size(50, 17)
		Me.lblStats30.TabIndex = 322
		Me.lblStats30.Text = "Phy : 1"
		'
		'hscStats30
		'
		Me.hscStats30.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats30.LargeChange = 1
		Me.hscStats30.Location = New System.Drawing.Point(230, 142)
		Me.hscStats30.Maximum = 5
		Me.hscStats30.Name = "hscStats30"
		Me.hscStats30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats30.Size = New System.Drawing.Size(50, 13)
		Me.hscStats30.TabIndex = 323
		Me.hscStats30.TabStop = True
		'
		'hscStats31
		'
		Me.hscStats31.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats31.LargeChange = 1
		Me.hscStats31.Location = New System.Drawing.Point(298, 142)
		Me.hscStats31.Maximum = 5
		Me.hscStats31.Name = "hscStats31"
		Me.hscStats31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats31.Size = New System.Drawing.Size(50, 13)
		Me.hscStats31.TabIndex = 324
		Me.hscStats31.TabStop = True
		'
		'hscStats32
		'
		Me.hscStats32.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats32.LargeChange = 1
		Me.hscStats32.Location = New System.Drawing.Point(366, 142)
		Me.hscStats32.Maximum = 5
		Me.hscStats32.Name = "hscStats32"
		Me.hscStats32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats32.Size = New System.Drawing.Size(50, 13)
		Me.hscStats32.TabIndex = 325
		Me.hscStats32.TabStop = True
		'
		'Label50
		'
		Me.Label50.BackColor = System.Drawing.SystemColors.Control
		Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label50.Location = New System.Drawing.Point(8, 103)
		Me.Label50.Name = "Label50"
		Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label50.Size = New System.Drawing.Size(216, 17)
		Me.Label50.TabIndex = 319
		Me.Label50.Text = "If the score is equal then strategy is :"
		'
		'lblStats22
		'
		Me.lblStats22.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats22.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats22.Location = New System.Drawing.Point(366, 89)
		Me.lblStats22.Name = "lblStats22"
		Me.lblStats22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats22.Size = New System.Drawing.Size(50, 17)
		Me.lblStats22.TabIndex = 313
		Me.lblStats22.Text = "OF : 2"
		'
		'lblStats21
		'
		Me.lblStats21.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats21.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats21.Location = New System.Drawing.Point(298, 89)
		Me.lblStats21.Name = "lblStats21"
		Me.lblStats21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats21.Size = New System.Drawing.Size(50, 17)
		Me.lblStats21.TabIndex = 314
		Me.lblStats21.Text = "DF : 2"
		'
		'lblStats20
		'
		Me.lblStats20.BackColor = System.Drawing.SystemColors.Control
		Me.lblStats20.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStats20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStats20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStats20.Location = New System.Drawing.Point(230, 89)
		Me.lblStats20.Name = "lblStats20"
		Me.lblStats20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStats20.Size = New System.Drawing.Size(50, 17)
		Me.lblStats20.TabIndex = 315
		Me.lblStats20.Text = "Phy : 1"
		'
		'hscStats00
		'
		Me.hscStats00.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats00.LargeChange = 1
		Me.hscStats00.Location = New System.Drawing.Point(230, 35)
		Me.hscStats00.Maximum = 5
		Me.hscStats00.Name = "hscStats00"
		Me.hscStats00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats00.Size = New System.Drawing.Size(50, 13)
		Me.hscStats00.TabIndex = 316
		Me.hscStats00.TabStop = True
		'
		'hscStats01
		'
		Me.hscStats01.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats01.LargeChange = 1
		Me.hscStats01.Location = New System.Drawing.Point(298, 35)
		Me.hscStats01.Maximum = 5
		Me.hscStats01.Name = "hscStats01"
		Me.hscStats01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats01.Size = New System.Drawing.Size(50, 13)
		Me.hscStats01.TabIndex = 317
		Me.hscStats01.TabStop = True
		'
		'hscStats02
		'
		Me.hscStats02.Cursor = System.Windows.Forms.Cursors.Default
		Me.hscStats02.LargeChange = 1
		Me.hscStats02.Location = New System.Drawing.Point(366, 35)
		Me.hscStats02.Maximum = 5
		Me.hscStats02.Name = "hscStats02"
		Me.hscStats02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.hscStats02.Size = New System.Drawing.Size(50, 13)
		Me.hscStats02.TabIndex = 318
		Me.hscStats02.TabStop = True
		'
		'txtCoachGoal1
		'
		Me.txtCoachGoal1.AcceptsReturn = True
		Me.txtCoachGoal1.BackColor = System.Drawing.SystemColors.Window
		Me.txtCoachGoal1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCoachGoal1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCoachGoal1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCoachGoal1.Location = New System.Drawing.Point(91, 66)
		Me.txtCoachGoal1.MaxLength = 2
		Me.txtCoachGoal1.Name = "txtCoachGoal1"
		Me.txtCoachGoal1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCoachGoal1.Size = New System.Drawing.Size(31, 20)
		Me.txtCoachGoal1.TabIndex = 312
		Me.txtCoachGoal1.TabStop = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(124, 68)
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		InitializeComponentPart7()
		InitializeComponentPart8()
	End Sub
End Class
