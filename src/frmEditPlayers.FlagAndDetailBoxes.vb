' Event handlers on the player editing form copy each checkbox or text box edit into the shared
' udtPlayer or udtGoaler record of the entry picked by intPlayerSelect. Values from 1 to 10000
' index udtPlayer directly, values from 10001 to 11000 index udtGoaler after subtracting 10000,
' and any other value goes to GeneralError. Every handler returns early while booNewPlayer or
' booNewGoaler is set, and the checkbox handlers also return while booLoad is set. The pro and
' farm handlers and the condition handler also call WipePlayerFromTeamLines and PlayerStatus so
' that line assignments and status slots follow the new values. Exceptions are passed to
' CatchError.
Option Strict Off
Option Explicit On
Partial Public Class frmEditPlayers
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Stores the checkbox state in booRookie of the selected skater or goalie record.
	''' </summary>
	Private Sub chkRookie_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRookie.Click
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			If booLoad = True Then Exit Sub
			
			' Routing example: intPlayerSelect 250 writes udtPlayer(250), while 10005 writes
			' udtGoaler(5); 0 or 11001 falls through to GeneralError.
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkRookie.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booRookie = True
				Else
					udtPlayer(intPlayerSelect).booRookie = False
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If chkRookie.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booRookie = True
				Else
					udtGoaler(intPlayerSelect - 10000).booRookie = False
				End If
			Else
				GeneralError()
			End If
			
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Checking No Trade sets booNoTrade and clears booAvailableforTrade in the same record, so a
	''' no-trade entry is never left flagged as available.
	''' </summary>
	Private Sub chkNoTrade_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNoTrade.Click
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			If booLoad = True Then Exit Sub
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkNoTrade.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booNoTrade = True
					udtPlayer(intPlayerSelect).booAvailableforTrade = False
				Else
					udtPlayer(intPlayerSelect).booNoTrade = False
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If chkNoTrade.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booNoTrade = True
					udtGoaler(intPlayerSelect - 10000).booAvailableforTrade = False
				Else
					udtGoaler(intPlayerSelect - 10000).booNoTrade = False
				End If
			Else
				GeneralError()
			End If
			
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the checkbox state in booForceWaiver using the same skater or goalie routing as the
	''' other flag handlers.
	''' </summary>
	Private Sub chkForceWaiver_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkForceWaiver.Click
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			If booLoad = True Then Exit Sub
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkForceWaiver.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booForceWaiver = True
				Else
					udtPlayer(intPlayerSelect).booForceWaiver = False
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If chkForceWaiver.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booForceWaiver = True
				Else
					udtGoaler(intPlayerSelect - 10000).booForceWaiver = False
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the checkbox state in booExcludeFromPayroll for the selected record.
	''' </summary>
	Private Sub chkExcludefromPayroll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkExcludefromPayroll.Click
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			If booLoad = True Then Exit Sub
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkExcludefromPayroll.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booExcludeFromPayroll = True
				Else
					udtPlayer(intPlayerSelect).booExcludeFromPayroll = False
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If chkExcludefromPayroll.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booExcludeFromPayroll = True
				Else
					udtGoaler(intPlayerSelect - 10000).booExcludeFromPayroll = False
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the checkbox state in booProSalaryinFarm for the selected record.
	''' </summary>
	Private Sub chkProSalaryinFarm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkProSalaryInFarm.Click
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			If booLoad = True Then Exit Sub
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkProSalaryInFarm.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booProSalaryinFarm = True
				Else
					udtPlayer(intPlayerSelect).booProSalaryinFarm = False
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If chkProSalaryInFarm.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booProSalaryinFarm = True
				Else
					udtGoaler(intPlayerSelect - 10000).booProSalaryinFarm = False
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Returns True only if some position among booPos(1) to booPos(4) other than intCurrentClick
	''' is set for udtPlayer(intPlayerSelect), so clearing the clicked position would still leave
	''' one. Example: with only booPos(1) set, a click on 1 returns False and shows the warning,
	''' while a click on 2 returns True.
	''' </summary>
	Private Function CheckPosition(ByVal intCurrentClick As Short) As Boolean
		Try
			CheckPosition = False
			
			For intTemp As Short = 1 To 4
				If udtPlayer(intPlayerSelect).booPos(intTemp) = True Then
					If intCurrentClick <> intTemp Then
						CheckPosition = True
					End If
				End If
			Next intTemp
			
			If CheckPosition = False Then
				MsgE("Player need to play at least one position", MessageBoxIcon.Warning)
			End If
			
		Catch 
			' Any exception counts as "no other position" and returns False without a message.
			CheckPosition = False
		End Try
	End Function
	
	''' <summary>
	''' Keeps at least one of pro and farm allowed, and when pro is turned off, moves every status
	''' slot that is 2 or higher down to 1.
	''' </summary>
	Private Sub chkCanPlayPro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCanPlayPro.Click
		Try
			Dim intTemp As Short
			
			' For an entry still being created, nothing is written to a record; the handler only
			' re-checks Pro if both boxes ended up unchecked.
			If booNewPlayer Or booNewGoaler Then
				If chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Unchecked And chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					MsgE("Player Must be Allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
					chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Checked
				End If
				Exit Sub
			End If
			If booLoad = True Then Exit Sub
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booCanPlayPro = True
				Else
					' The check reads the stored booCanPlayFarm flag, not the farm checkbox, so
					' the record must already be in step with the form.
					If udtPlayer(intPlayerSelect).booCanPlayFarm = False Then
						MsgE("Player Must be Allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
						chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Checked
						Exit Sub
					Else
						udtPlayer(intPlayerSelect).booCanPlayPro = False
						
						' Each of the 10 status slots is checked; for every slot at 2 or higher,
						' the entry is wiped from its team's lines and that slot is set to 1
						' through PlayerStatus. The wipe call is repeated with the same arguments
						' for each matching slot.
						For intTemp = 1 To 10
							If udtPlayer(intPlayerSelect).intStatus(intTemp) >= 2 Then
								WipePlayerFromTeamLines(udtPlayer(intPlayerSelect).intTeam, intPlayerSelect, 100, True, WipePlayerFromTeamLinesType.Both)
								PlayerStatus(intPlayerSelect, 1, intTemp)
							End If
						Next intTemp
					End If
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				' Same rules for goalies, with the index shifted down by 10000 when reading the
				' record but the unshifted intPlayerSelect passed to WipePlayerFromTeamLines and
				' PlayerStatus.
				If chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booCanPlayPro = True
				Else
					If udtGoaler(intPlayerSelect - 10000).booCanPlayFarm = False Then
						MsgE("Player Must be Allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
						chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Checked
						Exit Sub
					Else
						udtGoaler(intPlayerSelect - 10000).booCanPlayPro = False
						
						For intTemp = 1 To 10
							If udtGoaler(intPlayerSelect - 10000).intStatus(intTemp) >= 2 Then
								WipePlayerFromTeamLines(udtGoaler(intPlayerSelect - 10000).intTeam, intPlayerSelect, 100, True, WipePlayerFromTeamLinesType.Both)
								PlayerStatus(intPlayerSelect, 1, intTemp)
							End If
						Next intTemp
					End If
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Mirror of the pro handler: refuses to leave both flags off, and when farm is turned off,
	''' moves every status slot at 1 or lower up to 2.
	''' </summary>
	Private Sub chkCanPlayFarm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCanPlayFarm.Click
		Try
			
			Dim intTemp As Short
			
			If booNewPlayer Or booNewGoaler Then
				If chkCanPlayPro.CheckState = System.Windows.Forms.CheckState.Unchecked And chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					MsgE("Player Must be Allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
					chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Checked
				End If
				Exit Sub
			End If
			If booLoad = True Then Exit Sub
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				If chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtPlayer(intPlayerSelect).booCanPlayFarm = True
				Else
					' The check reads the stored booCanPlayPro flag; if it is already False, the
					' farm box is re-checked and the record is left unchanged.
					If udtPlayer(intPlayerSelect).booCanPlayPro = False Then
						MsgE("Player Must be Allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
						chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Checked
						Exit Sub
					Else
						udtPlayer(intPlayerSelect).booCanPlayFarm = False
						
						' Example: a slot holding 0 or 1 triggers a wipe from the team lines, with
						' False as the fourth argument instead of True, and is then set to 2
						' through PlayerStatus.
						For intTemp = 1 To 10
							If udtPlayer(intPlayerSelect).intStatus(intTemp) <= 1 Then
								WipePlayerFromTeamLines(udtPlayer(intPlayerSelect).intTeam, intPlayerSelect, 100, False, WipePlayerFromTeamLinesType.Both)
								PlayerStatus(intPlayerSelect, 2, intTemp)
							End If
						Next intTemp
					End If
				End If
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Checked Then
					udtGoaler(intPlayerSelect - 10000).booCanPlayFarm = True
				Else
					If udtGoaler(intPlayerSelect - 10000).booCanPlayPro = False Then
						MsgE("Player Must be Allowed to Play Pro Or Farm.", MessageBoxIcon.Warning)
						chkCanPlayFarm.CheckState = System.Windows.Forms.CheckState.Checked
						Exit Sub
					Else
						udtGoaler(intPlayerSelect - 10000).booCanPlayFarm = False
						
						For intTemp = 1 To 10
							If udtGoaler(intPlayerSelect - 10000).intStatus(intTemp) <= 1 Then
								WipePlayerFromTeamLines(udtGoaler(intPlayerSelect - 10000).intTeam, intPlayerSelect, 100, False, WipePlayerFromTeamLinesType.Both)
								PlayerStatus(intPlayerSelect, 2, intTemp)
							End If
						Next intTemp
					End If
				End If
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Validates the name when focus leaves the box, writes it to the record, and renames the
	''' selected list entry.
	''' </summary>
	Private Sub txtName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Leave
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			
			' An empty name is not stored; ShowPlayer is called instead and the handler ends.
			If Len(txtName.Text) = 0 Then
				ShowPlayer()
				Exit Sub
			End If
			
			' Input rejected by CheckInput puts focus back in the box, so the user stays there
			' until the name passes or is emptied.
			If CheckInput(txtName.Text, InputType.LetterNumberOnly, False, False) = False Then
				txtName.Focus()
				Exit Sub
			End If
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				udtPlayer(intPlayerSelect).strName = txtName.Text
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				udtGoaler(intPlayerSelect - 10000).strName = txtName.Text
			Else
				GeneralError()
				Exit Sub
			End If
			
			Dim classOption As New ListBoxClass()
			' Without a selected list item, the record is still updated and only the list refresh
			' is skipped.
			If lstPlayer.SelectedItem Is Nothing Then Exit Sub
			classOption = lstPlayer.SelectedItem
			' The list entry gets the trimmed text, while the record keeps the text untrimmed.
			classOption.strName = Trim(txtName.Text)
			lstPlayer.DisplayMember = classOption.strName
			classOption = Nothing
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the country text once it has at least two characters and passes the letters-only
	''' check.
	''' </summary>
	Private Sub txtCountry_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCountry.Leave
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			
			' Text of zero or one character is treated like an empty field: ShowPlayer is called
			' and nothing is written.
			If Len(txtCountry.Text) < 2 Then
				ShowPlayer()
				Exit Sub
			End If
			
			If CheckInput(txtCountry.Text, InputType.LetterOnly, False, False) = False Then
				txtCountry.Focus()
				Exit Sub
			End If
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				udtPlayer(intPlayerSelect).strCountry = txtCountry.Text
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				udtGoaler(intPlayerSelect - 10000).strCountry = txtCountry.Text
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the weight as a Short; CShort raises an overflow for text above 32767, which ends up
	''' in CatchError.
	''' </summary>
	Private Sub txtWeight_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWeight.Leave
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			
			If Len(txtWeight.Text) = 0 Then
				ShowPlayer()
				Exit Sub
			End If
			
			If CheckInput(txtWeight.Text, InputType.NumberOnly, False, False) = False Then
				txtWeight.Focus()
				Exit Sub
			End If
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				udtPlayer(intPlayerSelect).intWeight = CShort(txtWeight.Text)
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				udtGoaler(intPlayerSelect - 10000).intWeight = CShort(txtWeight.Text)
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Same flow as weight: empty text calls ShowPlayer, non-numeric text keeps focus, and valid
	''' text is stored through CShort.
	''' </summary>
	Private Sub txtHeight_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHeight.Leave
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			
			If Len(txtHeight.Text) = 0 Then
				ShowPlayer()
				Exit Sub
			End If
			
			If CheckInput(txtHeight.Text, InputType.NumberOnly, False, False) = False Then
				txtHeight.Focus()
				Exit Sub
			End If
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				udtPlayer(intPlayerSelect).intHeight = CShort(txtHeight.Text)
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				udtGoaler(intPlayerSelect - 10000).intHeight = CShort(txtHeight.Text)
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the injury text after the letter-and-number check; empty text calls ShowPlayer
	''' instead.
	''' </summary>
	Private Sub txtInjury_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInjury.Leave
		Try
			If booNewPlayer Or booNewGoaler Then Exit Sub
			
			If Len(txtInjury.Text) = 0 Then
				ShowPlayer()
				Exit Sub
			End If
			
			If CheckInput(txtInjury.Text, InputType.LetterNumberOnly, False, False) = False Then
				txtInjury.Focus()
				Exit Sub
			End If
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				udtPlayer(intPlayerSelect).strInjury = txtInjury.Text
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				udtGoaler(intPlayerSelect - 10000).strInjury = txtInjury.Text
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	
	''' <summary>
	''' Parses, rescales and clamps the condition, rewrites the box as formatted text, updates the
	''' injury field and status when the value crosses 95, and only then stores the new condition.
	''' </summary>
	Private Sub txtCondition_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCondition.Leave
		Try
			Dim sngDummy As Single
			Dim booNoChange As Boolean = False
			
			If booNewPlayer Or booNewGoaler Then Exit Sub
			
			If Len(txtCondition.Text) = 0 Then
				ShowPlayer()
				Exit Sub
			End If
			
			If CheckInput(txtCondition.Text, InputType.SingleNumber, False, False) = False Then
				txtCondition.Focus()
				Exit Sub
			End If
			
			' A separate Try catches a failed CSng so that the decimal-separator message is shown
			' and focus returns, instead of the generic CatchError path.
			Try 
				sngDummy = CSng(txtCondition.Text)
				
			Catch 
				MsgE("Incorrect Decimal. Please use a comma or dot depending on your operating system language setting.", MessageBoxIcon.Warning)
				txtCondition.Focus()
				Exit Sub
			End Try
			
			' Values above 1000 are divided by 100, then the result is clamped to 0–100. Examples:
			' 9550 becomes 95.5, 1500 becomes 15, 500 is capped at 100, 1000 itself is capped at
			' 100, and -3 becomes 0.
			If sngDummy > 1000 Then
				sngDummy = sngDummy / 100
			End If
			
			If sngDummy > 100 Then
				sngDummy = 100
			End If
			
			If sngDummy < 0 Then
				sngDummy = 0
			End If
			
			' The box shows the clamped value with two decimals, so 95.5 is displayed as 95.50 in
			' the local number format.
			txtCondition.Text = FormatNumber(sngDummy, 2)
			
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				' booNoChange is True only when both the stored condition and the new value are
				' below 95, which leaves the injury text and status untouched. Crossing 95 in
				' either direction, or staying at 95 or above, runs the block below.
				If udtPlayer(intPlayerSelect).sngCondition < 95 And sngDummy < 95 Then booNoChange = True
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				If udtGoaler(intPlayerSelect - 10000).sngCondition < 95 And sngDummy < 95 Then booNoChange = True
			Else
				GeneralError()
			End If
			
			If booNoChange = False Then
				' Below 95, the injury box is enabled and set to "Unknown". PlayerStatus is called
				' with 2 and 100 if status slot 1 is 2 or higher, and otherwise with 0 and 100.
				' The entry is then wiped from its team's lines when intTeam is not 0.
				If sngDummy < 95 Then
					txtInjury.Enabled = True
					If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
						txtInjury.Text = "Unknown"
						udtPlayer(intPlayerSelect).strInjury = "Unknown"
						If udtPlayer(intPlayerSelect).intStatus(1) >= 2 Then
							PlayerStatus(intPlayerSelect, 2, 100)
						Else
							PlayerStatus(intPlayerSelect, 0, 100)
						End If
						If udtPlayer(intPlayerSelect).intTeam <> 0 Then
							WipePlayerFromTeamLines(udtPlayer(intPlayerSelect).intTeam, intPlayerSelect, 100, False, WipePlayerFromTeamLinesType.Both)
						End If
					ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
						txtInjury.Text = "Unknown"
						udtGoaler(intPlayerSelect - 10000).strInjury = "Unknown"
						If udtGoaler(intPlayerSelect - 10000).intStatus(1) >= 2 Then
							PlayerStatus(intPlayerSelect, 2, 100)
						Else
							PlayerStatus(intPlayerSelect, 0, 100)
						End If
						If udtGoaler(intPlayerSelect - 10000).intTeam <> 0 Then
							WipePlayerFromTeamLines(udtGoaler(intPlayerSelect - 10000).intTeam, intPlayerSelect, 100, False, WipePlayerFromTeamLinesType.Both)
						End If
					Else
						GeneralError()
					End If
				Else
					' At 95 or above, the injury box is disabled and the injury text is cleared in
					' both the box and the record.
					txtInjury.Enabled = False
					If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
						txtInjury.Text = ""
						udtPlayer(intPlayerSelect).strInjury = ""
					ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
						txtInjury.Text = ""
						udtGoaler(intPlayerSelect - 10000).strInjury = ""
					Else
						GeneralError()
					End If
				End If
			End If
			
			' The new condition is stored last because the comparison above has to read the old
			' sngCondition; storing it earlier would make every edit look unchanged relative to
			' 95.
			If intPlayerSelect > 0 And intPlayerSelect <= 10000 Then
				udtPlayer(intPlayerSelect).sngCondition = sngDummy
			ElseIf intPlayerSelect > 10000 And intPlayerSelect <= 11000 Then 
				udtGoaler(intPlayerSelect - 10000).sngCondition = sngDummy
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
End Class
