' Keeps the penalty-kill and coach sliders on this form within their budgets, and copies each
' accepted value into the selected team's line data for the current day. Each ValueChanged handler
' passes a fixed slot (and, for coaches, a style) to a shared helper. That helper fetches the
' related scroll bars and labels from TabPage4, TabPage5 or TabPage7 through
' ControlArrayUtils.getControlArrayTab and totals the competing bars. If the total is within the
' limit (5 for Phy/DF/OF groups, 100 for the pair of time bars), the moved bar's value is written
' into the line; otherwise the bar is put back to the stored value. booPro selects the pro line or
' the farm line, intTeamSelect and intDay pick the team and day, and each helper that finishes
' without an exception refreshes its label and calls Check.
Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

#Region "-- Set Defense --"
    Private Sub hscPKDefensePhy1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefensePhy1.ValueChanged
        hscPKDefensePhy(1)
    End Sub
    Private Sub hscPKDefensePhy2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefensePhy2.ValueChanged
        hscPKDefensePhy(2)
    End Sub
    ''' <summary>
    ''' Validates a change to duo DF bar number Number, which is 1 or 2 from the handlers below, on
    ''' TabPage4. Phy, OF and DF for the same slot share a budget of 5. If their sum stays within
    ''' it, the DF value is saved to column 2 of intPKDuoPlan for that slot; otherwise the bar snaps
    ''' back to the saved value. Example: Phy 2, OF 2 and DF moved from 1 to 2 gives 6, so DF
    ''' returns to 1 and the plan keeps 1.
    ''' </summary>
    Private Sub hscPKDefenseDF(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            ' All three bar arrays are fetched, not just DF, because the cap reads the same slot
            ' index from each array, so the three prefixes must yield arrays that line up slot for
            ' slot.
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefensePhy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefenseOF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefenseDF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "lblPKDefenseDF", "")
            ' Cap starts at 0 on every call, so the total reflects only the current bar positions
            ' and nothing from earlier events.
            Dim Cap As Int16
            ' booPro chooses between the pro team's line and the farm team's line for intDay. The
            ' two branches are otherwise identical, so any change to the cap rule has to be made
            ' in both.
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                ' Exactly 5 is accepted; only a total of 6 or more is rejected.
                If Cap <= 5 Then
                    Line.intPKDuoPlan(Number, 2) = DF(Number).Value
                Else
                    ' Assigning Value raises ValueChanged again when the value actually changes,
                    ' so this helper re-enters with the restored position. If that total is within
                    ' the cap, the same saved value is written again; if the saved value equals
                    ' the current one, no further event fires.
                    DF(Number).Value = Line.intPKDuoPlan(Number, 2)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPKDuoPlan(Number, 2) = DF(Number).Value
                Else
                    DF(Number).Value = Line.intPKDuoPlan(Number, 2)
                End If
            End If
            ' The label is written after the cap check, so it shows the accepted or restored value
            ' rather than the rejected one.
            lbl(Number).Text = "DF : " & DF(Number).Value
            ' Check runs after every completed update, including a move that was reverted. An
            ' exception anywhere above skips both the label update and Check and goes to
            ' CatchError instead.
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Slots here are numbered from 1: the bar whose name ends in 1 passes slot 1 and the one
    ''' ending in 2 passes slot 2.
    ''' </summary>
    Private Sub hscPKDefenseDF1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefenseDF1.ValueChanged
        hscPKDefenseDF(1)
    End Sub
    Private Sub hscPKDefenseDF2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefenseDF2.ValueChanged
        hscPKDefenseDF(2)
    End Sub
    ''' <summary>
    ''' Same rule as the duo DF helper, applied to the OF bar of slot Number and saved to column 3
    ''' of intPKDuoPlan. Example: Phy 1, DF 1 and OF moved to 3 gives 5, which is stored; moving OF
    ''' on to 4 gives 6, so it returns to 3.
    ''' </summary>
    Private Sub hscPKDefenseOF(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefensePhy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefenseOF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefenseDF", "")
            ' Only the label prefix differs from the DF helper. The three bar prefixes are the
            ' same, so both helpers check the identical Phy+OF+DF total for a slot.
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "lblPKDefenseOF", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPKDuoPlan(Number, 3) = [OF](Number).Value
                Else
                    ' The restore reads column 3 of intPKDuoPlan, so it returns the last OF value
                    ' that passed the cap for this slot, on the same line the save would have
                    ' used.
                    [OF](Number).Value = Line.intPKDuoPlan(Number, 3)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPKDuoPlan(Number, 3) = [OF](Number).Value
                Else
                    [OF](Number).Value = Line.intPKDuoPlan(Number, 3)
                End If
            End If
            lbl(Number).Text = "OF : " & [OF](Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' OF handlers follow the same numbering, passing 1 or 2 as the slot.
    ''' </summary>
    Private Sub hscPKDefenseOF1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefenseOF1.ValueChanged
        hscPKDefenseOF(1)
    End Sub
    Private Sub hscPKDefenseOF2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefenseOF2.ValueChanged
        hscPKDefenseOF(2)
    End Sub
    ''' <summary>
    ''' Keeps the two duo time-share bars on TabPage4 from summing above 100. Unlike the Phy/DF/OF
    ''' checks, the total always adds slots 1 and 2 whatever Number is, and only the moved slot is
    ''' saved to or restored from intPKDuoTime.
    ''' </summary>
    Private Sub hscPKDefenseTimePCT(ByVal Number As Int16)
        Try
            Dim hsc() As HScrollBar
            Dim lbl() As Label
            hsc = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "hscPKDefenseTimePCT", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage4, "lblPKDefenseTimePCT", "")
            Dim intCap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                ' Both slots are read from the bars, not from intPKDuoTime, so the test uses what
                ' is on screen.
                intCap = intCap + hsc(1).Value
                intCap = intCap + hsc(2).Value
                ' Example: slot 1 at 60 and slot 2 moved from 30 to 50 gives 110, so slot 2
                ' returns to 30. Moving it to 40 instead gives exactly 100, which is accepted.
                If intCap <= 100 Then
                    Line.intPKDuoTime(Number) = hsc(Number).Value
                Else
                    hsc(Number).Value = Line.intPKDuoTime(Number)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                intCap = intCap + hsc(1).Value
                intCap = intCap + hsc(2).Value
                If intCap <= 100 Then
                    Line.intPKDuoTime(Number) = hsc(Number).Value
                Else
                    hsc(Number).Value = Line.intPKDuoTime(Number)
                End If
            End If
            ' The label shows the value after the check, which matches what intPKDuoTime holds
            ' whenever the move was accepted.
            lbl(Number).Text = "Time % : " & hsc(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each time-share bar reports its own slot, 1 or 2, so the helper knows which entry of
    ''' intPKDuoTime to save or restore.
    ''' </summary>
    Private Sub hscPKDefenseTimePCT1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefenseTimePCT1.ValueChanged
        hscPKDefenseTimePCT(1)
    End Sub
    Private Sub hscPKDefenseTimePCT2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPKDefenseTimePCT2.ValueChanged
        hscPKDefenseTimePCT(2)
    End Sub

#End Region
#Region "--PKTrio--"
    ''' <summary>
    ''' Trio counterpart of the duo checks, on TabPage5. The Phy, OF and DF bars from the hscPK3
    ''' prefixes for slot Number share a budget of 5, and the Phy value is saved to column 1 of
    ''' intPK3TrioPlan or restored from it.
    ''' </summary>
    Private Sub hscPK3Phy(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            ' These hscPK3 prefixes are separate from the hscPK3Defense prefixes used later on the
            ' same tab, so the trio group and that second duo group keep separate budgets.
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3Phy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3OF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3Phy", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                ' Example: OF 2, DF 2 and Phy moved from 1 to 1 or 0 stays within 5 and is stored;
                ' moving Phy to 2 gives 6 and it returns to the saved value.
                If Cap <= 5 Then
                    Line.intPK3TrioPlan(Number, 1) = Phy(Number).Value
                Else
                    Phy(Number).Value = Line.intPK3TrioPlan(Number, 1)
                End If
            Else
                ' The farm branch writes to udtFarm's line for the same day, so switching booPro
                ' changes which data the same bar edits.
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3TrioPlan(Number, 1) = Phy(Number).Value
                Else
                    Phy(Number).Value = Line.intPK3TrioPlan(Number, 1)
                End If
            End If
            ' Phy values use the "Phy : " prefix, matching the labels in the duo and coach
            ' helpers.
            lbl(Number).Text = "Phy : " & Phy(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Trio Phy handlers pass slot 1 or 2, the same numbering the duo handlers use.
    ''' </summary>
    Private Sub hscPK3Phy1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3Phy1.ValueChanged
        hscPK3Phy(1)
    End Sub
    Private Sub hscPK3Phy2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3Phy2.ValueChanged
        hscPK3Phy(2)
    End Sub
    ''' <summary>
    ''' Trio DF bar, stored in column 2 of intPK3TrioPlan and sharing the budget of 5 with the trio
    ''' Phy and OF bars of that slot. Example: Phy 3, OF 1 and DF moved from 0 to 2 gives 6, so DF
    ''' returns to 0.
    ''' </summary>
    Private Sub hscPK3DF(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3Phy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3OF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3DF", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3TrioPlan(Number, 2) = DF(Number).Value
                Else
                    ' A rejected move reads back column 2 for this slot; this is the last DF value
                    ' accepted here, or whatever the line held before.
                    DF(Number).Value = Line.intPK3TrioPlan(Number, 2)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3TrioPlan(Number, 2) = DF(Number).Value
                Else
                    DF(Number).Value = Line.intPK3TrioPlan(Number, 2)
                End If
            End If
            lbl(Number).Text = "DF : " & DF(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try

    End Sub
    Private Sub hscPK3DF1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DF1.ValueChanged
        hscPK3DF(1)
    End Sub
    Private Sub hscPK3DF2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DF2.ValueChanged
        hscPK3DF(2)
    End Sub
    ''' <summary>
    ''' Trio OF bar, stored in column 3 of intPK3TrioPlan. Column numbers per stat are consistent
    ''' across the plan arrays in these helpers: 1 Phy, 2 DF, 3 OF.
    ''' </summary>
    Private Sub hscPK3OF(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3Phy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3OF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3OF", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    ' The saved value is the OF bar's own position, so the Phy and DF columns are
                    ' left untouched even though they were part of the total.
                    Line.intPK3TrioPlan(Number, 3) = [OF](Number).Value
                Else
                    [OF](Number).Value = Line.intPK3TrioPlan(Number, 3)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3TrioPlan(Number, 3) = [OF](Number).Value
                Else
                    [OF](Number).Value = Line.intPK3TrioPlan(Number, 3)
                End If
            End If
            lbl(Number).Text = "OF : " & [OF](Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    Private Sub hscPK3OF1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3OF1.ValueChanged
        hscPK3OF(1)
    End Sub
    Private Sub hscPK3OF2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3OF2.ValueChanged
        hscPK3OF(2)
    End Sub
    ''' <summary>
    ''' Trio time-share bars on TabPage5 keep to the same 100 total across slots 1 and 2, and are
    ''' saved per slot to intPK3TrioTime.
    ''' </summary>
    Private Sub hscPK3TimePCT(ByVal Number As Int16)
        Try
            Dim hsc() As HScrollBar
            Dim lbl() As Label
            hsc = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3TimePCT", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3TimePCT", "")
            Dim intCap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                intCap = intCap + hsc(1).Value
                intCap = intCap + hsc(2).Value
                ' Example: slot 1 at 100 leaves no room, so any nonzero value on slot 2 is refused
                ' and slot 2 returns to its saved value.
                If intCap <= 100 Then
                    Line.intPK3TrioTime(Number) = hsc(Number).Value
                Else
                    hsc(Number).Value = Line.intPK3TrioTime(Number)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                intCap = intCap + hsc(1).Value
                intCap = intCap + hsc(2).Value
                If intCap <= 100 Then
                    Line.intPK3TrioTime(Number) = hsc(Number).Value
                Else
                    hsc(Number).Value = Line.intPK3TrioTime(Number)
                End If
            End If
            lbl(Number).Text = "Time % : " & hsc(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Trio time handlers pass 1 or 2 as the slot, matching the index into intPK3TrioTime.
    ''' </summary>
    Private Sub hscPK3TimePCT1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3TimePCT1.ValueChanged
        hscPK3TimePCT(1)
    End Sub
    Private Sub hscPK3TimePCT2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3TimePCT2.ValueChanged
        hscPK3TimePCT(2)
    End Sub
#End Region
#Region "--3PKs--"
    ''' <summary>
    ''' Phy bar of the hscPK3Defense group on TabPage5. Together with that group's OF and DF bars
    ''' for slot Number, it shares a budget of 5 and is saved to column 1 of intPK3DuoPlan.
    ''' </summary>
    Private Sub hscPK3DefensePhy(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            ' The hscPK3Defense prefixes are matched as given, so bars from the hscPK3 trio group
            ' are not part of this total as long as getControlArrayTab separates the two names.
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefensePhy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseOF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseDF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3DefensePhy", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3DuoPlan(Number, 1) = Phy(Number).Value
                Else
                    ' Restoring from intPK3DuoPlan rather than from the bar's previous Value is
                    ' what lets the saved plan, not the screen, decide the fallback.
                    Phy(Number).Value = Line.intPK3DuoPlan(Number, 1)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3DuoPlan(Number, 1) = Phy(Number).Value
                Else
                    Phy(Number).Value = Line.intPK3DuoPlan(Number, 1)
                End If
            End If
            lbl(Number).Text = "Phy : " & Phy(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    Private Sub hscPK3DefensePhy1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefensePhy1.ValueChanged
        hscPK3DefensePhy(1)
    End Sub
    Private Sub hscPK3DefensePhy2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefensePhy2.ValueChanged
        hscPK3DefensePhy(2)
    End Sub
    ''' <summary>
    ''' DF bar of the same group, stored in column 2 of intPK3DuoPlan under the same shared budget
    ''' of 5.
    ''' </summary>
    Private Sub hscPK3DefenseDF(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefensePhy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseOF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseDF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3DefenseDF", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                ' Example: Phy 0, OF 4 and DF moved to 1 gives 5, which is kept; DF at 2 would
                ' give 6 and fall back.
                If Cap <= 5 Then
                    Line.intPK3DuoPlan(Number, 2) = DF(Number).Value
                Else
                    DF(Number).Value = Line.intPK3DuoPlan(Number, 2)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3DuoPlan(Number, 2) = DF(Number).Value
                Else
                    DF(Number).Value = Line.intPK3DuoPlan(Number, 2)
                End If
            End If
            lbl(Number).Text = "DF : " & DF(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    Private Sub hscPK3DefenseDF1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefenseDF1.ValueChanged
        hscPK3DefenseDF(1)
    End Sub
    Private Sub hscPK3DefenseDF2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefenseDF2.ValueChanged
        hscPK3DefenseDF(2)
    End Sub
    ''' <summary>
    ''' OF bar of the same group, stored in column 3 of intPK3DuoPlan.
    ''' </summary>
    Private Sub hscPK3DefenseOF(ByVal Number As Int16)
        Try
            Dim Phy() As HScrollBar
            Dim [OF]() As HScrollBar
            Dim DF() As HScrollBar
            Dim lbl() As Label
            Phy = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefensePhy", "")
            [OF] = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseOF", "")
            DF = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseDF", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3DefenseOF", "")
            Dim Cap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                ' Within the cap, only column 3 changes; Phy and DF for the slot keep their last
                ' accepted values.
                If Cap <= 5 Then
                    Line.intPK3DuoPlan(Number, 3) = [OF](Number).Value
                Else
                    [OF](Number).Value = Line.intPK3DuoPlan(Number, 3)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                Cap = Cap + Phy(Number).Value
                Cap = Cap + [OF](Number).Value
                Cap = Cap + DF(Number).Value
                If Cap <= 5 Then
                    Line.intPK3DuoPlan(Number, 3) = [OF](Number).Value
                Else
                    [OF](Number).Value = Line.intPK3DuoPlan(Number, 3)
                End If
            End If
            lbl(Number).Text = "OF : " & [OF](Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    Private Sub hscPK3DefenseOF1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefenseOF1.ValueChanged
        hscPK3DefenseOF(1)
    End Sub
    Private Sub hscPK3DefenseOF2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefenseOF2.ValueChanged
        hscPK3DefenseOF(2)
    End Sub
    ''' <summary>
    ''' Time-share bars of the same group are capped at 100 across slots 1 and 2 and stored per slot
    ''' in intPK3DuoTime.
    ''' </summary>
    Private Sub hscPK3DefenseTimePCT(ByVal Number As Int16)
        Try
            Dim hsc() As HScrollBar
            Dim lbl() As Label
            hsc = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "hscPK3DefenseTimePCT", "")
            lbl = ControlArrayUtils.getControlArrayTab(Me.TabPage5, "lblPK3DefenseTimePCT", "")
            Dim intCap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                intCap = intCap + hsc(1).Value
                intCap = intCap + hsc(2).Value
                ' The moved slot is saved only when the pair totals 100 or less. Otherwise it
                ' returns to its intPK3DuoTime value, which re-raises ValueChanged for that bar.
                If intCap <= 100 Then
                    Line.intPK3DuoTime(Number) = hsc(Number).Value
                Else
                    hsc(Number).Value = Line.intPK3DuoTime(Number)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                intCap = intCap + hsc(1).Value
                intCap = intCap + hsc(2).Value
                If intCap <= 100 Then
                    Line.intPK3DuoTime(Number) = hsc(Number).Value
                Else
                    hsc(Number).Value = Line.intPK3DuoTime(Number)
                End If
            End If
            lbl(Number).Text = "Time % : " & hsc(Number).Value
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handlers pass the slot, 1 or 2, matching the index into intPK3DuoTime.
    ''' </summary>
    Private Sub hscPK3DefenseTimePCT1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefenseTimePCT1.ValueChanged
        hscPK3DefenseTimePCT(1)
    End Sub
    Private Sub hscPK3DefenseTimePCT2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPK3DefenseTimePCT2.ValueChanged
        hscPK3DefenseTimePCT(2)
    End Sub
#End Region
#Region "---- Coaches ----"

    ''' <summary>
    ''' Coach sliders on TabPage7. number selects a group whose bars and labels come from the
    ''' "hscStats"/"lblStats" prefix followed by that number, and Style picks the bar within the
    ''' group (0 Phy, 1 DF, 2 OF, per the label text). The three bars of a group share a budget of
    ''' 5, and the moved one is saved to intCoach(number, Style) or restored from it.
    ''' </summary>
    Private Sub hscStats(ByVal number As Short, ByVal Style As Short)
        Try
            ' Returns before any check while Variable.booLoad is True, so bars set during loading
            ' neither write to intCoach nor get reverted, and Check is not called. No other helper
            ' here has this guard, so the penalty-kill helpers run their cap logic even for
            ' changes made in code.
            If Variable.booLoad = True Then
                Exit Sub
            End If
            Dim hscPhyStyle() As HScrollBar
            Dim lblPhyStyle() As Label
            ' The group number is appended to the prefix: number 3 fetches the "hscStats3" bars,
            ' which is why the hscStats31 handler passes group 3 and style 1.
            hscPhyStyle = ControlArrayUtils.getControlArrayTab(Me.TabPage7, "hscStats" & number, "")
            lblPhyStyle = ControlArrayUtils.getControlArrayTab(Me.TabPage7, "lblStats" & number, "")
            Dim intCap As Int16
            If booPro = True Then
                Dim Line = udtTeam(intTeamSelect).udtLine(intDay)
                ' Indexes here start at 0, unlike the penalty-kill slots 1 and 2, and the sum
                ' always covers styles 0, 1 and 2 of the group.
                intCap = intCap + hscPhyStyle(0).Value
                intCap = intCap + hscPhyStyle(1).Value
                intCap = intCap + hscPhyStyle(2).Value
                ' Example: Phy 2, DF 2 and OF moved to 2 gives 6, so OF returns to its intCoach
                ' value; OF at 1 gives 5 and is saved.
                If intCap <= 5 Then
                    Line.intCoach(number, Style) = hscPhyStyle(Style).Value
                Else
                    ' Restoring here also raises ValueChanged if the value changes, so the helper
                    ' runs once more for the same group and style.
                    hscPhyStyle(Style).Value = Line.intCoach(number, Style)
                End If
            Else
                Dim Line = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                intCap = intCap + hscPhyStyle(0).Value
                intCap = intCap + hscPhyStyle(1).Value
                intCap = intCap + hscPhyStyle(2).Value
                If intCap <= 5 Then
                    Line.intCoach(number, Style) = hscPhyStyle(Style).Value
                Else
                    hscPhyStyle(Style).Value = Line.intCoach(number, Style)
                End If
            End If
            ' The label text is chosen by Style. Any other style value falls to GeneralError
            ' instead of setting a label.
            If Style = 0 Then
                lblPhyStyle(Style).Text = "Phy : " & hscPhyStyle(Style).Value
            ElseIf Style = 1 Then
                lblPhyStyle(Style).Text = "DF : " & hscPhyStyle(Style).Value
            ElseIf Style = 2 Then
                lblPhyStyle(Style).Text = "OF : " & hscPhyStyle(Style).Value
            Else
                Call GeneralError()
            End If
            ' Check runs after the label update, whether the move was kept or reverted.
            Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handler names give the group and then the style: hscStats00 is group 0, style 0.
    ''' </summary>
    Private Sub hscStats00_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats00.ValueChanged
        hscStats(0, 0)
    End Sub
    Private Sub hscStats01_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats01.ValueChanged
        hscStats(0, 1)
    End Sub
    Private Sub hscStats02_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats02.ValueChanged
        hscStats(0, 2)
    End Sub
    Private Sub hscStats10_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats10.ValueChanged
        hscStats(1, 0)
    End Sub
    Private Sub hscStats11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats11.ValueChanged
        hscStats(1, 1)
    End Sub
    Private Sub hscStats12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats12.ValueChanged
        hscStats(1, 2)
    End Sub
    Private Sub hscStats20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats20.ValueChanged
        hscStats(2, 0)
    End Sub
    Private Sub hscStats21_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats21.ValueChanged
        hscStats(2, 1)
    End Sub
    Private Sub hscStats22_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats22.ValueChanged
        hscStats(2, 2)
    End Sub
    ''' <summary>
    ''' Group 3, style 0, which is the Phy bar of that coach group.
    ''' </summary>
    Private Sub hscStats30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats30.ValueChanged
        hscStats(3, 0)
    End Sub
    Private Sub hscStats31_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats31.ValueChanged
        hscStats(3, 1)
    End Sub
    Private Sub hscStats32_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats32.ValueChanged
        hscStats(3, 2)
    End Sub
    ''' <summary>
    ''' Group 4, style 0, the Phy bar of that group.
    ''' </summary>
    Private Sub hscStats40_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats40.ValueChanged
        hscStats(4, 0)
    End Sub
    Private Sub hscStats41_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscStats41.ValueChanged
        hscStats(4, 1)
    End Sub

#End Region
End Class
