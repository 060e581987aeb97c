' Builds and manages the player picker for this form: skaters and goalies share one list, using a
' single numbering. Skater slots 1–10000 of udtPlayer keep their slot number, and goalie slots
' 1–1000 of udtGoaler are shifted up by 10000. intFormOpening is set before the form opens and
' decides four things: which entries are listed, whether the list-changing buttons show, whether
' the list is filled at all, and which form comes back when this one closes. booLoad mutes the
' change handlers while Clean fills controls from code. intPlayerSelect holds the current entry in
' the same combined numbering, and the edit and rerate handlers read or write the array slot it
' points to.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Math
Imports System.Convert

Partial Public Class frmEditPlayers
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Label33 As System.Windows.Forms.Label
	''' <summary>
	''' The lblPro* and lblFarm* labels pair up one for one, so a stat added to one set needs its
	''' twin in the other.
	''' </summary>
	Public WithEvents lblProGP As System.Windows.Forms.Label
	Public WithEvents lblProG As System.Windows.Forms.Label
	Public WithEvents lblProA As System.Windows.Forms.Label
	Public WithEvents lblProP As System.Windows.Forms.Label
	Public WithEvents lblProPlusMinus As System.Windows.Forms.Label
	Public WithEvents lblProPIM As System.Windows.Forms.Label
	Public WithEvents lblProHIT As System.Windows.Forms.Label
	Public WithEvents lblProSHT As System.Windows.Forms.Label
	Public WithEvents lblProSHTPCT As System.Windows.Forms.Label
	Public WithEvents lblProSB As System.Windows.Forms.Label
	Public WithEvents lblProMP As System.Windows.Forms.Label
	Public WithEvents lblFarmMP As System.Windows.Forms.Label
	Public WithEvents lblFarmSB As System.Windows.Forms.Label
	Public WithEvents lblFarmSHTPCT As System.Windows.Forms.Label
	Public WithEvents lblFarmSHT As System.Windows.Forms.Label
	Public WithEvents lblFarmHIT As System.Windows.Forms.Label
	Public WithEvents lblFarmPIM As System.Windows.Forms.Label
	Public WithEvents lblFarmPlusMinus As System.Windows.Forms.Label
	Public WithEvents lblFarmP As System.Windows.Forms.Label
	Public WithEvents lblFarmA As System.Windows.Forms.Label
	Public WithEvents lblFarmG As System.Windows.Forms.Label
	Public WithEvents lblFarmGP As System.Windows.Forms.Label
	Public WithEvents txtDraftOverallPick As System.Windows.Forms.TextBox
	Public WithEvents txtDraftYear As System.Windows.Forms.TextBox
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents cmdRetire As System.Windows.Forms.Button
	Public WithEvents chkHideRetiredPlayers As System.Windows.Forms.CheckBox
#End Region

