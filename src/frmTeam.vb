Option Strict Off
Option Explicit On
Partial Public Class frmTeam
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the form gains focus, including on return from the child forms this form
    ''' hides itself behind. With FullSTHS False, only the save-to-file button shows; otherwise only
    ''' the load-line reset shows. Redoing this on every activation keeps the two buttons matched to
    ''' the flag even if LoadTeamData or another form has changed their state.
    ''' </summary>
    Private Sub frmTeam_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Try

            If FullSTHS = False Then
                cmdSaveToFile.Enabled = True
                cmdSaveToFile.Visible = True

                cmdResetNumberLoadLine.Enabled = False
                cmdResetNumberLoadLine.Visible = False

            Else
                cmdSaveToFile.Enabled = False
                cmdSaveToFile.Visible = False

                cmdResetNumberLoadLine.Enabled = True
                cmdResetNumberLoadLine.Visible = True
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Centres the form on the primary monitor before filling it. For example, a 1920-pixel-wide
    ''' screen and an 800-pixel-wide form give Left = (1920 - 800) / 2 = 560. LoadTeamData is called
    ''' last so the controls are filled only after the caption and position are set.
    ''' </summary>
    Private Sub frmTeam_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            Me.Left = ((System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2)
            Me.Top = ((System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2)

            Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName

            LoadTeamData()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected team's pro and farm fields from udtTeam(intTeamSelect) into the
    ''' controls, then enables or hides controls according to the league settings and FullSTHS. It
    ''' runs on load and again after a GM file is opened, so every control it fills is refreshed
    ''' from the current data.
    ''' </summary>
    Private Sub LoadTeamData()

        Try

            ' Team slots are indexed 1 to 100. Any other intTeamSelect would index outside the
            ' team data, so the form reports the error and closes before reading anything.
            If intTeamSelect < 1 Or intTeamSelect > 100 Then
                GeneralError()
                Me.Close()
                Exit Sub
            End If


            ' Reading the first message entry tests whether the team's message array exists. If
            ' the access throws, the inner Catch hides the team news button and loading carries
            ' on, instead of the outer handler stopping the whole load.
            Try
                Dim test As Boolean = udtTeam(intTeamSelect).udtMessage(0).booUse
            Catch ex As Exception
                cmdTeamNews.Enabled = False
                cmdTeamNews.Visible = False
            End Try

            ' Without a farm league there are no farm lines to edit, so the farm lines button is
            ' disabled. It is still shown.
            If udtLeague.booFarm = False Then
                cmdFarmLines.Enabled = False
            End If

            If ClientVersion3Check() = True Then
                cmdTeamNews.Enabled = False
                cmdTeamNews.Visible = False
            End If

            ' The caption is set again here because this method also runs after a file load, which
            ' may have changed the team name.
            Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName

            txtTeamName.Text = udtTeam(intTeamSelect).strName
            txtAbbre.Text = udtTeam(intTeamSelect).strAbbre
            txtGm.Text = udtTeam(intTeamSelect).strGM
            txtMessenger.Text = udtTeam(intTeamSelect).strMessenger
            txtEmail.Text = udtTeam(intTeamSelect).strEmail
            txtProCity.Text = udtTeam(intTeamSelect).strCity
            txtArena.Text = udtTeam(intTeamSelect).strArena

            txtTeamName.Text = udtTeam(intTeamSelect).strName
            txtFarmTeamName.Text = udtTeam(intTeamSelect).udtFarm.strName
            txtFarmAbbre.Text = udtTeam(intTeamSelect).udtFarm.strAbbre

            ' Morale is converted to Short before display, matching the Short values that the
            ' morale Leave handlers write back.
            txtProMorale.Text = CShort(udtTeam(intTeamSelect).intMorale)
            txtFarmMorale.Text = CShort(udtTeam(intTeamSelect).udtFarm.intMorale)
            txtFarmCity.Text = udtTeam(intTeamSelect).udtFarm.strCity

            txtProTeamThemeID.Text = udtTeam(intTeamSelect).intTeamThemeID
            txtFarmTeamThemeID.Text = udtTeam(intTeamSelect).udtFarm.intTeamThemeID

            ' Shows how many times a lines file has been loaded for this team. The full-mode reset
            ' button sets this counter back to zero.
            lblLoadLine.Text = udtTeam(intTeamSelect).intLinesLoad

            ' The checkbox reflects the farm's own full-farm flag. A league-wide full-farm setting
            ' overrides it: the box is forced on and locked, so chkFullFarm_Click cannot clear the
            ' team flag while that setting is active.
            If udtTeam(intTeamSelect).udtFarm.booFullFarm = True Then
                chkFullFarm.Checked = True
            End If
            If udtLeague.booFullFarm = True Then
                chkFullFarm.Checked = True
                chkFullFarm.Enabled = False
            End If

            ' TeamOverall is called with True for the pro team and False for the farm team. The
            ' farm rating is shown only when the league has a farm.
            lblProTeamOverall.Text = TeamOverall(intTeamSelect, True)
            If udtLeague.booFarm = True Then
                lblFarmTeamOverall.Text = TeamOverall(intTeamSelect, False)
            End If

            txtTeamName.Enabled = True
            txtFarmTeamName.Enabled = True

            ' A coach ID of 0 means no coach is assigned. In that case the coach label stays as
            ' designed and the matching fire button is disabled, because the fire handlers need a
            ' real udtCoach index.
            If udtTeam(intTeamSelect).intCoachID > 0 Then
                lblCoach.Text = udtCoach(udtTeam(intTeamSelect).intCoachID).strName
            Else
                cmdFirePro.Enabled = False
            End If

            If udtTeam(intTeamSelect).udtFarm.intCoachID > 0 Then
                lblFarmCoach.Text = udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName
            Else
                cmdFireFarm.Enabled = False
            End If

            ' Division numbers index the league's pro and farm division tables directly.
            lblDivisionPro.Text = udtLeague.udtProDivision(udtTeam(intTeamSelect).intDivision).strName
            lblDivisionFarm.Text = udtLeague.udtFarmDivision(udtTeam(intTeamSelect).udtFarm.intDivision).strName

            ' Divisions 1 to 3 map to the first conference name and all higher divisions to the
            ' second. For example, division 4 reads strConferenceName(0, 2) for the pro side. The
            ' first index selects pro (0) or farm (1).
            If udtTeam(intTeamSelect).intDivision <= 3 Then
                lblConferencePro.Text = udtLeague.strConferenceName(0, 1)
            Else
                lblConferencePro.Text = udtLeague.strConferenceName(0, 2)
            End If

            If udtTeam(intTeamSelect).udtFarm.intDivision <= 3 Then
                lblConferenceFarm.Text = udtLeague.strConferenceName(1, 1)
            Else
                lblConferenceFarm.Text = udtLeague.strConferenceName(1, 2)
            End If

            ' With FullSTHS False, identity, morale and theme fields are read-only, and only
            ' GM-side tools such as free agents and the draft list can appear. The Else branch
            ' makes identity fields editable but hides the client-only buttons and the theme ID
            ' boxes.
            If FullSTHS = False Then

                cmdCreateManualTeamHistory.Visible = False
                cmdPassword.Visible = False

                txtArena.Enabled = False
                txtTeamName.Enabled = False
                txtAbbre.Enabled = False
                txtProCity.Enabled = False
                txtFarmTeamName.Enabled = False
                txtFarmAbbre.Enabled = False
                txtFarmCity.Enabled = False
                txtGm.Enabled = False
                txtFarmMorale.Enabled = False
                txtProMorale.Enabled = False
                cmdFreeAgents.Visible = True

                ' The draft list button appears only in the off-season. If both drafts qualify,
                ' the entry-draft check runs second, so its caption wins.
                If udtLeague.booOffSeason = True Then

                    If udtLeague.udtFantasyDraft.booStart = True Then
                        cmdDraftList.Visible = True
                        cmdDraftList.Text = "Fantasy Draft List"
                    End If

                    If udtLeague.udtEntryDraft.booStart = True And udtLeague.udtEntryDraft.booEnd = False Then
                        cmdDraftList.Visible = True
                        cmdDraftList.Text = "Entry Draft List"
                    End If
                End If

                ' League options can hide free agency or lock every coach button. These run after
                ' the earlier coach checks, so a lock here overrides a button that a present coach
                ' would otherwise leave enabled.
                If udtLeague.booBlockFreeAgentinClient = True Then
                    cmdFreeAgents.Visible = False
                End If

                If udtLeague.booBlockCoachChangeForGM = True Then
                    cmdChangeCoach.Enabled = False
                    cmdFarmChangeCoach.Enabled = False
                    cmdFirePro.Enabled = False
                    cmdFireFarm.Enabled = False
                End If

                txtProTeamThemeID.Enabled = False
                txtFarmTeamThemeID.Enabled = False

            Else
                cmdSaveToFile.Visible = False
                cmdDraftList.Visible = False
                cmdFreeAgents.Visible = False
                Dim test As Boolean = True

                txtProTeamThemeID.Enabled = False
                txtFarmTeamThemeID.Enabled = False
                txtProTeamThemeID.Visible = False
                txtFarmTeamThemeID.Visible = False

                ' In full mode, when the league's private website is on and the team has no web
                ' password, the user is reminded to set one. The web password is set through
                ' cmdPassword_Click.
                If udtLeague.booPrivateWebsite = True And udtTeam(intTeamSelect).strWebPassword = vbNullString Then
                    MsgI("This team doesn’t have a password. Please create one to allow your GM to access the website.", MessageBoxIcon.Information)
                End If

            End If

            ' Runs the team player-number check for day 1 after the controls are filled.
            CheckTeamPlayerNumber(intTeamSelect, 1)

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closing the team form always returns control to the main form and brings it to the front.
    ''' </summary>
    Private Sub frmTeam_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        frmMain.Show()
        frmMain.BringToFront()
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the arena name when focus leaves the box. On failure, focus is pushed back and the
    ''' stored value is kept, so invalid text never reaches udtTeam.
    ''' </summary>
    Private Sub txtArena_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtArena.Leave

        Try

            If CheckInput(txtArena.Text, InputType.LetterNumberOnly, True, False) = False Then
                txtArena.Focus()
                Exit Sub
            End If

            udtTeam(intTeamSelect).strArena = txtArena.Text

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtTeamName_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtTeamName.Leave

        Try

            ' The text must pass CheckInput and be non-empty before the stored name changes. An
            ' empty box keeps focus and leaves the old name in place.
            If CheckInput(txtTeamName.Text, InputType.LetterNumberOnly, True, False) = False Then
                txtTeamName.Focus()
                Exit Sub
            End If

            If Len(txtTeamName.Text) = 0 Then
                MsgE("Team Name must be at least one character!", MessageBoxIcon.Warning)
                txtTeamName.Focus()
                Exit Sub

            End If

            ' The history entry is written before the name is overwritten, because the message
            ' needs the old name. After the change, the caption and the main form's team placement
            ' are refreshed so other views show the new name.
            If udtTeam(intTeamSelect).strName <> txtTeamName.Text Then
                GMTeamTransaction(intTeamSelect, "Team Name Change : " & udtTeam(intTeamSelect).strName & " changed name to " & txtTeamName.Text)

                udtTeam(intTeamSelect).strName = txtTeamName.Text

                Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName

                frmMain.PlaceTeam()
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtGm_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtGm.Leave

        Try

            If CheckInput(txtGm.Text, InputType.LetterNumberOnly, True, False) = False Then
                txtGm.Focus()
                Exit Sub
            End If

            ' An unchanged GM name exits early, so tabbing through the box writes no history
            ' entries.
            If udtTeam(intTeamSelect).strGM = txtGm.Text Then Exit Sub

            If udtTeam(intTeamSelect).strWebPassword <> "" And 1 = 0 Then
                intMsgBox = MsgQ("If you change the General Manager name, this is remove the password on the STHS Web Client for this team. You’ll have to create another one. Are you sure you want to continue?", MessageBoxIcon.Information)
                If intMsgBox <> vbYes Then
                    Exit Sub
                Else
                    udtTeam(intTeamSelect).strWebPassword = ""

                End If
            End If

            ' A change can log two entries, a firing for the old GM and a hiring for the new one.
            ' Blank names are skipped: going from empty to a name logs only the hire, and clearing
            ' the box logs only the firing. Both messages use the current team name.
            If FullTrim(udtTeam(intTeamSelect).strGM) <> vbNullString Then
                GMTeamTransaction(intTeamSelect, "General Manager Change : " & udtTeam(intTeamSelect).strName & " fired general manager " & udtTeam(intTeamSelect).strGM)
            End If

            If FullTrim(txtGm.Text) <> vbNullString Then
                GMTeamTransaction(intTeamSelect, "General Manager Change : " & udtTeam(intTeamSelect).strName & " hired general manager " & txtGm.Text)
            End If

            udtTeam(intTeamSelect).strGM = txtGm.Text

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtMessenger_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtMessenger.Leave

        Try

            ' The messenger address has no input check. It is stored and logged as a team
            ' transaction only when it actually changes.
            If udtTeam(intTeamSelect).strMessenger = txtMessenger.Text Then Exit Sub

            udtTeam(intTeamSelect).strMessenger = txtMessenger.Text

            Transaction(udtTeam(intTeamSelect).strName & " Messenger Address was changed to " & udtTeam(intTeamSelect).strMessenger & ".", TransactionType.Team)

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtProMorale_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtProMorale.Leave

        Try

            ' Morale must pass the numeric check and is raised to a minimum of 1. For example, "0"
            ' becomes "1" in the box and 1 is stored. A number beyond the Short range makes CShort
            ' throw; the error goes to CatchError and the stored morale is not changed.
            If CheckInput(txtProMorale.Text, InputType.NumberOnly, False, False) = False Then
                txtProMorale.Focus()
                Exit Sub
            End If

            If CShort(Val(txtProMorale.Text)) < 1 Then
                txtProMorale.Text = 1
            End If

            udtTeam(intTeamSelect).intMorale = CShort(Val(txtProMorale.Text))

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtAbbre_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtAbbre.Leave

        Try

            ' The abbreviation must be exactly three characters. For example, "AB" or "ABCD"
            ' brings a warning and keeps focus, while "ABC" is stored.
            If CheckInput(txtAbbre.Text, InputType.LetterNumberOnly, False, False) = False Then
                txtAbbre.Focus()
                Exit Sub
            End If

            If Len(txtAbbre.Text) <> 3 Then

                MsgE("Abbreviation must be 3 characters long!", MessageBoxIcon.Warning)
                txtAbbre.Focus()
                Exit Sub

            Else
                udtTeam(intTeamSelect).strAbbre = txtAbbre.Text
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub


    Private Sub txtProCity_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtProCity.Leave

        Try

            If CheckInput(txtProCity.Text, InputType.LetterNumberOnly, True, False) = False Then
                txtProCity.Focus()
                Exit Sub
            End If

            ' The pro city is stored on every valid exit, whether or not it changed, and no
            ' transaction is logged.
            udtTeam(intTeamSelect).strCity = txtProCity.Text

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtEmail_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtEmail.Leave

        Try
            ' Like the messenger address, the email is stored without validation and logged only
            ' when the text differs from the stored value.
            If udtTeam(intTeamSelect).strEmail = txtEmail.Text Then Exit Sub
            udtTeam(intTeamSelect).strEmail = txtEmail.Text
            Transaction(udtTeam(intTeamSelect).strName & " Email Address was changed to " & udtTeam(intTeamSelect).strEmail & ".", TransactionType.Team)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtFarmAbbre_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtFarmAbbre.Leave

        Try

            If CheckInput(txtFarmAbbre.Text, InputType.LetterNumberOnly, False, False) = False Then
                txtFarmAbbre.Focus()
                Exit Sub
            End If

            ' Uses the same three-character rule as the pro abbreviation, applied to the farm
            ' team's own abbreviation.
            If Len(txtFarmAbbre.Text) <> 3 Then
                MsgE("Abbreviation must be 3 characters long!", MessageBoxIcon.Warning)
                txtFarmAbbre.Focus()
                Exit Sub

            Else
                udtTeam(intTeamSelect).udtFarm.strAbbre = txtFarmAbbre.Text
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtFarmMorale_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtFarmMorale.Leave

        Try

            If CheckInput(txtFarmMorale.Text, InputType.NumberOnly, False, False) = False Then
                txtFarmMorale.Focus()
                Exit Sub
            End If

            ' Farm morale follows the pro morale rule: numeric input, minimum 1, stored as Short.
            If CShort(Val(txtFarmMorale.Text)) < 1 Then
                txtFarmMorale.Text = 1
            End If

            udtTeam(intTeamSelect).udtFarm.intMorale = CShort(Val(txtFarmMorale.Text))

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtFarmCity_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtFarmCity.Leave

        Try

            If CheckInput(txtFarmCity.Text, InputType.LetterNumberOnly, True, False) = False Then
                txtFarmCity.Focus()
                Exit Sub
            End If

            ' The farm city is stored on each valid exit, with no change detection or history
            ' entry.
            udtTeam(intTeamSelect).udtFarm.strCity = txtFarmCity.Text

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtFarmTeamName_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtFarmTeamName.Leave

        Try

            ' The farm name must be non-empty. Only a real change is written to the team history,
            ' and the entry is logged before the overwrite so it can quote the previous farm name.
            If CheckInput(txtFarmTeamName.Text, InputType.LetterNumberOnly, False, False) = False Then
                txtFarmTeamName.Focus()
                Exit Sub
            End If

            If Len(txtFarmTeamName.Text) = 0 Then
                MsgE("Farm Team Name must be at least one character!", MessageBoxIcon.Warning)
                txtFarmTeamName.Focus()
                Exit Sub

            End If

            If udtTeam(intTeamSelect).udtFarm.strName = txtFarmTeamName.Text Then Exit Sub

            GMTeamTransaction(intTeamSelect, "Team Name Change : " & udtTeam(intTeamSelect).udtFarm.strName & " changed name to " & txtFarmTeamName.Text)

            udtTeam(intTeamSelect).udtFarm.strName = txtFarmTeamName.Text

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtProTeamThemeID_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtProTeamThemeID.Leave

        Try

            If CheckInput(txtProTeamThemeID.Text, InputType.NumberOnly, False, False) = False Then
                txtProTeamThemeID.Focus()
                Exit Sub
            End If

            ' Theme IDs allow 0 as the floor, unlike morale, whose floor is 1. A negative entry is
            ' reset to 0 before storing.
            If CShort(Val(txtProTeamThemeID.Text)) < 0 Then
                txtProTeamThemeID.Text = 0
            End If

            udtTeam(intTeamSelect).intTeamThemeID = CShort(Val(txtProTeamThemeID.Text))

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub txtFarmTeamThemeID_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtFarmTeamThemeID.Leave

        Try

            If CheckInput(txtFarmTeamThemeID.Text, InputType.NumberOnly, False, False) = False Then
                txtFarmTeamThemeID.Focus()
                Exit Sub
            End If

            ' Applies the same 0 floor to the farm team's theme ID.
            If CShort(Val(txtFarmTeamThemeID.Text)) < 0 Then
                txtFarmTeamThemeID.Text = 0
            End If

            udtTeam(intTeamSelect).udtFarm.intTeamThemeID = CShort(Val(txtFarmTeamThemeID.Text))

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens team finances and hides this form. When the form is shown again, the Activated handler
    ''' reapplies the FullSTHS button layout.
    ''' </summary>
    Private Sub cmdFinance_Click(sender As Object, e As EventArgs) Handles cmdFinance.Click
        frmTeamFinance.Show()
        Me.Hide()
    End Sub

    Private Sub cmdPassword_Click(sender As Object, e As EventArgs) Handles cmdPassword.Click

        Try
            ' After the security notice and a yes/no prompt, the new password is asked for twice.
            ' The outcome depends on the two entries.
            MsgE("SECURITY NOTE: Please note that an encrypt copy of your password will be saved in the SQLite database. Because anyone can read the SQLite Database, your encrypt password can be stolen easily. Unencrypting your password is not an easy thing to do but it’s possible. So please do NOT choose a password you are using somewhere else on Internet (Especially not for your financial institution!). The STHS does NOT enforce password complexity or length. The password is only used to need to offer some basic form of authentication so you can choose very easy password to reminder. Thank you.", MessageBoxIcon.Exclamation)

            intMsgBox = MsgQ("Do you want to change the password for " & udtTeam(intTeamSelect).strName & "?", MessageBoxIcon.Information)

            If intMsgBox <> vbYes Then
                Exit Sub
            End If

            Dim testPW As String = InputBox("Enter New Password", My.Application.Info.ProductName)
            Dim testPW2 As String = InputBox("Enter New Password Again to Verify", My.Application.Info.ProductName)

            ' Cancelling an InputBox returns an empty string, so cancelling or leaving both
            ' prompts blank clears both stored passwords instead of leaving them unchanged.
            If testPW = vbNullString And testPW2 = vbNullString Then
                udtTeam(intTeamSelect).strPassword = vbNullString
                udtTeam(intTeamSelect).strWebPassword = vbNullString
                MsgI("No Password was set!", MessageBoxIcon.Information)

            ElseIf StrComp(testPW, testPW2) = 0 Then
                udtTeam(intTeamSelect).strPassword = HashString(testPW, HashType.SHA1)
                udtTeam(intTeamSelect).strWebPassword = HashStringPHPSHA512(udtTeam(intTeamSelect).strGM + testPW)
                MsgI("New Password was successfully set!", MessageBoxIcon.Information)
            Else
                MsgI("Password does not match!", MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' frmCoach is opened with intFormOpening set to 1 here and to 2 in the farm handler. That
    ''' shared global is the only thing that tells the two requests apart, so it must be set before
    ''' Show.
    ''' </summary>
    Private Sub cmdChangeCoach_Click(sender As Object, e As EventArgs) Handles cmdChangeCoach.Click
        intFormOpening = 1
        frmCoach.Show()
    End Sub

    Private Sub cmdFarmChangeCoach_Click(sender As Object, e As EventArgs) Handles cmdFarmChangeCoach.Click
        intFormOpening = 2
        frmCoach.Show()
    End Sub

    Private Sub cmdFirePro_Click(sender As Object, e As EventArgs) Handles cmdFirePro.Click

        Try
            Dim shtPer As Short
            Dim intC As Integer

            ' ID 0 means no coach, and it also guards the udtCoach lookups below, which need a
            ' valid index.
            If udtTeam(intTeamSelect).intCoachID = 0 Then
                Exit Sub
            End If

            intMsgBox = MsgQ("Are you sure you want to fire " & udtCoach(udtTeam(intTeamSelect).intCoachID).strName & "?", MessageBoxIcon.Information)

            If intMsgBox <> vbYes Then
                Exit Sub
            End If

            If udtCoach(udtTeam(intTeamSelect).intCoachID).intContract > 0 And 0 = 1 Then
                shtPer = Val(InputBox("How much % does the team paid the coaches for the rest of is contract?", My.Application.Info.ProductName, "0"))

                If shtPer < 0 Then
                    shtPer = 0
                End If

                If shtPer > 1000 Then
                    shtPer = 1000
                End If
            Else
                shtPer = 0
            End If

            If shtPer > 0 Then
                If udtLeague.intProScheduleTotalDay > 0 And udtLeague.booPreSeason = False Then
                    intC = CInt(udtCoach(udtTeam(intTeamSelect).intCoachID).lngSalary * ((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1) / udtLeague.intProScheduleTotalDay))
                Else
                    intC = intC + udtCoach(udtTeam(intTeamSelect).intCoachID).lngSalary
                End If
                intC = intC + (udtCoach(udtTeam(intTeamSelect).intCoachID).lngSalary * (udtCoach(udtTeam(intTeamSelect).intCoachID).intContract - 1))

                intC = CInt(intC * (shtPer / 100))

                intMsgBox = MsgQ("Are you sure you want to release " & udtCoach(udtTeam(intTeamSelect).intCoachID).strName & " for a cost of " & intC.ToString("C", LocalFormat) & " of the rest of is contract?", MessageBoxIcon.Information)
                If intMsgBox <> vbYes Then
                    Exit Sub
                End If

                udtTeam(intTeamSelect).lngFinance = udtTeam(intTeamSelect).lngFinance - intC
            End If

            ' Both history entries are written before the coach ID is cleared, because they read
            ' the coach's name through that ID. Reversing this order would make them look up
            ' udtCoach(0).
            Transaction(udtTeam(intTeamSelect).strName & " fired " & udtCoach(udtTeam(intTeamSelect).intCoachID).strName & ".", TransactionType.Team)
            GMTeamTransaction(intTeamSelect, udtTeam(intTeamSelect).strName & " fired " & udtCoach(udtTeam(intTeamSelect).intCoachID).strName & ".")

            ' The link is cleared on both sides, the coach's team and the team's coach. This keeps
            ' a coach from still pointing at a team that no longer lists them. The button is then
            ' disabled to match LoadTeamData's rule for a team with no coach.
            udtCoach(udtTeam(intTeamSelect).intCoachID).intTeam = 0
            udtTeam(intTeamSelect).intCoachID = 0

            lblCoach.Text = vbNullString
            cmdFirePro.Enabled = False

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdFireFarm_Click(sender As Object, e As EventArgs) Handles cmdFireFarm.Click

        Try
            Dim shtPer As Short
            Dim intC As Integer

            ' Mirrors the pro firing flow for the farm coach. The farm team name is used in the
            ' history entries, and the farm-side coach link is cleared.
            If udtTeam(intTeamSelect).udtFarm.intCoachID = 0 Then
                Exit Sub
            End If

            intMsgBox = MsgQ("Are you sure you want to fire " & udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName & "?", MessageBoxIcon.Information)

            If intMsgBox <> vbYes Then
                Exit Sub
            End If

            If udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).intContract > 0 And 0 = 1 Then
                shtPer = Val(InputBox("How much % does the team paid the coaches for the rest of is contract?", My.Application.Info.ProductName, "0"))

                If shtPer < 0 Then
                    shtPer = 0
                End If

                If shtPer > 1000 Then
                    shtPer = 1000
                End If
            Else
                shtPer = 0
            End If

            If shtPer > 0 Then
                If udtLeague.intProScheduleTotalDay > 0 And udtLeague.booPreSeason = False Then
                    intC = CInt(udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).lngSalary * ((udtLeague.intProScheduleTotalDay - udtLeague.intNextDay + 1) / udtLeague.intProScheduleTotalDay))
                Else
                    intC = intC + udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).lngSalary
                End If
                intC = intC + (udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).lngSalary * (udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).intContract - 1))

                intC = CInt(intC * (shtPer / 100))

                intMsgBox = MsgQ("Are you sure you want to release " & udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName & " for a cost of " & intC.ToString("C", LocalFormat) & " of the rest of is contract?", MessageBoxIcon.Information)
                If intMsgBox <> vbYes Then
                    Exit Sub
                End If

                udtTeam(intTeamSelect).lngFinance = udtTeam(intTeamSelect).lngFinance - intC
            End If

            ' As on the pro side, the history entries must be written while udtFarm.intCoachID
            ' still points at the fired coach.
            Transaction(udtTeam(intTeamSelect).udtFarm.strName & " fired " & udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName & ".", TransactionType.Team)
            GMTeamTransaction(intTeamSelect, udtTeam(intTeamSelect).udtFarm.strName & " fired " & udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).strName & ".")

            udtCoach(udtTeam(intTeamSelect).udtFarm.intCoachID).intTeam = 0
            udtTeam(intTeamSelect).udtFarm.intCoachID = 0

            lblFarmCoach.Text = vbNullString
            cmdFireFarm.Enabled = False

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdProspect_Click(sender As Object, e As EventArgs) Handles cmdProspect.Click
        ' intFormOpening is reset to 0 before opening the prospect form so that a value left by an
        ' earlier coach or lines request does not carry over.
        intFormOpening = 0
        frmProspect.Show()
        Me.Hide()
    End Sub

    Private Sub CmdRoster_Click(sender As Object, e As EventArgs) Handles CmdRoster.Click
        frmRoster.Show()
        Me.Hide()
    End Sub

    Private Sub cmdLines_Click(sender As Object, e As EventArgs) Handles cmdLines.Click
        Try
            ' The lines editor opens only if the day-1 pro roster passes CheckProRoster. Otherwise
            ' a warning is shown and this form stays visible.
            If CheckProRoster(intTeamSelect, 1, False, True, False) = False Then
                MsgE("Pro Roster for day 1 is incomplete!" & System.Environment.NewLine & "You can’t make your lines if your pro roster is incomplete!", MessageBoxIcon.Warning)
                Exit Sub
            End If

            intFormOpening = 0
            frmLines.Show()
            Me.Hide()

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the checkbox state straight into the farm's full-farm flag. The box is locked
    ''' whenever the league-wide setting forces it on.
    ''' </summary>
    Private Sub chkFullFarm_Click(sender As Object, e As EventArgs) Handles chkFullFarm.Click

        Try

            If chkFullFarm.CheckState = CheckState.Checked Then
                udtTeam(intTeamSelect).udtFarm.booFullFarm = True
            Else
                udtTeam(intTeamSelect).udtFarm.booFullFarm = False
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdFarmLines_Click(sender As Object, e As EventArgs) Handles cmdFarmLines.Click

        Try
            ' The farm lines editor opens with intFormOpening 1, compared with 0 for pro lines. It
            ' requires a complete day-1 farm roster.
            If CheckFarmRoster(intTeamSelect, 1, False, True, False) = False Then
                MsgE("Farm Roster for day 1 is incomplete!" & System.Environment.NewLine & "You can’t make your lines if your farm roster is incomplete!", MessageBoxIcon.Warning)
                Exit Sub
            End If

            intFormOpening = 1
            frmLines.Show()
            Me.Hide()
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdCreateManualTeamHistory_Click(sender As Object, e As EventArgs) Handles cmdCreateManualTeamHistory.Click

        Try

            Dim strMessage As String = vbNullString

            ' An empty message, including a cancelled InputBox, adds nothing to the history. Any
            ' other text is logged as it was entered.
            strMessage = InputBox("Please enter the message to show in the team history.", My.Application.Info.ProductName)

            If strMessage = vbNullString Then
                Exit Sub
            End If

            GMTeamTransaction(intTeamSelect, strMessage)

            MsgI("Done", MessageBoxIcon.Information)

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdResetProStats_Click(sender As Object, e As EventArgs) Handles cmdResetProStats.Click

        ' After confirmation, ResetTeamStatLastGM is called with True for the pro team. The farm
        ' handler passes False.
        intMsgBox = MsgQ("Are you sure you want to Reset your pro team stats?", MessageBoxIcon.Information)

        If intMsgBox <> vbYes Then
            Exit Sub
        End If

        ResetTeamStatLastGM(intTeamSelect, True)

    End Sub

    Private Sub cmdResetFarmStats_Click(sender As Object, e As EventArgs) Handles cmdResetFarmStats.Click

        Try

            intMsgBox = MsgQ("Are you sure you want to Reset your farm team stats?", MessageBoxIcon.Information)

            If intMsgBox <> vbYes Then
                Exit Sub
            End If

            ResetTeamStatLastGM(intTeamSelect, False)

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Before writing the GM file, checks run according to league options, and any failing check
    ''' stops the save. They are skipped in the off-season. Day 1 is checked in the first block; the
    ''' optional second block checks days 2 onward.
    ''' </summary>
    Private Sub cmdSaveToFile_Click(sender As Object, e As EventArgs) Handles cmdSaveToFile.Click

        Try

            Dim shtDay As Short

            If udtLeague.booForceCorrectLinesupbeforeSaving And udtLeague.booOffSeason = False Then

                If CheckRosterFull(intTeamSelect, 1, False, True, False) = False Then
                    MsgE(udtTeam(intTeamSelect).strName & " roster is incomplete! Impossible to save file!", MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If CheckLines(intTeamSelect, False, 1, False) = False Then
                    ' In the playoffs, a team that is already eliminated is excused from
                    ' incomplete lines. The empty Then branch lets the save continue instead of
                    ' warning.
                    If udtLeague.booPlayOffStarted = True And udtTeam(intTeamSelect).booPlayOffEliminated = True Then
                    Else
                        MsgE(udtTeam(intTeamSelect).strName & " lines are incomplete! Impossible to save file!", MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If

                If CheckLinesFarm(intTeamSelect, False, 1, False) = False Then
                    If udtLeague.booPlayOffStarted = True And udtTeam(intTeamSelect).udtFarm.booPlayOffEliminated = True Then
                    Else
                        MsgE(udtTeam(intTeamSelect).udtFarm.strName & " lines are incomplete! Impossible to save file!", MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            End If

            ' Looks ahead at most ten days, each side capped by its games left. For example, 14
            ' pro games and 6 farm games left give roster checks for days 2 to 10, pro line checks
            ' for days 2 to 10, and farm line checks for days 2 to 6. The roster loop uses the
            ' larger of the two counts.
            If udtLeague.booForceCorrect10LinesupbeforeSaving And udtLeague.booDisableDayinRow = False And udtLeague.booOffSeason = False Then

                Dim shtProGameLeft As Short
                Dim shtFarmGameLeft As Short

                shtProGameLeft = HowManyGameLeft(intTeamSelect, True)
                shtFarmGameLeft = HowManyGameLeft(intTeamSelect, False)

                If shtProGameLeft > 10 Then
                    shtProGameLeft = 10
                End If

                If shtFarmGameLeft > 10 Then
                    shtFarmGameLeft = 10
                End If

                Dim test As Short = shtProGameLeft

                If shtFarmGameLeft > test Then
                    test = shtFarmGameLeft
                End If

                ' When either count is 1 or less, these loops have no iterations, and only the
                ' day-1 checks above apply.
                For shtDay = 2 To test

                    If CheckRosterFull(intTeamSelect, shtDay, False, True, False) = False Then
                        MsgE(udtTeam(intTeamSelect).strName & " roster for day " & shtDay & " is incomplete! Impossible to save file!", MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Next

                For shtDay = 2 To shtProGameLeft
                    If CheckLines(intTeamSelect, False, shtDay, False) = False Then
                        If udtLeague.booPlayOffStarted = True And udtTeam(intTeamSelect).booPlayOffEliminated = True Then
                        Else
                            MsgE(udtTeam(intTeamSelect).strName & " lines for day " & shtDay & " are incomplete! Impossible to save file!", MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    End If
                Next

                For shtDay = 2 To shtFarmGameLeft

                    If CheckLinesFarm(intTeamSelect, False, shtDay, False) = False Then
                        If udtLeague.booPlayOffStarted = True And udtTeam(intTeamSelect).udtFarm.booPlayOffEliminated = True Then
                        Else
                            MsgE(udtTeam(intTeamSelect).udtFarm.strName & " lines for day " & shtDay & " are incomplete! Impossible to save file!", MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    End If
                Next
            End If

            ' SaveGMFile is reached only after every enabled check has passed.
            SaveGMFile(intTeamSelect)

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdLoadFile_Click(sender As Object, e As EventArgs) Handles cmdLoadFile.Click
        Try

            OpenFileDialog.Title = "Open STHS Client File"

            ' Starts the dialog in the folder of the previously chosen file, taken from its name
            ' with ReverseTrim on the backslash. Otherwise it starts in the application folder.
            ' FileName is then cleared, so an empty name after the dialog means the user
            ' cancelled.
            If OpenFileDialog.FileName <> vbNullString Then
                OpenFileDialog.InitialDirectory = ReverseTrim(OpenFileDialog.FileName, "\", False)
            Else
                OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            End If

            OpenFileDialog.FileName = ""

            OpenFileDialog.Filter = "STHS Client File (*.SHL) |*.sHl|All Files (*.*) | *.*"

            OpenFileDialog.ShowDialog()

            If OpenFileDialog.FileName = vbNullString Then
                Exit Sub
            End If

            ' When OpenGMFile succeeds, LoadTeamData refreshes every control from the imported
            ' data before the success message is shown. On failure the form is left as it was.
            If OpenGMFile(OpenFileDialog.FileName, intTeamSelect, True, False) = True Then
                LoadTeamData()
                MsgI("Lines file for " & udtTeam(intTeamSelect).strName & " successfully opened.", MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub cmdFreeAgents_Click(sender As Object, e As EventArgs) Handles cmdFreeAgents.Click
        ClientfrmFreeAgent.Show()
        Me.Hide()
    End Sub

    Private Sub cmdDraftList_Click(sender As Object, e As EventArgs) Handles cmdDraftList.Click
        ClientFrmDraft.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Resets the team's load-line counter to 0 after confirmation and updates the label that
    ''' LoadTeamData filled.
    ''' </summary>
    Private Sub cmdResetNumberLoadLine_Click(sender As Object, e As EventArgs) Handles cmdResetNumberLoadLine.Click
        Try
            intMsgBox = MsgQ("Are you sure you want to run the reset " & udtTeam(intTeamSelect).strName & " number of load line to 0?", MessageBoxIcon.Information)
            If intMsgBox <> vbYes Then
                Exit Sub
            End If

            udtTeam(intTeamSelect).intLinesLoad = 0
            lblLoadLine.Text = udtTeam(intTeamSelect).intLinesLoad
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the message form with intFormOpening 1 and hides this form. The button that calls this
    ''' is hidden when the team has no message data or when ClientVersion3Check returns True.
    ''' </summary>
    Private Sub cmdTeamNews_Click(sender As Object, e As EventArgs) Handles cmdTeamNews.Click
        intFormOpening = 1
        frmMessage.Show()
        Me.Hide()
    End Sub
End Class
