' Handles edits on the team line-up form: it validates and stores coach-goal and goalie-pull
' settings, and assigns the selected player to line slots when a name label is clicked. Every edit
' writes into udtTeam(intTeamSelect) for day intDay. booPro picks the pro team's line set,
' otherwise the farm team's udtFarm copy. The label clicks only act when intPlayerSelect already
' holds an index from 0 to 9999, so a player must be chosen before a slot is clicked. Most paths
' end by calling Check() so it sees the new value, and caught exceptions go to CatchError.
Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Forwards to the shared hscStats routine with the fixed arguments 4 and 2.
  ''' </summary>
  Private Sub hscStats42_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats42.ValueChanged
    hscStats(4, 2)
  End Sub

 ''' <summary>
 ''' Validates coach goal 0 when the box loses focus, clamps it to 2..10 and keeps it no lower than
 ''' coach goal 1, then stores it in slot 0 of intCoachGoal.
 ''' </summary>
 Private Sub txtCoachGoal0_Leave(sender As Object, e As EventArgs) Handles txtCoachGoal0.Leave
  If booLoad Then Exit Sub
  ' On rejected input nothing is stored. booLoad stays True while focus returns to the box, so any
  ' coach-goal Leave handler fired by that focus change exits at once.
  If CheckInput(txtCoachGoal0.Text, InputType.NumberOnly, False, False) = False Then booLoad = True : txtCoachGoal0.Focus() : booLoad = False : Exit Sub
  ' Assigning a number to Text stores its string form, so the box shows the clamped value that is
  ' stored below.
  If Val(txtCoachGoal0.Text) > 10 Then txtCoachGoal0.Text = 10
  If CShort(Val(txtCoachGoal0.Text)) < 2 Then txtCoachGoal0.Text = 2
  ' Equal values are allowed. Only a strictly lower value is raised. Example: goal 1 is 5 and 3 is
  ' typed, so 3 < 5 and the box becomes 6. Typing 5 leaves it at 5.
  If CShort(Val(txtCoachGoal0.Text)) < CShort(Val(txtCoachGoal1.Text)) Then txtCoachGoal0.Text = CShort(Val(txtCoachGoal1.Text) + 1)
  ' Both branches write the same slot for day intDay. booPro chooses between the pro and the farm
  ' line set.
  If booPro = True Then
   udtTeam(intTeamSelect).udtLine(intDay).intCoachGoal(0) = CShort(Val(txtCoachGoal0.Text))
  Else
   udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intCoachGoal(0) = CShort(Val(txtCoachGoal0.Text))
  End If
 End Sub

 ''' <summary>
 ''' Validates coach goal 1, clamps it to 1..9 and keeps it no higher than coach goal 0, then stores
 ''' it in slot 1.
 ''' </summary>
 Private Sub txtCoachGoal1_Leave(sender As Object, e As EventArgs) Handles txtCoachGoal1.Leave
  If booLoad Then Exit Sub
  If CheckInput(txtCoachGoal1.Text, InputType.NumberOnly, False, False) = False Then booLoad = True : txtCoachGoal1.Focus() : booLoad = False : Exit Sub
  If Val(txtCoachGoal1.Text) > 9 Then txtCoachGoal1.Text = 9
  If CShort(Val(txtCoachGoal1.Text)) < 1 Then txtCoachGoal1.Text = 1
  ' Example: goal 0 is 4 and 7 is typed. 7 passes the 1..9 clamp, but 7 > 4, so the box becomes 3.
  If CShort(Val(txtCoachGoal1.Text)) > CShort(Val(txtCoachGoal0.Text)) Then txtCoachGoal1.Text = CShort(Val(txtCoachGoal0.Text) - 1)
  If booPro = True Then
   udtTeam(intTeamSelect).udtLine(intDay).intCoachGoal(1) = CShort(Val(txtCoachGoal1.Text))
  Else
   udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intCoachGoal(1) = CShort(Val(txtCoachGoal1.Text))
  End If
 End Sub

 ''' <summary>
 ''' Follows the goal 1 rules, but pairs with coach goal 4 instead of goal 0: clamps to 1..9, keeps
 ''' it no higher than goal 4, and stores slot 3.
 ''' </summary>
 Private Sub txtCoachGoal3_Leave(sender As Object, e As EventArgs) Handles txtCoachGoal3.Leave
  If booLoad Then Exit Sub
  If CheckInput(txtCoachGoal3.Text, InputType.NumberOnly, False, False) = False Then booLoad = True : txtCoachGoal3.Focus() : booLoad = False : Exit Sub
  If Val(txtCoachGoal3.Text) > 9 Then txtCoachGoal3.Text = 9
  If CShort(Val(txtCoachGoal3.Text)) < 1 Then txtCoachGoal3.Text = 1
  ' Example: goal 4 is 5 and 8 is typed. 8 is within 1..9, but 8 > 5, so the box becomes 4.
  If CShort(Val(txtCoachGoal3.Text)) > CShort(Val(txtCoachGoal4.Text)) Then txtCoachGoal3.Text = CShort(Val(txtCoachGoal4.Text) - 1)
  If booPro = True Then
   udtTeam(intTeamSelect).udtLine(intDay).intCoachGoal(3) = CShort(Val(txtCoachGoal3.Text))
  Else
   udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intCoachGoal(3) = CShort(Val(txtCoachGoal3.Text))
  End If
 End Sub

 ''' <summary>
 ''' Follows the goal 0 rules, but pairs with coach goal 3: clamps to 2..10, keeps it no lower than
 ''' goal 3, and stores slot 4.
 ''' </summary>
 Private Sub txtCoachGoal4_Leave(sender As Object, e As EventArgs) Handles txtCoachGoal4.Leave
  If booLoad Then Exit Sub
  If CheckInput(txtCoachGoal4.Text, InputType.NumberOnly, False, False) = False Then booLoad = True : txtCoachGoal4.Focus() : booLoad = False : Exit Sub
  If Val(txtCoachGoal4.Text) > 10 Then txtCoachGoal4.Text = 10
  If CShort(Val(txtCoachGoal4.Text)) < 2 Then txtCoachGoal4.Text = 2
  ' Example: goal 3 is 6 and 2 is typed. 2 passes the lower clamp, but 2 < 6, so the box becomes
  ' 7.
  If CShort(Val(txtCoachGoal4.Text)) < CShort(Val(txtCoachGoal3.Text)) Then txtCoachGoal4.Text = CShort(Val(txtCoachGoal3.Text) + 1)
  If booPro = True Then
   udtTeam(intTeamSelect).udtLine(intDay).intCoachGoal(4) = CShort(Val(txtCoachGoal4.Text))
  Else
   udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intCoachGoal(4) = CShort(Val(txtCoachGoal4.Text))
  End If
 End Sub

  ''' <summary>
  ''' An empty box is refilled from the league default, and that default is then stored as the
  ''' line's value. This handler has no booLoad check.
  ''' </summary>
  Private Sub txtPullGoalerMinGoal_Leave(sender As Object, e As EventArgs) Handles txtPullGoalerMinGoal.Leave
    Try
      If Len(txtPullGoalerMinGoal.Text) = 0 Then
        txtPullGoalerMinGoal.Text = udtLeague.intPullGoalerMinGoal
      ElseIf CheckInput(txtPullGoalerMinGoal.Text, InputType.NumberOnly, False, False) = 0 Then
        txtPullGoalerMinGoal.Focus() : Exit Sub
      End If
      ' The Text string is converted to the numeric field on assignment.
      If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPullGoalerMinGoal = txtPullGoalerMinGoal.Text Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPullGoalerMinGoal = txtPullGoalerMinGoal.Text
      Check()
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same flow as the minimum-goal box: empty restores udtLeague.intPullGoalerMinPct, rejected
  ''' input refocuses, and otherwise the value is stored and checked.
  ''' </summary>
  Private Sub txtPullGoalerMinPct_Leave(sender As Object, e As EventArgs) Handles txtPullGoalerMinPct.Leave
    Try
      If Len(txtPullGoalerMinPct.Text) = 0 Then
        txtPullGoalerMinPct.Text = udtLeague.intPullGoalerMinPct
      ElseIf CheckInput(txtPullGoalerMinPct.Text, InputType.NumberOnly, False, False) = 0 Then
        txtPullGoalerMinPct.Focus() : Exit Sub
      End If
      If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPullGoalerMinPct = txtPullGoalerMinPct.Text Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPullGoalerMinPct = txtPullGoalerMinPct.Text
      Check()
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same flow again, with an added cap taken from the league settings before the value is stored.
  ''' </summary>
  Private Sub txtRemoveGoaliesSecond_Leave(sender As Object, e As EventArgs) Handles txtRemoveGoaliesSecond.Leave
    Try
      If Len(txtRemoveGoaliesSecond.Text) = 0 Then
        txtRemoveGoaliesSecond.Text = udtLeague.intRemoveGoaliesSecond
      ElseIf CheckInput(txtRemoveGoaliesSecond.Text, InputType.NumberOnly, False, False) = 0 Then
        txtRemoveGoaliesSecond.Focus() : Exit Sub
      End If
      ' Values above udtLeague.intPullGoalerMax are cut down to it, so 999 with a max of 60 stores
      ' 60. Text beyond the Short range makes CShort throw, and CatchError runs before anything is
      ' stored.
      If CShort(txtRemoveGoaliesSecond.Text) > udtLeague.intPullGoalerMax Then txtRemoveGoaliesSecond.Text = udtLeague.intPullGoalerMax
      If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intRemoveGoaliesSecond = txtRemoveGoaliesSecond.Text Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intRemoveGoaliesSecond = txtRemoveGoaliesSecond.Text
      Check()
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' In the forward label names, C maps to position 1 and the trailing digit is the line number, 1
  ''' to 4.
  ''' </summary>
  Private Sub lblForwardC1_Click(sender As Object, e As EventArgs) Handles lblForwardC1.Click
    lblForward(1, 1)
  End Sub

  Private Sub lblForwardC2_Click(sender As Object, e As EventArgs) Handles lblForwardC2.Click
    lblForward(2, 1)
  End Sub

  Private Sub lblForwardC3_Click(sender As Object, e As EventArgs) Handles lblForwardC3.Click
    lblForward(3, 1)
  End Sub

  Private Sub lblForwardC4_Click(sender As Object, e As EventArgs) Handles lblForwardC4.Click
    lblForward(4, 1)
  End Sub

  ''' <summary>
  ''' LW labels map to position 2, with the digit as the line.
  ''' </summary>
  Private Sub lblForwardLW1_Click(sender As Object, e As EventArgs) Handles lblForwardLW1.Click
    lblForward(1, 2)
  End Sub

  Private Sub lblForwardLW2_Click(sender As Object, e As EventArgs) Handles lblForwardLW2.Click
    lblForward(2, 2)
  End Sub

  Private Sub lblForwardLW3_Click(sender As Object, e As EventArgs) Handles lblForwardLW3.Click
    lblForward(3, 2)
  End Sub

  Private Sub lblForwardLW4_Click(sender As Object, e As EventArgs) Handles lblForwardLW4.Click
    lblForward(4, 2)
  End Sub

  ''' <summary>
  ''' RW labels map to position 3, with the digit as the line.
  ''' </summary>
  Private Sub lblForwardRW1_Click(sender As Object, e As EventArgs) Handles lblForwardRW1.Click
    lblForward(1, 3)
  End Sub

  Private Sub lblForwardRW2_Click(sender As Object, e As EventArgs) Handles lblForwardRW2.Click
    lblForward(2, 3)
  End Sub

  Private Sub lblForwardRW3_Click(sender As Object, e As EventArgs) Handles lblForwardRW3.Click
    lblForward(3, 3)
  End Sub

  Private Sub lblForwardRW4_Click(sender As Object, e As EventArgs) Handles lblForwardRW4.Click
    lblForward(4, 3)
  End Sub

  ''' <summary>
  ''' Puts the selected player into intNormalTrio at line intLine, position intPosition (1 C, 2 LW,
  ''' 3 RW), shows the name, and then runs Check(), as lblDefense does for the pairs.
  ''' </summary>
  Private Sub lblForward(intLine As Short, intPosition As Short)
    Try
      ' Any index outside 0..9999 makes the click do nothing: no store, no label change and no
      ' Check().
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        ' Label arrays are fetched from TabPage0 by name prefix on every call. They are indexed
        ' with intLine directly, so each label must sit at the index of its line number.
        Dim lblForwardC As Label() = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardC", "")
        Dim lblForwardLW As Label() = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardLW", "")
        Dim lblForwardRW As Label() = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardRW", "")
        ' The slot is written before the label, so if the label update throws, the stored
        ' assignment remains and CatchError reports the error.
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intNormalTrio(intLine, intPosition) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrio(intLine, intPosition) = intPlayerSelect
        ' The click handlers pass only positions 1 to 3, so GeneralError is reached only by a call
        ' with another position.
        If intPosition = 1 Then lblForwardC(intLine).Text = udtPlayer(intPlayerSelect).strName : Else If intPosition = 2 Then lblForwardLW(intLine).Text = udtPlayer(intPlayerSelect).strName : Else If intPosition = 3 Then lblForwardRW(intLine).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Defense-pair version of lblForward: stores the player in intNormalDuo(Number, Position), shows
  ''' the name in the matching TabPage1 label, then runs Check().
  ''' </summary>
  Private Sub lblDefense(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblDefense1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefense1", "")
        Dim lblDefense2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefense2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intNormalDuo(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuo(Number, Position) = intPlayerSelect
        If Position = 1 Then lblDefense1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lblDefense2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' In these names the first digit is the position and the second is the pair number, so
  ''' lblDefense21 becomes pair 1, position 2.
  ''' </summary>
  Private Sub lblDefense11_Click(sender As Object, e As EventArgs) Handles lblDefense11.Click
    lblDefense(1, 1)
  End Sub

  Private Sub lblDefense21_Click(sender As Object, e As EventArgs) Handles lblDefense21.Click
    lblDefense(1, 2)
  End Sub

  Private Sub lblDefense12_Click(sender As Object, e As EventArgs) Handles lblDefense12.Click
    lblDefense(2, 1)
  End Sub

  Private Sub lblDefense22_Click(sender As Object, e As EventArgs) Handles lblDefense22.Click
    lblDefense(2, 2)
  End Sub

  Private Sub lblDefense13_Click(sender As Object, e As EventArgs) Handles lblDefense13.Click
    lblDefense(3, 1)
  End Sub

  Private Sub lblDefense23_Click(sender As Object, e As EventArgs) Handles lblDefense23.Click
    lblDefense(3, 2)
  End Sub

  Private Sub lblDefense14_Click(sender As Object, e As EventArgs) Handles lblDefense14.Click
    lblDefense(4, 1)
  End Sub

  Private Sub lblDefense24_Click(sender As Object, e As EventArgs) Handles lblDefense24.Click
    lblDefense(4, 2)
  End Sub

  ''' <summary>
  ''' Power-play forwards: the same flow as lblForward, using intPPTrio and the TabPage2 labels.
  ''' Position 1 is C, 2 is LW and 3 is RW.
  ''' </summary>
  Private Sub lblPP(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblPPC As Label() = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPC", "")
        Dim lblPPLW As Label() = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPLW", "")
        Dim lblPPRW As Label() = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPRW", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPPTrio(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPPTrio(Number, Position) = intPlayerSelect
        If Position = 1 Then lblPPC(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lblPPLW(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 3 Then lblPPRW(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Only power-play units 1 and 2 have labels. The digit is the unit number.
  ''' </summary>
  Private Sub lblPPC1_Click(sender As Object, e As EventArgs) Handles lblPPC1.Click
    lblPP(1, 1)
  End Sub

  Private Sub lblPPC2_Click(sender As Object, e As EventArgs) Handles lblPPC2.Click
    lblPP(2, 1)
  End Sub

  Private Sub lblPPLW1_Click(sender As Object, e As EventArgs) Handles lblPPLW1.Click
    lblPP(1, 2)
  End Sub

  Private Sub lblPPLW2_Click(sender As Object, e As EventArgs) Handles lblPPLW2.Click
    lblPP(2, 2)
  End Sub

  Private Sub lblPPRW1_Click(sender As Object, e As EventArgs) Handles lblPPRW1.Click
    lblPP(1, 3)
  End Sub

  Private Sub lblPPRW2_Click(sender As Object, e As EventArgs) Handles lblPPRW2.Click
    lblPP(2, 3)
  End Sub

  ''' <summary>
  ''' Power-play defense pairs: the same flow as lblDefense, writing intPPDuo and labels on
  ''' TabPage2.
  ''' </summary>
  Private Sub lblPPDefense(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblPPDefense1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefense1", "")
        Dim lblPPDefense2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefense2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPPDuo(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPPDuo(Number, Position) = intPlayerSelect
        If Position = 1 Then lblPPDefense1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lblPPDefense2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' First digit is the position, second is the unit, so lblPPDefense21 becomes unit 1, position 2.
  ''' </summary>
  Private Sub lblPPDefense11_Click(sender As Object, e As EventArgs) Handles lblPPDefense11.Click
    lblPPDefense(1, 1)
  End Sub

  Private Sub lblPPDefense21_Click(sender As Object, e As EventArgs) Handles lblPPDefense21.Click
    lblPPDefense(1, 2)
  End Sub

  Private Sub lblPPDefense12_Click(sender As Object, e As EventArgs) Handles lblPPDefense12.Click
    lblPPDefense(2, 1)
  End Sub

  Private Sub lblPPDefense22_Click(sender As Object, e As EventArgs) Handles lblPPDefense22.Click
    lblPPDefense(2, 2)
  End Sub

  ''' <summary>
  ''' Four-on-four forwards: each unit has two forward slots, so only positions 1 and 2 of int44Trio
  ''' are written from here. Labels are on TabPage3.
  ''' </summary>
  Private Sub lbl44F(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lbl44F1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44F1", "")
        Dim lbl44F2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44F2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).int44Trio(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).int44Trio(Number, Position) = intPlayerSelect
        If Position = 1 Then lbl44F1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lbl44F2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' First digit is the position, second is the unit, so lbl44F12 becomes unit 2, position 1.
  ''' </summary>
  Private Sub lbl44F11_Click(sender As Object, e As EventArgs) Handles lbl44F11.Click
    lbl44F(1, 1)
  End Sub

  Private Sub lbl44F21_Click(sender As Object, e As EventArgs) Handles lbl44F21.Click
    lbl44F(1, 2)
  End Sub

  Private Sub lbl44F12_Click(sender As Object, e As EventArgs) Handles lbl44F12.Click
    lbl44F(2, 1)
  End Sub

  Private Sub lbl44F22_Click(sender As Object, e As EventArgs) Handles lbl44F22.Click
    lbl44F(2, 2)
  End Sub

  ''' <summary>
  ''' Four-on-four defense: the same flow, writing int44Duo and labels on TabPage3.
  ''' </summary>
  Private Sub lbl44Defense(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lbl44Defense1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44Defense1", "")
        Dim lbl44Defense2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44Defense2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).int44Duo(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).int44Duo(Number, Position) = intPlayerSelect
        If Position = 1 Then lbl44Defense1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lbl44Defense2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  Private Sub lbl44Defense11_Click(sender As Object, e As EventArgs) Handles lbl44Defense11.Click
    lbl44Defense(1, 1)
  End Sub

  Private Sub lbl44Defense21_Click(sender As Object, e As EventArgs) Handles lbl44Defense21.Click
    lbl44Defense(1, 2)
  End Sub

  Private Sub lbl44Defense12_Click(sender As Object, e As EventArgs) Handles lbl44Defense12.Click
    lbl44Defense(2, 1)
  End Sub

  Private Sub lbl44Defense22_Click(sender As Object, e As EventArgs) Handles lbl44Defense22.Click
    lbl44Defense(2, 2)
  End Sub

  ''' <summary>
  ''' Penalty-kill forwards: positions 1 and 2 of intPKTrio, with labels on TabPage4.
  ''' </summary>
  Private Sub lblPKF(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblPKF1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKF1", "")
        Dim lblPKF2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKF2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPKTrio(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPKTrio(Number, Position) = intPlayerSelect
        If Position = 1 Then lblPKF1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lblPKF2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  Private Sub lblPKF11_Click(sender As Object, e As EventArgs) Handles lblPKF11.Click
    lblPKF(1, 1)
  End Sub

  Private Sub lblPKF21_Click(sender As Object, e As EventArgs) Handles lblPKF21.Click
    lblPKF(1, 2)
  End Sub

  Private Sub lblPKF12_Click(sender As Object, e As EventArgs) Handles lblPKF12.Click
    lblPKF(2, 1)
  End Sub

  Private Sub lblPKF22_Click(sender As Object, e As EventArgs) Handles lblPKF22.Click
    lblPKF(2, 2)
  End Sub

  ''' <summary>
  ''' Penalty-kill defense: writes intPKDuo, with labels on TabPage4.
  ''' </summary>
  Private Sub lblPKDefense(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblPKDefense1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefense1", "")
        Dim lblPKDefense2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefense2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPKDuo(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPKDuo(Number, Position) = intPlayerSelect
        If Position = 1 Then lblPKDefense1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lblPKDefense2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  Private Sub lblPKDefense11_Click(sender As Object, e As EventArgs) Handles lblPKDefense11.Click
    lblPKDefense(1, 1)
  End Sub

  Private Sub lblPKDefense21_Click(sender As Object, e As EventArgs) Handles lblPKDefense21.Click
    lblPKDefense(1, 2)
  End Sub

  Private Sub lblPKDefense12_Click(sender As Object, e As EventArgs) Handles lblPKDefense12.Click
    lblPKDefense(2, 1)
  End Sub

  Private Sub lblPKDefense22_Click(sender As Object, e As EventArgs) Handles lblPKDefense22.Click
    lblPKDefense(2, 2)
  End Sub

  ''' <summary>
  ''' Single-forward units: only column 1 of intPK3Trio is written, so no position argument or
  ''' GeneralError branch is needed. Labels are on TabPage5.
  ''' </summary>
  Private Sub lblPK3F(Number As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblPK3Forward As Label() = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3F", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPK3Trio(Number, 1) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPK3Trio(Number, 1) = intPlayerSelect
        lblPK3Forward(Number).Text = udtPlayer(intPlayerSelect).strName
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' The digit is the unit number, 1 or 2.
  ''' </summary>
  Private Sub lblPK3F1_Click(sender As Object, e As EventArgs) Handles lblPK3F1.Click
    lblPK3F(1)
  End Sub

  Private Sub lblPK3F2_Click(sender As Object, e As EventArgs) Handles lblPK3F2.Click
    lblPK3F(2)
  End Sub

  ''' <summary>
  ''' Defense for the single-forward units: writes intPK3Duo, with labels on TabPage5.
  ''' </summary>
  Private Sub lblPK3Defense(Number As Short, Position As Short)
    Try
      If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
        Dim lblPK3Defense1 As Label() = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3Defense1", "")
        Dim lblPK3Defense2 As Label() = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3Defense2", "")
        If booPro = True Then udtTeam(intTeamSelect).udtLine(intDay).intPK3Duo(Number, Position) = intPlayerSelect Else udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPK3Duo(Number, Position) = intPlayerSelect
        If Position = 1 Then lblPK3Defense1(Number).Text = udtPlayer(intPlayerSelect).strName : Else If Position = 2 Then lblPK3Defense2(Number).Text = udtPlayer(intPlayerSelect).strName : Else GeneralError()
        Check()
      End If
    Catch ex As Exception
      CatchError(ex)
    End Try
  End Sub

  ''' <summary>
  ''' First digit is the position, second is the unit, so lblPK3Defense21 becomes unit 1, position
  ''' 2.
  ''' </summary>
  Private Sub lblPK3Defense11_Click(sender As Object, e As EventArgs) Handles lblPK3Defense11.Click
    lblPK3Defense(1, 1)
  End Sub

  Private Sub lblPK3Defense21_Click(sender As Object, e As EventArgs) Handles lblPK3Defense21.Click
    lblPK3Defense(1, 2)
  End Sub

  Private Sub lblPK3Defense12_Click(sender As Object, e As EventArgs) Handles lblPK3Defense12.Click
    lblPK3Defense(2, 1)
  End Sub

  Private Sub lblPK3Defense22_Click(sender As Object, e As EventArgs) Handles lblPK3Defense22.Click
    lblPK3Defense(2, 2)
  End Sub

End Class
