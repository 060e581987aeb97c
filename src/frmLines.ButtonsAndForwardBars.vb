Option Strict Off
Option Explicit On
Partial Public Class frmLines
    Inherits System.Windows.Forms.Form
#Region "Day"
#End Region
#Region "Team Select"
#End Region
#Region "TabPage Players"
#End Region
#Region "TabPage Defense"
#End Region
#Region "TabPage - Forward - Time"
#End Region
    ''' <summary>
    ''' Fills the current day's lines automatically with the pro or farm routine, then calls Place
    ''' and Check.
    ''' </summary>
    Private Sub cmdAutoLines_Click(sender As Object, e As EventArgs) Handles cmdAutoLines.Click
        Try
            ' booPro picks the pro or farm variant here and in every other handler in this form
            ' part.
            If booPro = True Then
                AutoLines(intTeamSelect, True, intDay)
            Else
                AutoLinesFarm(intTeamSelect, True, intDay)
            End If
            ' Place and Check run only after the line data has been changed, so they see the new
            ' lines; an exception anywhere in the block skips both and goes to CatchError.
            Place()
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the auto-lines button, but it calls the partial variants of the pro and farm
    ''' routines.
    ''' </summary>
    Private Sub cmdPartialLine_Click(sender As Object, e As EventArgs) Handles cmdPartialLine.Click
        Try
            If booPro = True Then
                AutoLinesPartial(intTeamSelect, True, intDay)
            Else
                AutoLinesFarmFullLinesPartial(intTeamSelect, True, intDay)
            End If
            Place()
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current day's lines to one other day chosen by the user. The steps run in order:
    ''' validate the number, check that day's roster, ask for confirmation, then copy.
    ''' </summary>
    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click
        Try
            Dim Day As Short
            ' Val returns 0 for text that is not numeric and for an empty reply, such as a
            ' cancelled box, so both end at the range check below. The Double is converted to
            ' Short, so a fractional entry is rounded and a very large entry throws, which the
            ' Catch block handles.
            Day = Val(InputBox("Which day do you want to copy your lines to?", My.Application.Info.ProductName))
            ' Accepts only 1 through the day scroll bar's Maximum. For example, with a Maximum of
            ' 10, an entry of 0 or 11 shows the message and nothing is copied.
            If Day <= 0 Or Day > vscDay.Maximum Then
                MsgE("Please enter a number between 1 and " & vscDay.Maximum & ".", MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The target day's roster must pass its check before anything is written; the three
            ' False arguments are passed unchanged to the roster check.
            If booPro = True Then
                If CheckProRoster(intTeamSelect, Day, False, False, False) = False Then
                    MsgE("Cannot copy lines because rosters for day " & Day & " is incorrect.", MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                If CheckFarmRoster(intTeamSelect, Day, False, False, False) = False Then
                    MsgE("Cannot copy lines because rosters for day " & Day & " is incorrect.", MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            ' Confirmation comes after validation, so the user is asked only about a copy that can
            ' go ahead; any answer other than Yes leaves both days unchanged.
            intMsgBox = MsgQ("Are you sure you want to copy the lines from day " & intDay & " to day " & Day & "?", MessageBoxIcon.Asterisk)
            If intMsgBox <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' Source is the day on screen (intDay) and the target is the day entered. Place and
            ' Check are not called, because the screen still shows the source day.
            CopyLines(intTeamSelect, intDay, Day, booPro)
            MsgI("Lines " & intDay & " was successfully copy to Lines " & Day & ".", MessageBoxIcon.Asterisk)
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current day's lines to every other day, asking once for confirmation before the
    ''' loop.
    ''' </summary>
    Private Sub cmdCopyAll_Click(sender As Object, e As EventArgs) Handles cmdCopyAll.Click
        Try
            intMsgBox = MsgQ("Are you sure you want to copy the lines from day " & intDay & " to day all the other days?", MessageBoxIcon.Asterisk)
            If intMsgBox <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            Dim Day As Short
            Dim Fail As Boolean = False
            ' The loop covers days 1 to 10 and skips the day being shown. A day whose roster check
            ' fails is skipped with its own message, while the loop goes on and copies to the
            ' remaining days.
            For Day = 1 To 10
                If Day <> intDay Then
                    If booPro = True Then
                        If CheckProRoster(intTeamSelect, Day, False, False, False) = False Then
                            MsgE("Cannot copy lines because roster for day " & Day & " is incorrect.", MessageBoxIcon.Exclamation)
                            ' Fail only records that at least one day was skipped; days copied
                            ' earlier in the loop stay copied.
                            Fail = True
                        Else
                            CopyLines(intTeamSelect, intDay, Day, booPro)
                        End If
                    Else
                        If CheckFarmRoster(intTeamSelect, Day, False, False, False) = False Then
                            MsgE("Cannot copy lines because roster for day " & Day & " is incorrect.", MessageBoxIcon.Exclamation)
                            Fail = True
                        Else
                            CopyLines(intTeamSelect, intDay, Day, booPro)
                        End If
                    End If
                End If
            Next Day
            ' The closing message reports success only if no day was skipped, even when most days
            ' were copied.
            If Fail = False Then
                MsgI("Lines " & intDay & " was successfully copied to all the other days.", MessageBoxIcon.Asterisk)
            Else
                MsgE("Lines " & intDay & " was NOT successfully copied to all the other days.", MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the current day's lines after confirmation, then calls Place and Check.
    ''' </summary>
    Private Sub cmdWipeLines_Click(sender As Object, e As EventArgs) Handles cmdWipeLines.Click
        Try
            intMsgBox = MsgQ("Are you sure you want to wipe your lines?", MessageBoxIcon.Asterisk)
            If intMsgBox <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' This call and the one in the reset handler differ only in the last two flags (False,
            ' True here and True, False there), which choose what WipeLines clears.
            WipeLines(intTeamSelect, intDay, booPro, False, True)
            Place()
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets strategy and time for the current day through WipeLines with the opposite pair of
    ''' flags from the wipe button.
    ''' </summary>
    Private Sub cmdResetStrategyandTime_Click(sender As Object, e As EventArgs) Handles cmdResetStrategyandTime.Click
        Try
            intMsgBox = MsgQ("Are you sure you want to reset your lines strategy and time?", MessageBoxIcon.Asterisk)
            If intMsgBox <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            WipeLines(intTeamSelect, intDay, booPro, True, False)
            Place()
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the pro or farm line check for the current day. Place and Check are not called because
    ''' no line data is changed here.
    ''' </summary>
    Private Sub cmdComplete_Click(sender As Object, e As EventArgs) Handles cmdComplete.Click
        Try
            If booPro = True Then
                CheckLines(intTeamSelect, True, intDay, False)
            Else
                CheckLinesFarm(intTeamSelect, True, intDay, False)
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Validates a change to the Phy bar of forward line Number (1 to 4) on TabPage0. The new value
    ''' is stored in column 1 of intNormalTrioPlan only if Phy plus DF plus OF for that line is at
    ''' most 5; otherwise the bar is set back to the stored value.
    ''' </summary>
    Private Sub hscForwardPhy(Number As Short)
        Try
            Dim hscOF() As HScrollBar
            Dim hscDF() As HScrollBar
            Dim hscPhy() As HScrollBar
            Dim lblPhy() As Label
            ' The arrays are fetched by control name on every call and indexed by the line Number
            ' passed in from the ValueChanged handlers.
            hscOF = getControlArrayTab(TabPage0, "hscForwardOF", "")
            hscDF = getControlArrayTab(TabPage0, "hscForwardDF", "")
            hscPhy = getControlArrayTab(TabPage0, "hscForwardPhy", "")
            lblPhy = getControlArrayTab(TabPage0, "lblForwardPhy", "")
            ' Max starts at 0, so it ends up as the total of the three strategy bars of this one
            ' line.
            Dim Max As Short
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    ' Example: with OF 2 and DF 2, moving Phy to 1 gives a total of 5, so the
                    ' value is stored. Moving Phy to 2 gives 6, so Phy returns to the stored
                    ' value.
                    If Max <= 5 Then
                        .intNormalTrioPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        ' Setting Value here raises ValueChanged again when the value differs, so
                        ' this routine runs a second time with the restored value before the label
                        ' is updated.
                        hscPhy(Number).Value = .intNormalTrioPlan(Number, 1)
                    End If
                End With
            Else
                ' The farm branch applies the same rule to the farm line record of the same team
                ' and day.
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalTrioPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .intNormalTrioPlan(Number, 1)
                    End If
                End With
            End If
            ' The label shows the bar's value after any restore, so it always matches what the bar
            ' displays.
            lblPhy(Number).Text = "Phy : " & hscPhy(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each of the four handlers passes its forward line number, which selects the row of
    ''' intNormalTrioPlan.
    ''' </summary>
    Private Sub hscForwardPhy1_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardPhy1.ValueChanged
        hscForwardPhy(1)
    End Sub
    Private Sub hscForwardPhy2_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardPhy2.ValueChanged
        hscForwardPhy(2)
    End Sub
    Private Sub hscForwardPhy3_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardPhy3.ValueChanged
        hscForwardPhy(3)
    End Sub
    Private Sub hscForwardPhy4_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardPhy4.ValueChanged
        hscForwardPhy(4)
    End Sub
    ''' <summary>
    ''' Same rule as the Phy routine for the forward DF bars; the value goes to column 2 of
    ''' intNormalTrioPlan when the line's total is at most 5.
    ''' </summary>
    Private Sub hscForwardDF(Number As Short)
        Try
            Dim hscOF() As HScrollBar
            Dim hscDF() As HScrollBar
            Dim hscPhy() As HScrollBar
            Dim lblDF() As Label
            hscOF = getControlArrayTab(TabPage0, "hscForwardOF", "")
            hscDF = getControlArrayTab(TabPage0, "hscForwardDF", "")
            hscPhy = getControlArrayTab(TabPage0, "hscForwardPhy", "")
            lblDF = getControlArrayTab(TabPage0, "lblForwardDF", "")
            Dim Max As Short
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalTrioPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .intNormalTrioPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalTrioPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .intNormalTrioPlan(Number, 2)
                    End If
                End With
            End If
            lblDF(Number).Text = "DF : " & hscDF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub hscForwardDF1_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardDF1.ValueChanged
        hscForwardDF(1)
    End Sub
    Private Sub hscForwardDF2_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardDF2.ValueChanged
        hscForwardDF(2)
    End Sub
    Private Sub hscForwardDF3_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardDF3.ValueChanged
        hscForwardDF(3)
    End Sub
    Private Sub hscForwardDF4_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardDF4.ValueChanged
        hscForwardDF(4)
    End Sub
    ''' <summary>
    ''' Same rule again for the forward OF bars, stored in column 3. Together the three routines fix
    ''' the column layout of intNormalTrioPlan as 1 for Phy, 2 for DF and 3 for OF.
    ''' </summary>
    Private Sub hscForwardOF(Number As Short)
        Try
            Dim hscOF() As HScrollBar
            Dim hscDF() As HScrollBar
            Dim hscPhy() As HScrollBar
            Dim lblOF() As Label
            hscOF = getControlArrayTab(TabPage0, "hscForwardOF", "")
            hscDF = getControlArrayTab(TabPage0, "hscForwardDF", "")
            hscPhy = getControlArrayTab(TabPage0, "hscForwardPhy", "")
            lblOF = getControlArrayTab(TabPage0, "lblForwardOF", "")
            Dim Max As Short
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalTrioPlan(Number, 3) = hscOF(Number).Value
                    Else
                        hscOF(Number).Value = .intNormalTrioPlan(Number, 3)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalTrioPlan(Number, 3) = hscOF(Number).Value
                    Else
                        hscOF(Number).Value = .intNormalTrioPlan(Number, 3)
                    End If
                End With
            End If
            lblOF(Number).Text = "OF : " & hscOF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub hscForwardOF1_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardOF1.ValueChanged
        hscForwardOF(1)
    End Sub
    Private Sub hscForwardOF2_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardOF2.ValueChanged
        hscForwardOF(2)
    End Sub
    Private Sub hscForwardOF3_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardOF3.ValueChanged
        hscForwardOF(3)
    End Sub
    Private Sub hscForwardOF4_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardOF4.ValueChanged
        hscForwardOF(4)
    End Sub
    ''' <summary>
    ''' Stores the time percentage of forward line Number only if the four time bars together total
    ''' at most 100; otherwise the bar returns to its stored value in intNormalTrioTime.
    ''' </summary>
    Private Sub hscForwardTimePCT(Number As Short)
        Try
            Dim hscTime() As HScrollBar
            Dim lblTime() As Label
            hscTime = getControlArrayTab(TabPage0, "hscForwardTimePCT", "")
            lblTime = getControlArrayTab(TabPage0, "lblForwardTimePCT", "")
            ' All four bars are summed, not just the one that moved, because the limit applies to
            ' the whole set of lines.
            Dim Max As Short
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Max = Max + hscTime(1).Value
                    Max = Max + hscTime(2).Value
                    Max = Max + hscTime(3).Value
                    Max = Max + hscTime(4).Value
                    If Max <= 100 Then
                        .intNormalTrioTime(Number) = hscTime(Number).Value
                    Else
                        ' booLoad is set around the restore so that the ValueChanged raised by the
                        ' restore exits at once instead of validating the restored value again.
                        booLoad = True
                        hscTime(Number).Value = .intNormalTrioTime(Number)
                        booLoad = False
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Max = Max + hscTime(1).Value
                    Max = Max + hscTime(2).Value
                    Max = Max + hscTime(3).Value
                    Max = Max + hscTime(4).Value
                    If Max <= 100 Then
                        .intNormalTrioTime(Number) = hscTime(Number).Value
                    Else
                        booLoad = True
                        hscTime(Number).Value = .intNormalTrioTime(Number)
                        booLoad = False
                    End If
                End With
            End If
            lblTime(Number).Text = "Time % : " & hscTime(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub hscForwardTimePCT1_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardTimePCT1.ValueChanged
        ' booLoad is true while a value is being restored in code, either here or in
        ' hscForwardTimePCT, so that change is ignored.
        If booLoad = True Then
            Exit Sub
        End If
        If hscForwardTimePCT1.Value < hscForwardTimePCT2.Value Then
            booLoad = True
            If booPro = True Then
                hscForwardTimePCT1.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalTrioTime(1)
            Else
                hscForwardTimePCT1.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrioTime(1)
            End If
            MsgE("Normal Forward Lines 1 Time can’t be smaller than Normal Forward Line 2 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            hscForwardTimePCT(1)
        End If
    End Sub
    Private Sub hscForwardTimePCT2_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardTimePCT2.ValueChanged
        If booLoad = True Then
            Exit Sub
        End If
        ' booLoad is held true through the message, so the ValueChanged raised by the restore
        ' exits at once.
        If hscForwardTimePCT2.Value < hscForwardTimePCT3.Value Then
            booLoad = True
            If booPro = True Then
                hscForwardTimePCT2.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalTrioTime(2)
            Else
                hscForwardTimePCT2.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrioTime(2)
            End If
            MsgE("Normal Forward Lines 2 Time can’t be smaller than Normal Forward Line 3 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        ElseIf hscForwardTimePCT2.Value > hscForwardTimePCT1.Value Then
            booLoad = True
            If booPro = True Then
                hscForwardTimePCT2.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalTrioTime(2)
            Else
                hscForwardTimePCT2.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrioTime(2)
            End If
            MsgE("Normal Forward Lines 2 Time can’t be bigger than Normal Forward Line 1 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            hscForwardTimePCT(2)
        End If
    End Sub
    Private Sub hscForwardTimePCT3_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardTimePCT3.ValueChanged
        If booLoad = True Then
            Exit Sub
        End If
        If hscForwardTimePCT3.Value < hscForwardTimePCT4.Value Then
            booLoad = True
            If booPro = True Then
                hscForwardTimePCT3.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalTrioTime(3)
            Else
                hscForwardTimePCT3.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrioTime(3)
            End If
            MsgE("Normal Forward Lines 3 Time can’t be smaller than Normal Forward Line 4 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        ElseIf hscForwardTimePCT3.Value > hscForwardTimePCT2.Value Then
            booLoad = True
            If booPro = True Then
                hscForwardTimePCT3.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalTrioTime(3)
            Else
                hscForwardTimePCT3.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrioTime(3)
            End If
            MsgE("Normal Forward Lines 3 Time can’t be bigger than Normal Forward Line 2 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            hscForwardTimePCT(3)
        End If
    End Sub
    Private Sub hscForwardTimePCT4_ValueChanged(sender As Object, e As EventArgs) Handles hscForwardTimePCT4.ValueChanged
        If booLoad = True Then
            Exit Sub
        End If
        If hscForwardTimePCT4.Value > hscForwardTimePCT3.Value Then
            booLoad = True
            If booPro = True Then
                hscForwardTimePCT4.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalTrioTime(4)
            Else
                hscForwardTimePCT4.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalTrioTime(4)
            End If
            MsgE("Normal Forward Lines 4 Time can’t be bigger than Normal Forward Line 3 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            hscForwardTimePCT(4)
        End If
    End Sub
    ''' <summary>
    ''' Defense version of the Phy routine: it reads the bars on TabPage1 and stores the value in
    ''' column 1 of intNormalDuoPlan for defense line Number, under the same total of at most 5.
    ''' </summary>
    Private Sub hscDefensePhy(Number As Short)
        Try
            Dim hscOF() As HScrollBar
            Dim hscDF() As HScrollBar
            Dim hscPhy() As HScrollBar
            Dim lblPhy() As Label
            hscOF = getControlArrayTab(TabPage1, "hscDefenseOF", "")
            hscDF = getControlArrayTab(TabPage1, "hscDefenseDF", "")
            hscPhy = getControlArrayTab(TabPage1, "hscDefensePhy", "")
            lblPhy = getControlArrayTab(TabPage1, "lblDefensePhy", "")
            Dim Max As Short
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    ' As with the forwards, the total covers only this line's Phy, DF and OF bars.
                    ' A restore below raises ValueChanged again, because booLoad is not set here.
                    If Max <= 5 Then
                        .intNormalDuoPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .intNormalDuoPlan(Number, 1)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalDuoPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .intNormalDuoPlan(Number, 1)
                    End If
                End With
            End If
            lblPhy(Number).Text = "Phy : " & hscPhy(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub hscDefensePhy1_ValueChanged(sender As Object, e As EventArgs) Handles hscDefensePhy1.ValueChanged
        hscDefensePhy(1)
    End Sub
    Private Sub hscDefensePhy2_ValueChanged(sender As Object, e As EventArgs) Handles hscDefensePhy2.ValueChanged
        hscDefensePhy(2)
    End Sub
    Private Sub hscDefensePhy3_ValueChanged(sender As Object, e As EventArgs) Handles hscDefensePhy3.ValueChanged
        hscDefensePhy(3)
    End Sub
    Private Sub hscDefensePhy4_ValueChanged(sender As Object, e As EventArgs) Handles hscDefensePhy4.ValueChanged
        hscDefensePhy(4)
    End Sub
    ''' <summary>
    ''' Defense DF routine, stored in column 2 of intNormalDuoPlan under the same total of at most
    ''' 5. This matches the forward column layout, so the two plan arrays share the column order.
    ''' </summary>
    Private Sub hscDefenseDF(Number As Short)
        Try
            Dim hscOF() As HScrollBar
            Dim hscDF() As HScrollBar
            Dim hscPhy() As HScrollBar
            Dim lblDF() As Label
            hscOF = getControlArrayTab(TabPage1, "hscDefenseOF", "")
            hscDF = getControlArrayTab(TabPage1, "hscDefenseDF", "")
            hscPhy = getControlArrayTab(TabPage1, "hscDefensePhy", "")
            lblDF = getControlArrayTab(TabPage1, "lblDefenseDF", "")
            Dim Max As Short
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    ' Example: with Phy 3 and OF 1, DF 1 is accepted (total 5); DF 2 gives 6, so
                    ' DF returns to the stored value.
                    If Max <= 5 Then
                        .intNormalDuoPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .intNormalDuoPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Max = Max + hscPhy(Number).Value
                    Max = Max + hscOF(Number).Value
                    Max = Max + hscDF(Number).Value
                    If Max <= 5 Then
                        .intNormalDuoPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .intNormalDuoPlan(Number, 2)
                    End If
                End With
            End If
            lblDF(Number).Text = "DF : " & hscDF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
    Private Sub hscDefenseDF1_ValueChanged(sender As Object, e As EventArgs) Handles hscDefenseDF1.ValueChanged
        hscDefenseDF(1)
    End Sub
    Private Sub hscDefenseDF2_ValueChanged(sender As Object, e As EventArgs) Handles hscDefenseDF2.ValueChanged
        hscDefenseDF(2)
    End Sub
    Private Sub hscDefenseDF3_ValueChanged(sender As Object, e As EventArgs) Handles hscDefenseDF3.ValueChanged
        hscDefenseDF(3)
    End Sub
    Private Sub hscDefenseDF4_ValueChanged(sender As Object, e As EventArgs) Handles hscDefenseDF4.ValueChanged
        hscDefenseDF(4)
    End Sub
End Class
