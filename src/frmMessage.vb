' Edits a fixed-slot list of news messages, either for the league (intFormOpening = 0, slots 1 to
' 100 of udtLeague.udtMessage) or for the team at intTeamSelect (intFormOpening = 1, slots 1 to 20
' of that team's udtMessage). Load adds one ListBoxClass item per slot whose booUse is True and
' keeps the slot number in intNumber. Selecting an item copies that slot into the editors and
' records it in intMessageSelect. Save either overwrites that slot or, after New has set booNew
' and stamped dtNewMessageTime, claims the first unused slot. Delete passes the slot to
' EraseMessage, and closing reopens frmMain or frmTeam according to the same mode flag.
Option Explicit On
Public Class frmMessage
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	Private Sub frmMessage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Try
			' The form that opened this one is shown again, chosen by intFormOpening; any other
			' value goes to GeneralError instead.
			If intFormOpening = 0 Then
				Me.Hide()
				frmMain.Show()
				frmMain.BringToFront()
			ElseIf intFormOpening = 1 Then
				Me.Hide()
				frmTeam.Show()
				frmTeam.BringToFront()
			Else
				GeneralError()
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	''' <summary>
	''' UTC time captured when New is clicked and written to the slot on save, so the time shown
	''' while typing is the time stored.
	''' </summary>
	Private dtNewMessageTime As Date
	''' <summary>
	''' True only between a New click and a save or a new selection; it decides whether Save claims
	''' a free slot or overwrites intMessageSelect.
	''' </summary>
	Private booNew As Boolean = False
	''' <summary>
	''' Slot number of the selected list item, not its list index; it stays -1 until an item is
	''' selected.
	''' </summary>
	Private intMessageSelect As Short = -1
	Private Sub frmMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim X As Short
		Dim intNumberSaved As Short
		Try
			' Centres the form on the primary monitor before it is shown.
			Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
			Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2

			If intFormOpening = 0 Then
				Me.Text = strFormTitle & " - Leagues News"

				' Items are added in slot order, not time order; if only slots 3 and 7 are used,
				' the list holds two items with intNumber 3 and 7.
				For X = 1 To 100
					If udtLeague.udtMessage(X).booUse = True Then
						Dim NewItem As New ListBoxClass
						NewItem.intNumber = X
						' Times are stored in UTC and shown in local time as long date, " at ",
						' short time, " - ", title.
						NewItem.strName = FormatDateTime(udtLeague.udtMessage(X).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtLeague.udtMessage(X).dbTime.ToLocalTime(), DateFormat.ShortTime) & " - " & udtLeague.udtMessage(X).strTitle
						lstCurrentMessage.Items.Add(NewItem)
						NewItem = Nothing
						intNumberSaved = intNumberSaved + 1
					End If
				Next X
				' This is only a warning that every slot is used, because a later New save would
				' then find no free slot.
				If intNumberSaved = 100 Then
					MsgE("The maximum of " & 100 & " news is reached. Please delete the old one before creating new one.", MessageBoxIcon.Exclamation)
				End If
				' The `True Or` makes this condition hold whatever FullSTHS is, so the password
				' button is hidden whenever the league view loads.
				If True Or FullSTHS = False Then
					cmdPassword.Enabled = False
					cmdPassword.Visible = False
				End If
			ElseIf intFormOpening = 1 Then
				Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName & " - Team News"
				cmdPassword.Enabled = False
				cmdPassword.Visible = False
				' A team index outside 1 to 100 reports an error and closes the form before any
				' message slot is read.
				If intTeamSelect < 1 Or intTeamSelect > 100 Then
					GeneralError()
					Me.Close()
					Exit Sub
				End If
				For X = 1 To 20
					If udtTeam(intTeamSelect).udtMessage(X).booUse = True Then
						Dim NewItem As New ListBoxClass
						NewItem.intNumber = X
						NewItem.strName = FormatDateTime(udtTeam(intTeamSelect).udtMessage(X).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtTeam(intTeamSelect).udtMessage(X).dbTime.ToLocalTime(), DateFormat.ShortTime) & " - " & udtTeam(intTeamSelect).udtMessage(X).strTitle
						lstCurrentMessage.Items.Add(NewItem)
						NewItem = Nothing
						intNumberSaved = intNumberSaved + 1
					End If
				Next X
				If intNumberSaved = 20 Then
					MsgE("The maximum of " & 20 & " news is reached. Please delete the old one before creating new one.", MessageBoxIcon.Exclamation)
				End If
			Else
				GeneralError()
				Me.Close()
			End If

			' Setting SelectedIndex to 0 raises SelectedIndexChanged, which fills the editors with
			' the first listed message.
			If lstCurrentMessage.Items.Count = 0 Then
				cmdDelete.Enabled = False
				cmdSave.Enabled = False
			Else
				lstCurrentMessage.SelectedIndex = 0
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub lstCurrentMessage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCurrentMessage.SelectedIndexChanged
		Try
			Dim NewItem As New ListBoxClass
			' SelectedItem is Nothing when the selection is cleared, and then the editors keep
			' their current text.
			If lstCurrentMessage.SelectedItem Is Nothing Then Exit Sub
			NewItem = lstCurrentMessage.SelectedItem
			' intNumber maps the list item back to its storage slot, which every later Save or
			' Delete uses.
			intMessageSelect = NewItem.intNumber
			NewItem = Nothing
			' Picking an existing item cancels a pending New, so the next Save overwrites this
			' slot instead of claiming a new one.
			booNew = False
			cmdNew.Enabled = True
			If intFormOpening = 0 Then
				txtTitle.Text = udtLeague.udtMessage(intMessageSelect).strTitle
				txtMessage.Text = udtLeague.udtMessage(intMessageSelect).strMessage
				lblTime.Text = FormatDateTime(udtLeague.udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtLeague.udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.ShortTime)
			ElseIf intFormOpening = 1 Then
				txtTitle.Text = udtTeam(intTeamSelect).udtMessage(intMessageSelect).strTitle
				txtMessage.Text = udtTeam(intTeamSelect).udtMessage(intMessageSelect).strMessage
				lblTime.Text = FormatDateTime(udtTeam(intTeamSelect).udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtTeam(intTeamSelect).udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.ShortTime)
			Else
				GeneralError()
				Me.Close()
			End If
			txtTitle.Enabled = True
			' Message text holding both '<' and '>' anywhere is locked against editing: "a<b>c" is
			' disabled, "a<b" stays editable. The title is always editable.
			If InStr(txtMessage.Text, "<") <> 0 And InStr(txtMessage.Text, ">") <> 0 Then
				txtMessage.Enabled = False
			Else
				txtMessage.Enabled = True
			End If

			If lstCurrentMessage.Items.Count > 0 Then
				cmdDelete.Enabled = True
				cmdSave.Enabled = True
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
		Try
			txtMessage.Enabled = True
			txtTitle.Enabled = True
			' The time is taken once, here, in UTC, so a slow save does not shift it.
			dtNewMessageTime = Date.UtcNow
			lblTime.Text = FormatDateTime(dtNewMessageTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(dtNewMessageTime.ToLocalTime(), DateFormat.ShortTime)
			booNew = True
			txtTitle.Text = ""
			txtMessage.Text = ""
			' New stays off until the save completes or another item is selected; Delete is off
			' because no slot exists yet.
			cmdNew.Enabled = False
			cmdSave.Enabled = True
			cmdDelete.Enabled = False
			txtTitle.Focus()
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
		Try
			If booNew = False Then
				If intFormOpening = 0 Then
					udtLeague.udtMessage(intMessageSelect).strTitle = txtTitle.Text
					udtLeague.udtMessage(intMessageSelect).strMessage = txtMessage.Text
					' League messages always get this fixed owner text, while team messages take
					' the team's strGM.
					udtLeague.udtMessage(intMessageSelect).strOwner = "League Management"
					Dim NewItem As New ListBoxClass
					If lstCurrentMessage.SelectedItem Is Nothing Then Exit Sub
					NewItem = lstCurrentMessage.SelectedItem
					NewItem.strName = FormatDateTime(udtLeague.udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtLeague.udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.ShortTime) & " - " & udtLeague.udtMessage(intMessageSelect).strTitle
					lstCurrentMessage.DisplayMember = NewItem.strName
					MsgI(udtLeague.udtMessage(intMessageSelect).strTitle & " message saved.", MessageBoxIcon.Information)
					NewItem = Nothing
				ElseIf intFormOpening = 1 Then
					udtTeam(intTeamSelect).udtMessage(intMessageSelect).strTitle = txtTitle.Text
					udtTeam(intTeamSelect).udtMessage(intMessageSelect).strMessage = txtMessage.Text
					udtTeam(intTeamSelect).udtMessage(intMessageSelect).strOwner = udtTeam(intTeamSelect).strGM
					Dim NewItem As New ListBoxClass
					If lstCurrentMessage.SelectedItem Is Nothing Then Exit Sub
					NewItem = lstCurrentMessage.SelectedItem
					NewItem.strName = FormatDateTime(udtTeam(intTeamSelect).udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtTeam(intTeamSelect).udtMessage(intMessageSelect).dbTime.ToLocalTime(), DateFormat.ShortTime) & " - " & udtTeam(intTeamSelect).udtMessage(intMessageSelect).strTitle
					lstCurrentMessage.DisplayMember = NewItem.strName
					MsgI(udtTeam(intTeamSelect).udtMessage(intMessageSelect).strTitle & " message saved.", MessageBoxIcon.Information)
					NewItem = Nothing
				Else
					GeneralError()
				End If
			Else
				Dim X, Z As Short
				If intFormOpening = 0 Then
					' First-fit search: with slots 1 and 2 used and 3 free, X stops at 3.
					For X = 1 To 100
						If udtLeague.udtMessage(X).booUse = False Then
							udtLeague.udtMessage(X).booUse = True
							udtLeague.udtMessage(X).dbTime = dtNewMessageTime
							udtLeague.udtMessage(X).strTitle = txtTitle.Text
							udtLeague.udtMessage(X).strMessage = txtMessage.Text
							udtLeague.udtMessage(X).strOwner = "League Management"
							Exit For
						End If
					Next X
					' Without Exit For the loop leaves X at 101, so X > 100 means no free slot and
					' nothing was written.
					If X > 100 Then
						MsgE("The maximum of " & 100 & " news is reached. Please delete the old one before creating new one.", MessageBoxIcon.Exclamation)
						Exit Sub
					End If
					' The editors are cleared, but adding and selecting the new item below raises
					' SelectedIndexChanged, which refills them from the new slot.
					txtTitle.Text = ""
					txtMessage.Text = ""
					booNew = False
					cmdNew.Enabled = True
					cmdDelete.Enabled = True
					Dim NewItem As New ListBoxClass
					NewItem.intNumber = X
					NewItem.strName = FormatDateTime(udtLeague.udtMessage(X).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtLeague.udtMessage(X).dbTime.ToLocalTime(), DateFormat.ShortTime) & " - " & udtLeague.udtMessage(X).strTitle
					lstCurrentMessage.Items.Add(NewItem)
					' The new item is found by its display text; if another item has the same
					' time, to the minute, and the same title, the first match is selected.
					Z = lstCurrentMessage.FindStringExact(NewItem.strName)
					lstCurrentMessage.SelectedIndex = Z
					NewItem = Nothing
					MsgI(udtLeague.udtMessage(X).strTitle & " message saved.", MessageBoxIcon.Information)
				ElseIf intFormOpening = 1 Then
					For X = 1 To 20
						If udtTeam(intTeamSelect).udtMessage(X).booUse = False Then
							udtTeam(intTeamSelect).udtMessage(X).booUse = True
							udtTeam(intTeamSelect).udtMessage(X).dbTime = dtNewMessageTime
							udtTeam(intTeamSelect).udtMessage(X).strTitle = txtTitle.Text
							udtTeam(intTeamSelect).udtMessage(X).strMessage = txtMessage.Text
							udtTeam(intTeamSelect).udtMessage(X).strOwner = udtTeam(intTeamSelect).strGM
							Exit For
						End If
					Next X
					' Here a full team leaves X at 21 after the loop.
					If X > 20 Then
						MsgE("The maximum of " & 20 & " news is reached. Please delete the old one before creating new one.", MessageBoxIcon.Exclamation)
						Exit Sub
					End If
					txtTitle.Text = ""
					txtMessage.Text = ""
					booNew = False
					cmdNew.Enabled = True
					cmdDelete.Enabled = True
					Dim NewItem As New ListBoxClass
					NewItem.intNumber = X
					NewItem.strName = FormatDateTime(udtTeam(intTeamSelect).udtMessage(X).dbTime.ToLocalTime(), DateFormat.LongDate) & " at " & FormatDateTime(udtTeam(intTeamSelect).udtMessage(X).dbTime.ToLocalTime(), DateFormat.ShortTime) & " - " & udtTeam(intTeamSelect).udtMessage(X).strTitle
					lstCurrentMessage.Items.Add(NewItem)
					Z = lstCurrentMessage.FindStringExact(NewItem.strName)
					lstCurrentMessage.SelectedIndex = Z
					NewItem = Nothing
					MsgI(udtTeam(intTeamSelect).udtMessage(X).strTitle & " message saved.", MessageBoxIcon.Information)
				Else
					GeneralError()
				End If
			End If
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub txtMessage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.LostFocus
		' Empty text is not validated, so the field can be left blank.
		If Len(txtMessage.Text) = 0 Then
			Exit Sub
		End If
		Dim strInput As String = txtMessage.Text
		Dim barResult As Boolean
		' When CheckInput rejects the text, focus is put back in the box so the user cannot leave
		' it.
		If CheckInput(strInput, InputType.VeryLoost, False, barResult) = False Then txtMessage.Focus()
	End Sub
	Private Sub txtTitle_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.LostFocus
		Try
			If Len(txtTitle.Text) = 0 Then
				Exit Sub
			End If
			Dim strInput As String = txtTitle.Text
			Dim barResult As Boolean
			' Same check as for the message body, but wrapped so errors go to CatchError.
			If CheckInput(strInput, InputType.VeryLoost, False, barResult) = False Then txtTitle.Focus()
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
		Try
			' The index is saved before removal so a neighbouring item can be selected afterwards.
			Dim mintIndex As Short = lstCurrentMessage.SelectedIndex
			If intFormOpening = 0 Then
				' League messages are erased with a team argument of 0, team messages with
				' intTeamSelect.
				EraseMessage(0, intMessageSelect)
			ElseIf intFormOpening = 1 Then
				EraseMessage(intTeamSelect, intMessageSelect)
			Else
				GeneralError()
			End If
			lstCurrentMessage.Items.RemoveAt(lstCurrentMessage.SelectedIndex)
			If lstCurrentMessage.Items.Count = 0 Then
				lblTime.Text = ""
				txtTitle.Text = ""
				txtMessage.Text = ""
				cmdDelete.Enabled = False
				cmdSave.Enabled = False
				txtTitle.Enabled = False
				txtMessage.Enabled = False
			Else
				' With 3 items, deleting index 2 leaves 2 items, so index 1 is selected. Deleting
				' index 0 keeps index 0, which now holds the next message, and the selection
				' change reloads the editors.
				If mintIndex = lstCurrentMessage.Items.Count Then
					lstCurrentMessage.SelectedIndex = mintIndex - 1
				Else
					lstCurrentMessage.SelectedIndex = mintIndex
				End If
			End If
			MsgI("Message deleted.", MessageBoxIcon.Information)
		Catch ex As Exception
			CatchError(ex)
		End Try
	End Sub
	Private Sub cmdPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPassword.Click
		' The answer is kept in intMsgBox; only Yes goes on to change the password.
		intMsgBox = MsgQ("Do you want to change the Website Password for your league?", MessageBoxIcon.Information)
		If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
		ChangeLeagueWebPassword()
	End Sub
End Class