#Region "Form - Load, Unload, Activate, Reset"
	Private Sub frmEditPlayers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			'Set the location of the form.
			Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
			Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2

			Me.Text = strFormTitle & " - Edit Players"
			' Mode 3 leaves by Exit Sub before the list is filled. This also skips the read-only
			' block below, so every control keeps its designer state.
			If intFormOpening = 3 Then
				Exit Sub
			Else
				LoadPlayers()

				'If showing only don't let the user do anything to the list.
				If intFormOpening = 1 Or intFormOpening = 4 Then
					cmdNewPlayer.Visible = False
					cmdNewGoaler.Visible = False
					cmdErase.Visible = False
					cmdRetire.Visible = False
				End If

				' A list with more than one entry opens in edit mode. With one entry or none,
				' search is pointless, so it is disabled.
				If lstPlayer.Items.Count > 1 Then
					chkEdit.CheckState = System.Windows.Forms.CheckState.Checked
				Else
					cmdSearch.Enabled = False
				End If

				' Setting SelectedIndex raises SelectedIndexChanged, which already calls
				' ShowPlayer, so ShowPlayer runs twice here.
				If lstPlayer.Items.Count > 0 Then
					'Go to the first player.
					lstPlayer.SelectedIndex = 0
					ShowPlayer()
					If lstPlayer.Items.Count = 1 Then chkEdit.CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
			End If

			' A limited edition (FullSTHS False) or an empty list turns the form into a viewer.
			' Every editing control is disabled and the list-changing controls are also hidden.
			If FullSTHS = False Or lstPlayer.Items.Count = 0 Then
				Me.Text = strFormTitle & " - Show Player"
				txtName.Enabled = False
				txtCountry.Enabled = False
				AgeDate.Enabled = False
				txtWeight.Enabled = False
				txtHeight.Enabled = False
				txtStarPower.Enabled = False
				txtCondition.Enabled = False
				txtInjury.Enabled = False
				txtContract.Enabled = False
				txtSuspension.Enabled = False
				txtURLLink.Enabled = False
				txtNHLID.Enabled = False
				txtDraftYear.Enabled = False
				txtDraftOverallPick.Enabled = False
				chkRookie.Enabled = False
				chkNoTrade.Enabled = False
				chkForceWaiver.Enabled = False
				chkExcludefromPayroll.Enabled = False
				chkProSalaryInFarm.Enabled = False
				chkNoApplyRerate.Enabled = False
				chkC.Enabled = False
				chkLW.Enabled = False
				chkRW.Enabled = False
				chkD.Enabled = False
				cmdSearch.Enabled = False
				cmdErase.Enabled = False
				cmdRetire.Enabled = False
				cmdSearch.Visible = False
				cmdErase.Visible = False
				cmdRetire.Visible = False
				lstPlayer.Enabled = False
				chkEdit.Enabled = False
				chkEdit.Visible = False
				chkHideRetiredPlayers.Enabled = False
				chkHideRetiredPlayers.Visible = False
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

	Private Sub LoadPlayers()
		Try
			' Short is enough, because the largest value used is 10000.
			Dim intLoopA As Short 'Used to loop.

			lstPlayer.Items.Clear()
			' Slot 0 is never read; both tables are walked from 1.
			For intLoopA = 1 To 10000
				If udtPlayer(intLoopA).booUse = True Then
					' In modes 1, 4 and 5 only the entry equal to intPlayerSelect is kept. For
					' example, with intPlayerSelect = 10005 no skater passes, and the goalie loop
					' compares against 10005 - 10000 = 5.
					If (intFormOpening = 1 And intLoopA <> intPlayerSelect) Or (intFormOpening = 4 And intLoopA <> intPlayerSelect) Or (intFormOpening = 5 And intLoopA <> intPlayerSelect) Then GoTo NextPlayer
					' Position checking runs before the retired filter, so it also runs for
					' retired skaters that end up hidden. Goalies get no such check.
					PlayerPositionVerification(intLoopA)
					If chkHideRetiredPlayers.CheckState = System.Windows.Forms.CheckState.Checked And _
						udtPlayer(intLoopA).booRetire = True Then GoTo NextPlayer
					Dim objPlayer As New ListBoxClass
					objPlayer.intNumber = intLoopA
					objPlayer.strName = udtPlayer(intLoopA).strName
					If udtPlayer(intLoopA).booRetire = True Then
						objPlayer.strName = objPlayer.strName & " (Retired)"
					End If
					lstPlayer.Items.Add(objPlayer)
					objPlayer = Nothing
				Else
					GoTo NextPlayer
				End If
NextPlayer:
			Next intLoopA
			For intLoopA = 1 To 1000
				If udtGoaler(intLoopA).booUse = True Then
					If (intFormOpening = 1 And intLoopA <> intPlayerSelect - 10000) Or (intFormOpening = 4 And intLoopA <> intPlayerSelect - 10000) Or (intFormOpening = 5 And intLoopA <> intPlayerSelect - 10000) Then GoTo NextGoaler
					If chkHideRetiredPlayers.CheckState = System.Windows.Forms.CheckState.Checked And _
						udtGoaler(intLoopA).booRetire = True Then GoTo NextGoaler
					Dim objGoaler As New ListBoxClass
					' The S suffix keeps the sum a Short. The highest value, 1000 + 10000 = 11000,
					' stays inside Short's range.
					objGoaler.intNumber = intLoopA + 10000S
					objGoaler.strName = udtGoaler(intLoopA).strName
					If udtGoaler(intLoopA).booRetire = True Then
						objGoaler.strName = objGoaler.strName & " (Retired)"
					End If
					lstPlayer.Items.Add(objGoaler)
					objGoaler = Nothing
				Else
					GoTo NextGoaler
				End If
NextGoaler:
			Next intLoopA
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub

	Private Sub frmEditPlayer_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Try
			' Each opening mode returns to the form that opened this one. Modes 2 and unknown
			' values only report an error.
			If intFormOpening = 0 Then
				Me.Hide()
				frmMain.Show()
				frmMain.BringToFront()
			ElseIf intFormOpening = 1 Then
				Me.Hide()
				' The roster redraws its selected player first, so edits made here show on return.
				frmRoster.ShowPlayer(False)
				frmRoster.Show()
				frmRoster.BringToFront()
			ElseIf intFormOpening = 2 Then
				GeneralError()
			ElseIf intFormOpening = 3 Then
				Me.Hide()
				frmProspect.Show()
				frmProspect.BringToFront()
				' Mode 3 is the only mode reset to 0, so a later open without a new mode behaves
				' as if started from the main form.
				intFormOpening = 0
			ElseIf intFormOpening = 4 Then
				Me.Hide()
				ClientfrmFreeAgent.Show()
				ClientfrmFreeAgent.BringToFront()
			ElseIf intFormOpening = 5 Then
				Me.Hide()
				ClientFrmDraft.Show()
				ClientFrmDraft.BringToFront()
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

