' Keeps the four-on-four sliders on TabPage3 and the penalty-kill sliders on TabPage4 in step with
' the line records of the selected team and day. Each ValueChanged handler passes its bar number,
' 1 or 2, to a shared routine for that slider kind. The routine looks up the sibling bars by name
' prefix and picks the record: udtLine(intDay) of udtTeam(intTeamSelect) when booPro is True,
' otherwise the one under its udtFarm. It then enforces a total: the Phy, DF and OF bars of one
' group may add up to at most 5, and the two Time % bars of a group to at most 100. An accepted
' value is written into the record's plan or time array, and a rejected one is undone by moving
' the bar back to the stored value, after which the routine refreshes the matching label, calls
' Check, and passes any exception to CatchError.
Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a move of Phy bar Number in the four-on-four trio group and keeps the value in
    ''' column 1 of row Number of int44TrioPlan. Across the three trio routines the columns are 1
    ''' for Phy, 2 for DF and 3 for OF, which is not the order in which the bars are looked up, so a
    ''' new column must follow that mapping.
    ''' </summary>
    Private Sub hsc44Phy(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblPhy() As Label
        Dim i As Short

        Try
            ' The bar arrays are looked up again on every call rather than cached. Number indexes
            ' each of them directly, so the code relies on the bar that raised the event sitting
            ' at the same index in the returned array as the number its handler passes.
            hscPhy = CType(getControlArrayTab(TabPage3, "hsc44Phy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage3, "hsc44OF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage3, "hsc44DF", ""), HScrollBar())
            lblPhy = CType(getControlArrayTab(TabPage3, "lbl44Phy", ""), Label())

            ' Both branches run the same check and differ only in which record they read and
            ' write, so any change to the rule has to be made in both.
            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    ' i is a fresh local that starts at 0, and the sum includes the bar's new
                    ' value. For example, with OF at 2 and DF at 1, raising Phy from 1 to 2 gives
                    ' 5 and is kept, while raising it to 3 gives 6 and is rejected.
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' The limit is on the total of the three bars of one line. The other line's
                    ' bars and the stored plan values of the other columns are not read.
                    If i <= 5 Then
                        .int44TrioPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        ' A rejected move is undone by restoring the stored value rather than the
                        ' bar's previous position. Setting Value from code raises ValueChanged
                        ' again whenever the value actually changes, so this routine runs a second
                        ' time with the restored value, stores it, and updates the label and calls
                        ' Check in that nested call as well as in this one.
                        hscPhy(Number).Value = .int44TrioPlan(Number, 1)
                    End If
                End With
            Else
                ' Same rule as above, applied to the record under udtFarm for the same team and
                ' day.
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44TrioPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .int44TrioPlan(Number, 1)
                    End If
                End With

            End If

            ' The label is written after the accept or revert decision, so it shows the value that
            ' was kept, not the rejected one.
            lblPhy(Number).Text = "Phy : " & hscPhy(Number).Value


            ' Check runs after every move, accepted or rejected.
            Check()
        Catch ex As Exception
            ' Any failure, such as a name prefix that yields no bars, an index past the array, or
            ' a null record, skips the label update and Check for this move.
            CatchError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The handlers only translate the bar that raised the event into its line number. All the
    ''' checking happens in the shared routine.
    ''' </summary>
    Private Sub hsc44Phy1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44Phy1.ValueChanged
        hsc44Phy(1)
    End Sub
    Private Sub hsc44Phy2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44Phy2.ValueChanged
        hsc44Phy(2)
    End Sub

    ''' <summary>
    ''' Handles a move of DF bar Number in the four-on-four trio group and stores it in column 2 of
    ''' int44TrioPlan, under the same total of 5 as the Phy and OF bars.
    ''' </summary>
    Private Sub hsc44DF(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblDF() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage3, "hsc44Phy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage3, "hsc44OF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage3, "hsc44DF", ""), HScrollBar())
            lblDF = CType(getControlArrayTab(TabPage3, "lbl44DF", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    ' For example, with Phy at 3 and OF at 1, moving DF to 1 totals 5 and is kept,
                    ' while moving it to 2 totals 6 and snaps back to the stored column 2 value.
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44TrioPlan(Number, 2) = hscDF(Number).Value
                    Else
                        ' Restoring the value re-enters this routine through the DF handler, as
                        ' described for the Phy bar.
                        hscDF(Number).Value = .int44TrioPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44TrioPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .int44TrioPlan(Number, 2)
                    End If
                End With

            End If

            ' Shows the kept value. After a revert it is the value read back from column 2.
            lblDF(Number).Text = "DF : " & hscDF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hsc44DF1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DF1.ValueChanged
        hsc44DF(1)
    End Sub

    Private Sub hsc44DF2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DF2.ValueChanged
        hsc44DF(2)
    End Sub


    ''' <summary>
    ''' Handles a move of OF bar Number in the four-on-four trio group and stores it in column 3 of
    ''' int44TrioPlan, so the OF value lives in the last column even though it is summed second.
    ''' </summary>
    Private Sub hsc44OF(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblOF() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage3, "hsc44Phy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage3, "hsc44OF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage3, "hsc44DF", ""), HScrollBar())
            lblOF = CType(getControlArrayTab(TabPage3, "lbl44OF", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' The same three-bar total of 5 applies whichever of the three bars moved.
                    ' Raising one bar can therefore be blocked by values already set on the other
                    ' two.
                    If i <= 5 Then
                        .int44TrioPlan(Number, 3) = hscOF(Number).Value
                    Else
                        ' The stored column 3 value is assumed to already fit within the limit, so
                        ' the nested call this revert triggers accepts it.
                        hscOF(Number).Value = .int44TrioPlan(Number, 3)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44TrioPlan(Number, 3) = hscOF(Number).Value
                    Else
                        hscOF(Number).Value = .int44TrioPlan(Number, 3)
                    End If
                End With

            End If

            lblOF(Number).Text = "OF : " & hscOF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hsc44OF1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44OF1.ValueChanged
        hsc44OF(1)
    End Sub

    Private Sub hsc44OF2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44OF2.ValueChanged
        hsc44OF(2)
    End Sub

    ''' <summary>
    ''' Handles a move of Time % bar Number for the four-on-four trio lines and stores it in
    ''' int44TrioTime(Number). Unlike the plan bars, the limit spans both lines.
    ''' </summary>
    Private Sub hsc44TimePCT(Number As Short)
        Dim hsc() As HScrollBar
        Dim lbl() As Label
        Dim i As Short

        Try
            hsc = CType(getControlArrayTab(TabPage3, "hsc44TimePCT", ""), HScrollBar())
            lbl = CType(getControlArrayTab(TabPage3, "lbl44TimePCT", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    ' Both bars are always summed, whichever one moved. For example, with bar 1 at
                    ' 60, moving bar 2 to 40 gives 100 and is kept, while moving it to 45 gives
                    ' 105 and it returns to its stored value.
                    i += hsc(1).Value
                    i += hsc(2).Value

                    ' The limit is 100, not the 5 used by the plan bars. The total may also come
                    ' out below 100, since no rule here makes the two bars fill it.
                    If i <= 100 Then
                        .int44TrioTime(Number) = hsc(Number).Value
                    Else
                        ' Reverting raises ValueChanged on this bar again, so the routine re-runs
                        ' with the stored time value.
                        hsc(Number).Value = .int44TrioTime(Number)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hsc(1).Value
                    i += hsc(2).Value

                    If i <= 100 Then
                        .int44TrioTime(Number) = hsc(Number).Value
                    Else
                        hsc(Number).Value = .int44TrioTime(Number)
                    End If
                End With

            End If

            ' The label shows the kept value of the bar that moved. The other bar's label is left
            ' unchanged.
            lbl(Number).Text = "Time % : " & hsc(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The time handlers follow the same pattern, passing their bar number through unchanged.
    ''' </summary>
    Private Sub hsc44TimePCT1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44TimePCT1.ValueChanged
        hsc44TimePCT(1)
    End Sub

    Private Sub hsc44TimePCT2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44TimePCT2.ValueChanged
        hsc44TimePCT(2)
    End Sub

    ''' <summary>
    ''' Handles a move of Phy bar Number in the four-on-four duo group, which has its own
    ''' DefensePhy, DefenseOF and DefenseDF bars. It stores the value in column 1 of int44DuoPlan,
    ''' separately from the trio values.
    ''' </summary>
    Private Sub hsc44DefensePhy(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblPhy() As Label
        Dim i As Short

        Try
            ' The duo group uses the hsc44Defense prefixes, so its limit of 5 is counted only over
            ' its own three bars and never mixes with the trio bars on the same tab.
            hscPhy = CType(getControlArrayTab(TabPage3, "hsc44DefensePhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage3, "hsc44DefenseOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage3, "hsc44DefenseDF", ""), HScrollBar())
            lblPhy = CType(getControlArrayTab(TabPage3, "lbl44DefensePhy", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' For example, with DefenseOF at 2 and DefenseDF at 2, DefensePhy may be 0 or
                    ' 1, and any higher value reverts to the stored column 1 value.
                    If i <= 5 Then
                        .int44DuoPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        ' The revert writes the bar, which fires its ValueChanged handler again
                        ' and re-enters this routine.
                        hscPhy(Number).Value = .int44DuoPlan(Number, 1)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44DuoPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .int44DuoPlan(Number, 1)
                    End If
                End With

            End If

            ' The label shows the Phy value that was kept after the check.
            lblPhy(Number).Text = "Phy : " & hscPhy(Number).Value


            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hsc44DefensePhy1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefensePhy1.ValueChanged
        hsc44DefensePhy(1)
    End Sub

    Private Sub hsc44DefensePhy2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefensePhy2.ValueChanged
        hsc44DefensePhy(2)
    End Sub


    ''' <summary>
    ''' Handles a move of the duo DF bar and stores it in column 2 of int44DuoPlan, the same column
    ''' layout as the trio plan.
    ''' </summary>
    Private Sub hsc44DefenseDF(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblDF() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage3, "hsc44DefensePhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage3, "hsc44DefenseOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage3, "hsc44DefenseDF", ""), HScrollBar())
            lblDF = CType(getControlArrayTab(TabPage3, "lbl44DefenseDF", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' The moved bar counts with its new value, while its two partners count with
                    ' their current bar values, not the stored plan values.
                    If i <= 5 Then
                        .int44DuoPlan(Number, 2) = hscDF(Number).Value
                    Else
                        ' Restores the stored column 2 value and triggers a nested run of this
                        ' routine through the DefenseDF handler.
                        hscDF(Number).Value = .int44DuoPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44DuoPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .int44DuoPlan(Number, 2)
                    End If
                End With

            End If

            ' The label shows the DF value that was kept after the check.
            lblDF(Number).Text = "DF : " & hscDF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hsc44DefenseDF1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefenseDF1.ValueChanged
        hsc44DefenseDF(1)
    End Sub

    Private Sub hsc44DefenseDF2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefenseDF2.ValueChanged
        hsc44DefenseDF(2)
    End Sub

    ''' <summary>
    ''' Handles a move of the duo OF bar and stores it in column 3 of int44DuoPlan.
    ''' </summary>
    Private Sub hsc44DefenseOF(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblOF() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage3, "hsc44DefensePhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage3, "hsc44DefenseOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage3, "hsc44DefenseDF", ""), HScrollBar())
            lblOF = CType(getControlArrayTab(TabPage3, "lbl44DefenseOF", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' For example, with DefensePhy at 1 and DefenseDF at 3, DefenseOF can reach 1
                    ' and a move to 2 is rejected.
                    If i <= 5 Then
                        .int44DuoPlan(Number, 3) = hscOF(Number).Value
                    Else
                        ' Restores the stored column 3 value, which re-enters this routine once
                        ' through ValueChanged.
                        hscOF(Number).Value = .int44DuoPlan(Number, 3)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .int44DuoPlan(Number, 3) = hscOF(Number).Value
                    Else
                        hscOF(Number).Value = .int44DuoPlan(Number, 3)
                    End If
                End With

            End If

            ' The label shows the OF value that was kept after the check.
            lblOF(Number).Text = "OF : " & hscOF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hsc44DefenseOF1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefenseOF1.ValueChanged
        hsc44DefenseOF(1)
    End Sub

    Private Sub hsc44DefenseOF2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefenseOF2.ValueChanged
        hsc44DefenseOF(2)
    End Sub

    ''' <summary>
    ''' Handles the duo Time % bars and stores the kept value in int44DuoTime(Number), using the
    ''' same shared limit of 100 across both bars.
    ''' </summary>
    Private Sub hsc44DefenseTimePCT(Number As Short)
        Dim hsc() As HScrollBar
        Dim lbl() As Label
        Dim i As Short

        Try
            hsc = CType(getControlArrayTab(TabPage3, "hsc44DefenseTimePCT", ""), HScrollBar())
            lbl = CType(getControlArrayTab(TabPage3, "lbl44DefenseTimePCT", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    ' Only the duo time bars are summed here. The trio time bars on the same tab
                    ' have their own separate 100.
                    i += hsc(1).Value
                    i += hsc(2).Value

                    If i <= 100 Then
                        .int44DuoTime(Number) = hsc(Number).Value
                    Else
                        ' Reverting to int44DuoTime(Number) re-raises ValueChanged, so this
                        ' routine re-runs with that value.
                        hsc(Number).Value = .int44DuoTime(Number)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hsc(1).Value
                    i += hsc(2).Value

                    If i <= 100 Then
                        .int44DuoTime(Number) = hsc(Number).Value
                    Else
                        hsc(Number).Value = .int44DuoTime(Number)
                    End If
                End With

            End If

            ' The label shows the time value that was kept after the check.
            lbl(Number).Text = "Time % : " & hsc(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hsc44DefenseTimePCT1_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefenseTimePCT1.ValueChanged
        hsc44DefenseTimePCT(1)
    End Sub

    Private Sub hsc44DefenseTimePCT2_ValueChanged(sender As Object, e As EventArgs) Handles hsc44DefenseTimePCT2.ValueChanged
        hsc44DefenseTimePCT(2)
    End Sub

    ''' <summary>
    ''' Handles a move of penalty-kill Phy bar Number on TabPage4 and stores it in column 1 of row
    ''' Number of intPKTrioPlan. This is the same rule as the four-on-four trio routine, applied to
    ''' a different tab, prefix and array.
    ''' </summary>
    Private Sub hscPKPhy(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblPhy() As Label
        Dim i As Short

        Try
            ' Every penalty-kill lookup uses TabPage4. Pointing one of them at the other tab would
            ' mix bars from both situations in the sum.
            hscPhy = CType(getControlArrayTab(TabPage4, "hscPKPhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage4, "hscPKOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage4, "hscPKDF", ""), HScrollBar())
            lblPhy = CType(getControlArrayTab(TabPage4, "lblPKPhy", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' For example, with PKOF at 0 and PKDF at 4, PKPhy can be at most 1.
                    If i <= 5 Then
                        .intPKTrioPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        ' The revert reads back column 1 and re-enters this routine through the
                        ' bar's ValueChanged handler.
                        hscPhy(Number).Value = .intPKTrioPlan(Number, 1)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .intPKTrioPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .intPKTrioPlan(Number, 1)
                    End If
                End With

            End If

            ' The label shows the Phy value that was kept after the check.
            lblPhy(Number).Text = "Phy : " & hscPhy(Number).Value


            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hscPKPhy1_ValueChanged(sender As Object, e As EventArgs) Handles hscPKPhy1.ValueChanged
        hscPKPhy(1)
    End Sub

    Private Sub hscPKPhy2_ValueChanged(sender As Object, e As EventArgs) Handles hscPKPhy2.ValueChanged
        hscPKPhy(2)
    End Sub

    ''' <summary>
    ''' Handles a move of penalty-kill DF bar Number and stores it in column 2 of intPKTrioPlan.
    ''' </summary>
    Private Sub hscPKDF(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblDF() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage4, "hscPKPhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage4, "hscPKOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage4, "hscPKDF", ""), HScrollBar())
            lblDF = CType(getControlArrayTab(TabPage4, "lblPKDF", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' The moved DF bar is summed with the current PKPhy and PKOF bars of the same
                    ' line. A total of 6 or more sends it back to the stored value.
                    If i <= 5 Then
                        .intPKTrioPlan(Number, 2) = hscDF(Number).Value
                    Else
                        ' Restores the stored column 2 value, which re-runs this routine through
                        ' ValueChanged.
                        hscDF(Number).Value = .intPKTrioPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .intPKTrioPlan(Number, 2) = hscDF(Number).Value
                    Else
                        hscDF(Number).Value = .intPKTrioPlan(Number, 2)
                    End If
                End With

            End If

            ' The label shows the DF value that was kept after the check.
            lblDF(Number).Text = "DF : " & hscDF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hscPKDF1_ValueChanged(sender As Object, e As EventArgs) Handles hscPKDF1.ValueChanged
        hscPKDF(1)
    End Sub

    Private Sub hscPKDF2_ValueChanged(sender As Object, e As EventArgs) Handles hscPKDF2.ValueChanged
        hscPKDF(2)
    End Sub

    ''' <summary>
    ''' Handles a move of penalty-kill OF bar Number and stores it in column 3 of intPKTrioPlan.
    ''' </summary>
    Private Sub hscPKOF(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblOF() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage4, "hscPKPhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage4, "hscPKOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage4, "hscPKDF", ""), HScrollBar())
            lblOF = CType(getControlArrayTab(TabPage4, "lblPKOF", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' For example, with PKPhy at 2 and PKDF at 2, an OF value of 1 totals 5 and is
                    ' stored, while 2 is rejected.
                    If i <= 5 Then
                        .intPKTrioPlan(Number, 3) = hscOF(Number).Value
                    Else
                        ' Restores the stored column 3 value, which re-runs this routine through
                        ' ValueChanged.
                        hscOF(Number).Value = .intPKTrioPlan(Number, 3)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .intPKTrioPlan(Number, 3) = hscOF(Number).Value
                    Else
                        hscOF(Number).Value = .intPKTrioPlan(Number, 3)
                    End If
                End With

            End If

            ' The label shows the OF value that was kept after the check.
            lblOF(Number).Text = "OF : " & hscOF(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hscPKOF1_ValueChanged(sender As Object, e As EventArgs) Handles hscPKOF1.ValueChanged
        hscPKOF(1)
    End Sub

    Private Sub hscPKOF2_ValueChanged(sender As Object, e As EventArgs) Handles hscPKOF2.ValueChanged
        hscPKOF(2)
    End Sub

    ''' <summary>
    ''' Handles the penalty-kill trio Time % bars and stores the kept value in
    ''' intPKTrioTime(Number), with both bars together limited to 100.
    ''' </summary>
    Private Sub hscPKTimePCT(Number As Short)
        Dim hsc() As HScrollBar
        Dim lbl() As Label
        Dim i As Short

        Try
            hsc = CType(getControlArrayTab(TabPage4, "hscPKTimePCT", ""), HScrollBar())
            lbl = CType(getControlArrayTab(TabPage4, "lblPKTimePCT", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    ' Both bars are summed whichever one moved. For example, 70 and 30 is
                    ' accepted, and then raising bar 1 to 75 gives 105 and returns it to 70.
                    i += hsc(1).Value
                    i += hsc(2).Value

                    If i <= 100 Then
                        .intPKTrioTime(Number) = hsc(Number).Value
                    Else
                        ' The revert re-raises ValueChanged, so this routine runs again with the
                        ' stored time value.
                        hsc(Number).Value = .intPKTrioTime(Number)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hsc(1).Value
                    i += hsc(2).Value

                    If i <= 100 Then
                        .intPKTrioTime(Number) = hsc(Number).Value
                    Else
                        hsc(Number).Value = .intPKTrioTime(Number)
                    End If
                End With

            End If

            ' The label shows the time value that was kept after the check.
            lbl(Number).Text = "Time % : " & hsc(Number).Value
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Private Sub hscPKTimePCT1_ValueChanged(sender As Object, e As EventArgs) Handles hscPKTimePCT1.ValueChanged
        hscPKTimePCT(1)
    End Sub

    Private Sub hscPKTimePCT2_ValueChanged(sender As Object, e As EventArgs) Handles hscPKTimePCT2.ValueChanged
        hscPKTimePCT(2)
    End Sub


    ''' <summary>
    ''' Handles a move of the penalty-kill duo Phy bar and stores it in column 1 of row Number of
    ''' intPKDuoPlan. The group is checked only against its own PKDefense bars, with the same limit
    ''' of 5.
    ''' </summary>
    Private Sub hscPKDefensePhy(Number As Short)
        Dim hscPhy() As HScrollBar
        Dim hscOF() As HScrollBar
        Dim hscDF() As HScrollBar
        Dim lblPhy() As Label
        Dim i As Short

        Try
            hscPhy = CType(getControlArrayTab(TabPage4, "hscPKDefensePhy", ""), HScrollBar())
            hscOF = CType(getControlArrayTab(TabPage4, "hscPKDefenseOF", ""), HScrollBar())
            hscDF = CType(getControlArrayTab(TabPage4, "hscPKDefenseDF", ""), HScrollBar())
            lblPhy = CType(getControlArrayTab(TabPage4, "lblPKDefensePhy", ""), Label())

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    ' For example, with PKDefenseOF at 1 and PKDefenseDF at 1, PKDefensePhy may go
                    ' up to 3, and 4 or more reverts to the stored value.
                    If i <= 5 Then
                        .intPKDuoPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        ' Writing the stored value back to the bar raises its ValueChanged again,
                        ' so any handler wired to it runs once more with that value.
                        hscPhy(Number).Value = .intPKDuoPlan(Number, 1)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    i += hscPhy(Number).Value
                    i += hscOF(Number).Value
                    i += hscDF(Number).Value

                    If i <= 5 Then
                        .intPKDuoPlan(Number, 1) = hscPhy(Number).Value
                    Else
                        hscPhy(Number).Value = .intPKDuoPlan(Number, 1)
                    End If
                End With

            End If

            ' The label shows the Phy value that was kept after the check.
            lblPhy(Number).Text = "Phy : " & hscPhy(Number).Value


            ' As in the other routines, Check runs after both accepted and rejected moves.
            Check()
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

End Class
