' Runs the lines editor for one team, in pro mode when intFormOpening is 0 and farm mode when it
' is 1. Loading sets booPro, the day range from the games left (capped at 10), and which buttons
' and the overtime tab stay. It then fills the player list, places the lines and checks them.
' ShowPlayer and Check both read the shared intDay, so the day scroll sets intDay before calling
' them, and booTemp mutes that handler while it resets its own value. Closing hands control back
' to frmTeam.
Option Strict Off
Option Explicit On
Partial Public Class frmLines
	Inherits System.Windows.Forms.Form
	Public WithEvents Label142 As System.Windows.Forms.Label
	Public WithEvents lblOTMaxLabelForward As System.Windows.Forms.Label
	Public WithEvents Label93 As System.Windows.Forms.Label
	''' <summary>
	''' Closing raises frmLines_FormClosed, which does the day-1 check and returns to the team form.
	''' </summary>
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Only pro lines are checked here, and only when day 1 is the day shown. An incomplete result
	''' warns but does not stop the close. LoadUnknowPlayers runs before frmTeam is shown again.
	''' </summary>
	Private Sub frmLines_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Try
			If intDay = 1 And intFormOpening = 0 Then
				If Not CheckLines(intTeamSelect, False, intDay, False) Then MsgE("Lines for Day #1 are Incomplete!", MessageBoxIcon.Exclamation)
			End If
			LoadUnknowPlayers()
			Me.Hide()
			frmTeam.Show()
			frmTeam.BringToFront()
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub frmLines_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim intMax As Integer
		Try
			' Centres the form on the primary monitor; for example, a 1920-wide screen and an
			' 800-wide form give Left = 560.
			Me.Left = CInt((System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2)
			Me.Top = CInt((System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2)
			Me.Text = strFormTitle & " - Lines"
			' The team index must lie in 1..100; otherwise the form reports an error and closes
			' before any udtTeam entry is read.
			If intTeamSelect < 1 Or intTeamSelect > 100 Then GeneralError() : Me.Close() : Exit Sub
			If intFormOpening = 0 Then
				'we are opening Pro Lines
				lblTeamName.Text = "Lines for " & udtTeam(intTeamSelect).strName
				Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName & " - Lines"
				booPro = True
				' The text never asks for more than 10 forwards; a minimum of 12 still reads "at
				' least 10".
				If udtLeague.intProMinForward > 10 Then
					lblOTMaxLabelForward.Text = "You need at least 10 forward."
				Else
					lblOTMaxLabelForward.Text = "You need at least " & udtLeague.intProMinForward & " forward."
				End If
				If Not udtLeague.booProCustomOTLines Then
					' Index 9 is the tenth page, so the tab control must hold at least ten pages
					' when the league has no custom overtime lines.
					TabLine.TabPages.RemoveAt(9)
					lblOTMaxLabelForward.Visible = False
				End If
			Else
				'we are opening Farm Lines
				lblTeamName.Text = "Lines for " & udtTeam(intTeamSelect).udtFarm.strName
				Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).udtFarm.strName & " - Lines"
				booPro = False
				' The partial-line button stays only if the league or this farm team uses full
				' farm.
				If Not udtLeague.booFullFarm And Not udtTeam(intTeamSelect).udtFarm.booFullFarm Then cmdPartialLine.Visible = False
				If Not udtLeague.booFarmCustomOTLines Then
					TabLine.TabPages.RemoveAt(9)
					lblOTMaxLabelForward.Visible = False
				Else
					' With custom overtime lines but no full farm, the forward-minimum text is
					' hidden rather than filled.
					If udtLeague.booFullFarm Or udtTeam(intTeamSelect).udtFarm.booFullFarm Then
						If udtLeague.intFarmMinForward > 10 Then
							lblOTMaxLabelForward.Text = "You need at least 10 forward."
						Else
							lblOTMaxLabelForward.Text = "You need at least " & udtLeague.intFarmMinForward & " forward."
						End If
					Else
						lblOTMaxLabelForward.Visible = False
					End If
				End If
			End If
			' ShowPlayer and Check below read intDay, so it must be 1 before they run.
			intDay = 1
			vscDay.Value = 1
			booTemp = False
			' The games left set the day range; for example, 14 games give days 1..10 and 3 games
			' give days 1..3.
			intMax = HowManyGameLeft(intTeamSelect, booPro)
			' Copying and day scrolling are also switched off when the league disables
			' day-in-a-row lines.
			If udtLeague.booDisableDayinRow = True Or intMax = 0 Then
				cmdCopy.Enabled = False
				cmdCopyAll.Enabled = False
				vscDay.Enabled = False
			End If
			If intMax = 0 Then
				vscDay.Maximum = 1
				vscDay.Enabled = False
				lblGame.Text = "Next Day Information Unavailable"

			Else
				If intMax > 10 Then intMax = 10
				vscDay.Maximum = intMax
				lblGame.Text = "Line " & intDay & " - " & NextGameWording(intTeamSelect, booPro, intDay)
			End If

			' The GM blocks on auto lines apply only when FullSTHS is false. The pro block affects
			' only pro mode, and the farm block affects only farm mode.
			If Not FullSTHS Then
				If udtLeague.booBlockAutoProLineFunctionForGM = True Then
					If intFormOpening = 0 Then
						cmdAutoLines.Enabled = False
						cmdPartialLine.Enabled = False
					End If
				End If
				If udtLeague.booBlockAutoFarmLineFunctionForGM = True Then
					If intFormOpening = 1 Then
						cmdAutoLines.Enabled = False
						cmdPartialLine.Enabled = False
					End If
				End If
			End If
			' The third-goalie labels are hidden when the league dresses two goalies.
			If udtLeague.intProGoalerInGame = 2 Then
				lblThirdGoaler.Visible = False
				lblThirdGoalerText.Visible = False
			End If
			' The Remove entries carry numbers 0 and 10000, which map to player 0 and goalie 0, so
			' those two slots get an empty name.
			udtPlayer(0).strName = ""
			udtGoaler(0).strName = ""
			ShowPlayer()
			Place()
			Check()
			TabLine.SelectedIndex = 0
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	''' <summary>
	''' Rebuilds the list for intDay. Skaters keep their index and goalies get index + 10000; rating
	''' labels are hidden until an entry is picked.
	''' </summary>
	Private Sub ShowPlayer()
		Dim intForward As Short
		Dim lblStat() As Label
		Dim lblStatLabel() As Label
		Dim i As Short
		Dim intTypeImport As Short
		Dim CanAdd As Boolean

		Try
			lstPlayer.Items.Clear()
			lblStat = ControlArrayUtils.getControlArray(Me, "lblStat", "")
			lblStatLabel = ControlArrayUtils.getControlArray(Me, "lblStatLabel", "")
			' The control arrays must reach index 18, since labels 1..18 are addressed directly.
			For intForward = 1 To 18
				lblStat(intForward).Visible = False
				lblStatLabel(intForward).Visible = False
			Next intForward
			lblConditionLabel.Visible = False
			lblCondition.Visible = False
			If booPro = True Then
				' Status 3 marks pro players for a day and status 1 marks farm players; only the
				' matching status is listed.
				intTypeImport = 3
			Else
				intTypeImport = 1
			End If
			' Scans every skater slot but keeps only used ones on the selected team.
			For intForward = 1 To 10000
				If udtPlayer(intForward).booUse = True And udtPlayer(intForward).intTeam = intTeamSelect Then
					With udtPlayer(intForward)
						If .intStatus(intDay) = intTypeImport Then
							CanAdd = False
							' A skater is listed if any one of his positions has its box ticked;
							' one with positions 1 and 3 shows when box 1 or box 3 is checked.
							If .booPos(1) And chkPosition1.Checked = True Then CanAdd = True
							If .booPos(2) And chkPosition2.Checked = True Then CanAdd = True
							If .booPos(3) And chkPosition3.Checked = True Then CanAdd = True
							If .booPos(4) And chkPosition4.Checked = True Then CanAdd = True
							If CanAdd = True Then
								Dim ListBoxClass As New ListBoxClass
								With ListBoxClass
									.intNumber = intForward
									.strName = udtPlayer(intForward).strName
								End With
								' Each position the skater holds appends "(" & strPosition(i) &
								' ")" to the shown name.
								For i = 1 To 4
									If .booPos(i) = True Then ListBoxClass.strName = ListBoxClass.strName & "(" & strPosition(i) & ")"
								Next i
								lstPlayer.Items.Add(ListBoxClass)
								ListBoxClass = Nothing
							End If
						End If
					End With
				End If
			Next intForward
			' Goalies need box 5 ticked. Goalie 7 is stored as 10007, and the selection handler
			' subtracts 10000 again.
			For intForward = 1 To 1000
				If udtGoaler(intForward).booUse = True And udtGoaler(intForward).intTeam = intTeamSelect Then
					With udtGoaler(intForward)
						If .intStatus(intDay) = intTypeImport Then
							If chkPosition5.Checked Then
								Dim ListBoxClass As New ListBoxClass
								With ListBoxClass
									.intNumber = intForward + 10000
									.strName = udtGoaler(intForward).strName & "(G)"
								End With
								lstPlayer.Items.Add(ListBoxClass)
								ListBoxClass = Nothing
							End If
						End If
					End With
				End If
			Next intForward
			' Both Remove entries are appended last, whatever the position filters are.
			Dim ListBoxClass2 As New ListBoxClass
			With ListBoxClass2
				.intNumber = 0
				.strName = "Remove Player"
			End With
			lstPlayer.Items.Add(ListBoxClass2)
			ListBoxClass2 = Nothing
			Dim ListBoxClass3 As New ListBoxClass
			With ListBoxClass3
				' 10000 is neither above 10000 nor in 1..9999, so selecting it shows no ratings or
				' condition.
				.intNumber = 10000
				.strName = "Remove Goalie"
			End With
			lstPlayer.Items.Add(ListBoxClass3)
			ListBoxClass3 = Nothing
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	''' <summary>
	''' Sets the completeness button for intDay from CheckLines in pro mode or CheckLinesFarm in
	''' farm mode. The button is enabled only when lines are incomplete, so the user can ask why.
	''' Nothing is checked while booLoad is set.
	''' </summary>
	Private Sub Check()
		Try
			If booLoad = True Then Exit Sub
			If booPro = True Then
				If CheckLines(intTeamSelect, False, intDay, False) = True Then
					cmdComplete.Text = "Lines are complete."
					cmdComplete.Enabled = False
				Else
					cmdComplete.Text = "Lines are incomplete. Why?"
					cmdComplete.Enabled = True
				End If
			Else
				If CheckLinesFarm(intTeamSelect, False, intDay, False) = True Then
					cmdComplete.Text = "Lines are complete."
					cmdComplete.Enabled = False
				Else
					cmdComplete.Text = "Lines are incomplete. Why?"
					cmdComplete.Enabled = True
				End If
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	''' <summary>
	''' Any position box refilters the list from scratch.
	''' </summary>
	Private Sub chkPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPosition4.Click, chkPosition3.Click, chkPosition2.Click, chkPosition1.Click, chkPosition5.Click
		ShowPlayer()
	End Sub
	''' <summary>
	''' The picked entry becomes intPlayerSelect, which a slot label then takes. A skater or goalie
	''' shows his ratings (the league's full or reduced set), then his Overall where the league shows
	''' it, his condition and the slots he already plays this day; the Remove entries (0 and 10000)
	''' show none of these.
	''' </summary>
	Private Sub lstPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPlayer.SelectedIndexChanged
		Dim lblStat() As Label
		Dim lblStatLabel() As Label
		Dim i As Short
		Dim intLast As Short
		Dim intRow As Short
		Try
			If lstPlayer.SelectedItem Is Nothing Then Exit Sub
			intPlayerSelect = CType(lstPlayer.SelectedItem, ListBoxClass).intNumber
			lblStat = ControlArrayUtils.getControlArray(Me, "lblStat", "")
			lblStatLabel = ControlArrayUtils.getControlArray(Me, "lblStatLabel", "")
			' Row 0 of the stat-name tables holds the full rating names, and row 1 holds the
			' reduced set.
			If udtLeague.booFullRating Then intRow = 0 Else intRow = 1
			' intLast is the last rating shown; the Overall takes the next label.
			If intPlayerSelect > 0 And intPlayerSelect < 10000 Then
				intLast = ConIntPlayerStat
			ElseIf intPlayerSelect > 10000 Then
				intLast = ConIntGoalerStat
			Else
				intLast = -1
			End If
			' If intLast were 12 and Overall were shown, labels 1..12 would show ratings, label 13
			' the Overall, and 14..18 would be hidden. With intLast at -1 the Overall slot is 0,
			' so every label hides.
			For i = 1 To 18
				lblStat(i).Visible = i <= intLast Or (i = intLast + 1 And udtLeague.booShowOverall)
				lblStatLabel(i).Visible = lblStat(i).Visible
				If lblStat(i).Visible = False Then Continue For
				If intPlayerSelect < 10000 Then lblStatLabel(i).Text = strPlayerStat(intRow, i) Else lblStatLabel(i).Text = strGoalerStat(intRow, i)
				If i > intLast Then
					lblStat(i).Text = Overall(intPlayerSelect)
				ElseIf intPlayerSelect < 10000 Then
					lblStat(i).Text = CShort(udtPlayer(intPlayerSelect).intStats(i))
				Else
					lblStat(i).Text = CShort(udtGoaler(intPlayerSelect - 10000).intStats(i))
				End If
			Next i
			' Condition shows only for a real skater or goalie, because intLast stays -1 for both
			' Remove entries.
			lblConditionLabel.Visible = intLast > 0
			lblCondition.Visible = intLast > 0
			lblPlaying.Text = ""
			If intPlayerSelect > 10000 Then
				lblCondition.Text = CShort(udtGoaler(intPlayerSelect - 10000).sngCondition)
			ElseIf intPlayerSelect > 0 Then
				lblCondition.Text = CShort(udtPlayer(intPlayerSelect).sngCondition)
				' Only skaters get the list of slots they already play this day; for goalies the
				' text stays empty.
				lblPlaying.Text = PlayOnLineString(intTeamSelect, intPlayerSelect, intDay, booPro)
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	''' <summary>
	''' A new day is accepted only if the roster for that day is complete. intDay is then updated
	''' before Check, Place and ShowPlayer run, so all of them use the new day.
	''' </summary>
	Private Sub vscDay_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vscDay.ValueChanged
		Try
			'DON'T DO ANY ACTION IF WE ARE LOADING THE FORM
			If booTemp = True Then Exit Sub
			'SHOW THE CORRECT PLAYER IN THE LISTBOX (ACCORDING TO THE CURRENT STATUS)
			If intFormOpening = 0 Then
				If Not CheckProRoster(intTeamSelect, vscDay.Value, False, True, False) Then
					booTemp = True 'Avoid the unknow player procedure to popup.
					MsgE("Pro Roster for day " & vscDay.Value & " is incomplete!" & Environment.NewLine & "You cannot make your pro lines if your pro roster is incomplete!", MessageBoxIcon.Exclamation)
					' Putting the value back raises this handler again; booTemp makes that nested
					' call exit at once.
					vscDay.Value = intDay
					booTemp = False
				Else
					intDay = vscDay.Value
					Check()
					Place()
					ShowPlayer()
				End If
			ElseIf intFormOpening = 1 Then
				'CHEK THE FARM ROSTER OF THIS DAY
				If Not CheckFarmRoster(intTeamSelect, vscDay.Value, False, True, False) Then
					booTemp = True 'Avoid the unknow player procedure to popup.
					MsgE("Farm Roster for day " & vscDay.Value & " is incomplete!" & Environment.NewLine & "You cannot make your farm lines if your farm roster is incomplete!", MessageBoxIcon.Exclamation)
					' Same reset as in pro mode, guarded by booTemp so the nested call returns
					' without checking again.
					vscDay.Value = intDay
					booTemp = False
				Else
					intDay = vscDay.Value
					Check()
					Place()
					ShowPlayer()
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
End Class