#End Region

#Region "Button - Edit, Hide Retired Players, Search"
	Private Sub chkEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEdit.CheckedChanged
		Dim A As Short 'Used to loop.
		Dim intContract As Short
		Try
			' Skips the toggle while Clean or loading code sets the checkbox.
			If booLoad = True Then Exit Sub

			Dim txtStatTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
			Dim txtSalaryTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtSalary", "")

			If chkEdit.CheckState = System.Windows.Forms.CheckState.Checked Then
				txtName.Enabled = True
				txtCountry.Enabled = True
				AgeDate.Enabled = True
				txtWeight.Enabled = True
				txtHeight.Enabled = True
				txtStarPower.Enabled = True
				txtCondition.Enabled = True
				' The injury box opens only when condition is below 95, and is otherwise left as
				' it was. With no selection, intContract stays 0.
				If lstPlayer.SelectedIndex <> -1 Then
					If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
						If udtPlayer(intPlayerSelect).sngCondition < 95 Then txtInjury.Enabled = True
						intContract = udtPlayer(intPlayerSelect).intContract
					ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
						If udtGoaler(intPlayerSelect - 10000).sngCondition < 95 Then txtInjury.Enabled = True
						intContract = udtGoaler(intPlayerSelect - 10000).intContract
					Else
						GeneralError()
					End If
				End If

				' Contract years are capped at 10, one salary box per year. For example, a 3-year
				' contract enables boxes 1–3, and a 14-year contract enables boxes 1–10.
				If intContract > 10 Then intContract = 10
				For A = 1 To intContract
					txtSalaryTemp(A).Enabled = True
				Next A

				' Box 0 follows box 1, so a contract of 0 years leaves it closed as long as Clean
				' disabled box 1 beforehand.
				If txtSalaryTemp(1).Enabled = True Then
					txtSalaryTemp(0).Enabled = True
				Else
					txtSalaryTemp(0).Enabled = False
				End If

				cmdCalculateCap.Enabled = True
				txtContract.Enabled = True
				txtSuspension.Enabled = True
				txtURLLink.Enabled = True
				txtNHLID.Enabled = True
				txtDraftYear.Enabled = True
				txtDraftOverallPick.Enabled = True

				Dim booEdit As Boolean
				booEdit = False

				chkRookie.Enabled = True
				chkNoTrade.Enabled = True
				chkForceWaiver.Enabled = True
				chkExcludefromPayroll.Enabled = True
				chkProSalaryInFarm.Enabled = True
				chkNoApplyRerate.Enabled = True
				chkCanPlayPro.Enabled = True
				chkCanPlayFarm.Enabled = True
				' Skaters open stat boxes 1–17 and goalies 1–15. Box 18 is only ever disabled in
				' this handler.
				If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
					For A = 1 To 17
						txtStatTemp(A).Enabled = True
					Next A
				ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
					For A = 1 To 15
						txtStatTemp(A).Enabled = True
					Next A
				End If

				chkC.Enabled = True
				chkLW.Enabled = True
				chkRW.Enabled = True
				chkD.Enabled = True

				cmdErase.Enabled = True
				cmdRetire.Enabled = True
			Else
				txtName.Enabled = False
				txtCountry.Enabled = False
				AgeDate.Enabled = False
				txtWeight.Enabled = False
				txtHeight.Enabled = False
				txtStarPower.Enabled = False
				txtCondition.Enabled = False
				txtInjury.Enabled = False
				txtContract.Enabled = False
				For A = 0 To 10
					txtSalaryTemp(A).Enabled = False
				Next A
				txtSalaryTemp(0).Enabled = False
				cmdCalculateCap.Enabled = False
				txtSuspension.Enabled = False
				txtURLLink.Enabled = False
				txtNHLID.Enabled = False
				txtDraftYear.Enabled = False
				txtDraftOverallPick.Enabled = False
				chkRookie.Enabled = False
				chkNoTrade.Enabled = False
				chkForceWaiver.Enabled = False
				chkExcludefromPayroll.Enabled = False
				chkProSalaryInFarm.Enabled = False
				chkNoApplyRerate.Enabled = False
				chkCanPlayPro.Enabled = False
				chkCanPlayFarm.Enabled = False
				For A = 1 To 18
					txtStatTemp(A).Enabled = False
				Next A
				chkC.Enabled = False
				chkLW.Enabled = False
				chkRW.Enabled = False
				chkD.Enabled = False
				cmdErase.Enabled = False
				cmdRetire.Enabled = False
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

	Private Sub chkHideRetiredPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHideRetiredPlayers.Click
		Try
			' Rebuilding clears the list and refills it with or without retired entries. Any
			' selection must be made again.
			If booLoad = True Then Exit Sub
			LoadPlayers()
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

	Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
		Dim strSearchText As String 'Holds the text for the search
		Dim lngIndex As Integer 'Starting postion of where the string was found.
		Dim A As Integer 'Used as a loop.
		Dim strName As ListBoxClass 'Used as the list.

		Try
			strSearchText = InputBox("Complete or Part of the Player's Name?", "Player Search", "")

			' InputBox returns an empty string both on Cancel and on empty input, so both end the
			' search.
			If strSearchText = "" Then Exit Sub

			' The search always scans from the top and stops at the first case-insensitive
			' substring match. Repeating a search therefore lands on the same entry, for example
			' "mac" finds "MacDonald" before "Mack". On an empty list lngIndex stays 0, so the
			' not-found message appears.
			For A = 0 To lstPlayer.Items.Count - 1
				strName = New ListBoxClass
				' The item replaces the fresh object, so the New on the previous line has no
				' lasting effect.
				strName = lstPlayer.Items(A)
				lngIndex = InStr(1, strName.strName, strSearchText, CompareMethod.Text)
				If lngIndex <> 0 Then
					' Selecting the match fires SelectedIndexChanged, which shows that player.
					lstPlayer.SelectedIndex = A
					Exit For
				End If
				strName = Nothing
			Next A

			If lngIndex = 0 Then MsgE("Player not found!", MessageBoxIcon.Exclamation)
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

	''' <summary>
	''' Blanks every field before a player is shown. booLoad is held True for the whole reset so
	''' that handlers such as chkEdit and chkNoApplyRerate ignore the changes made here.
	''' </summary>
	Private Sub Clean()
		Try
			'Holds all of the textboxes.
			Dim txtStatTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtStats", "")
			Dim txtSalaryTemp() As TextBox = ControlArrayUtils.getControlArray(Me, "txtSalary", "")
			Dim lblStatLabelTemp() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabel", "")
			Dim A As Short 'Used as a loop.

			booLoad = True

			txtName.Text = ""
			txtCountry.Text = ""
			AgeDate.Text = ""
			txtWeight.Text = ""
			txtHeight.Text = ""
			txtStarPower.Text = ""
			txtContract.Text = ""
			txtSalary1.Text = ""
			txtCondition.Text = ""
			txtInjury.Text = ""
			txtSuspension.Text = ""
			txtTeam.Text = ""
			txtURLLink.Text = ""
			txtNHLID.Text = ""
			txtDraftYear.Text = ""
			txtDraftOverallPick.Text = ""

			chkC.Checked = False
			chkLW.Checked = False
			chkRW.Checked = False
			chkD.Checked = False
			chkCanPlayPro.Checked = False
			chkCanPlayFarm.Checked = False

			' All 18 stat boxes and their labels are hidden. Showing them again is left to
			' whatever code fills in the chosen player.
			For A = 1 To 18
				txtStatTemp(A).Text = ""
				txtStatTemp(A).Visible = False
				lblStatLabelTemp(A).Visible = False
			Next A
			' Salary boxes 0–10 are cleared and locked. chkEdit reopens only as many as the
			' contract has years.
			For A = 0 To 10
				txtSalaryTemp(A).Enabled = False
				txtSalaryTemp(A).Text = ""
			Next A
			booLoad = False
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

	Private Sub lstPlayer_SelectedIndexChanged(ByVal sender As Object, _
		ByVal e As System.EventArgs) Handles lstPlayer.SelectedIndexChanged
		' Every selection change, whether from the user, from search or from Load, redraws the
		' form.
		Call ShowPlayer()
	End Sub

	Private Sub chkNoApplyRerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoApplyRerate.Click
		Try
			' While a new skater or goalie is being created, the flag is not written to any slot.
			' The same applies to changes made while booLoad is set.
			If booNewPlayer = True Or booNewGoaler = True Then Exit Sub
			If booLoad = True Then Exit Sub

			' The checkbox is written straight into the array slot, goalies at intPlayerSelect -
			' 10000. For example, 10012 updates udtGoaler(12). Numbers outside 1–11000 report an
			' error instead.
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkNoApplyRerate.CheckState = CheckState.Checked Then
					udtPlayer(intPlayerSelect).booNoApplyRerate = True
				Else
					udtPlayer(intPlayerSelect).booNoApplyRerate = False
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then
				If chkNoApplyRerate.CheckState = CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booNoApplyRerate = True
				Else
					udtGoaler(intPlayerSelect - 10000).booNoApplyRerate = False
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub

#End Region

End Class
