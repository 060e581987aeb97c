Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the OF bar of normal defense slot Number (1 to 4 from its handlers). The Phy, OF and
    ''' DF bars of that slot may total at most 5, and an accepted OF value is kept in column 3 of
    ''' intNormalDuoPlan.
    ''' </summary>
    Private Sub hscDefenseOF(ByVal Number As Short)

        Try
            ' Each lookup gathers one name family of bars on TabPage1 into an array indexed
            ' directly by Number. The local array has the same name as this Sub, so
            ' hscDefenseOF(Number) below reads that array rather than calling the Sub.
            Dim hscDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefensePhy", "")
            Dim hscDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefenseOF", "")
            Dim hscDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefenseDF", "")
            Dim lblDefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefenseOF", "")

            ' Temp starts at 0 on every call and collects the current total of the slot's three
            ' bars, read from the controls rather than from the stored record.
            Dim Temp As Short

            If booPro = True Then
                ' The With block only decides which record receives an accepted value; the total
                ' being checked comes from the bars themselves.
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscDefensePhy(Number).Value
                    Temp += hscDefenseOF(Number).Value
                    Temp += hscDefenseDF(Number).Value
                    ' Example: Phy 2, OF 1 and DF 1 give 4, so OF 1 is stored. Moving OF to 3
                    ' gives 6, so the else branch restores the last stored OF instead.
                    If Temp <= 5 Then
                        .intNormalDuoPlan(Number, 3) = hscDefenseOF(Number).Value
                    Else
                        ' Writing Value back raises ValueChanged again, so this Sub runs once more
                        ' with the restored value. Unlike the normal defense time bars, no booLoad
                        ' guard wraps this assignment.
                        hscDefenseOF(Number).Value = .intNormalDuoPlan(Number, 3)
                    End If
                End With
            Else
                ' The farm record goes through the same check, so both records follow the same cap
                ' of 5 per slot.
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscDefensePhy(Number).Value
                    Temp += hscDefenseOF(Number).Value
                    Temp += hscDefenseDF(Number).Value
                    If Temp <= 5 Then
                        .intNormalDuoPlan(Number, 3) = hscDefenseOF(Number).Value
                    Else
                        hscDefenseOF(Number).Value = .intNormalDuoPlan(Number, 3)
                    End If
                End With
            End If
            ' The label is refreshed after either branch, so it shows what the bar now holds,
            ' whether the move was accepted or rolled back.
            lblDefenseOF(Number).Text = "OF : " & hscDefenseOF(Number).Value
            ' Check runs after every pass through this Sub, including passes that only rolled a
            ' bar back.
            Call Check()
        Catch ex As Exception
            ' Exceptions are passed to CatchError rather than escaping the ValueChanged event.
            Call CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each handler only maps its bar to a slot number; hscDefenseOF1 to hscDefenseOF4 feed slots 1
    ''' to 4 of the shared Sub.
    ''' </summary>
    Private Sub hscDefenseOF1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseOF1.ValueChanged
        Call hscDefenseOF(1)
    End Sub

    Private Sub hscDefenseOF2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseOF2.ValueChanged
        Call hscDefenseOF(2)
    End Sub

    Private Sub hscDefenseOF3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseOF3.ValueChanged
        Call hscDefenseOF(3)
    End Sub

    Private Sub hscDefenseOF4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseOF4.ValueChanged
        Call hscDefenseOF(4)
    End Sub

    ''' <summary>
    ''' Handles the time bar of normal defense line Number. The four time bars together may total at
    ''' most 100, and an accepted value goes to intNormalDuoTime(Number). Its handlers call it only
    ''' after their line-ordering check has passed.
    ''' </summary>
    Private Sub hscDefenseTimePCT(ByVal Number As Short)

        Try
            ' Only the time bars and their labels are fetched, because this cap spans all four
            ' lines rather than one slot's Phy, OF and DF.
            Dim hscDefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefenseTimePCT", "")
            Dim lblDefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefenseTimePCT", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    ' All four bars are summed whatever Number is, since the cap covers the whole
                    ' set. For example, 40, 30, 20 and 15 make 105, so the bar just moved is
                    ' rolled back.
                    Temp += hscDefenseTimePCT(1).Value
                    Temp += hscDefenseTimePCT(2).Value
                    Temp += hscDefenseTimePCT(3).Value
                    Temp += hscDefenseTimePCT(4).Value
                    If Temp <= 100 Then
                        .intNormalDuoTime(Number) = hscDefenseTimePCT(Number).Value
                    Else
                        ' booLoad is raised around the rollback, so the ValueChanged this
                        ' assignment fires stops at the handler's first line. Without it, the
                        ' handler would re-run the order check and this Sub.
                        booLoad = True
                        hscDefenseTimePCT(Number).Value = .intNormalDuoTime(Number)
                        booLoad = False
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscDefenseTimePCT(1).Value
                    Temp += hscDefenseTimePCT(2).Value
                    Temp += hscDefenseTimePCT(3).Value
                    Temp += hscDefenseTimePCT(4).Value
                    If Temp <= 100 Then
                        .intNormalDuoTime(Number) = hscDefenseTimePCT(Number).Value
                    Else
                        booLoad = True
                        hscDefenseTimePCT(Number).Value = .intNormalDuoTime(Number)
                        booLoad = False
                    End If
                End With
            End If
            ' This runs after either branch, so a rolled-back bar still shows its restored value
            ' and Check still runs.
            lblDefenseTimePCT(Number).Text = "Time % : " & hscDefenseTimePCT(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub hscDefenseTimePCT1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseTimePCT1.ValueChanged
        ' booLoad is True while code is setting bar values, so changes made by code skip
        ' validation and storage here.
        If booLoad = True Then Exit Sub

        If hscDefenseTimePCT1.Value < hscDefenseTimePCT2.Value Then
            ' The flag stays raised until after MsgE, so the restore assignment cannot re-enter
            ' this handler while the message is open.
            booLoad = True
            If booPro = True Then
                hscDefenseTimePCT1.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalDuoTime(1)
            Else
                hscDefenseTimePCT1.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuoTime(1)
            End If
            Call MsgE("Normal Defense Lines 1 Time can’t be smaller than Normal Defense Line 2 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            ' The total cap of 100 is applied only once the ordering holds.
            Call hscDefenseTimePCT(1)
        End If
    End Sub

    Private Sub hscDefenseTimePCT2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseTimePCT2.ValueChanged
        If booLoad = True Then Exit Sub

        If hscDefenseTimePCT2.Value < hscDefenseTimePCT3.Value Then
            booLoad = True
            If booPro = True Then
                hscDefenseTimePCT2.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalDuoTime(2)
            Else
                hscDefenseTimePCT2.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuoTime(2)
            End If
            Call MsgE("Normal Defense Lines 2 Time can’t be smaller than Normal Defense Line 3 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        ElseIf hscDefenseTimePCT2.Value > hscDefenseTimePCT1.Value Then
            booLoad = True
            If booPro = True Then
                hscDefenseTimePCT2.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalDuoTime(2)
            Else
                hscDefenseTimePCT2.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuoTime(2)
            End If
            Call MsgE("Normal Defense Lines 2 Time can’t be bigger than Normal Defense Line 1 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            Call hscDefenseTimePCT(2)
        End If
    End Sub

    Private Sub hscDefenseTimePCT3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseTimePCT3.ValueChanged
        If booLoad = True Then Exit Sub

        If hscDefenseTimePCT3.Value < hscDefenseTimePCT4.Value Then
            booLoad = True
            If booPro = True Then
                hscDefenseTimePCT3.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalDuoTime(3)
            Else
                hscDefenseTimePCT3.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuoTime(3)
            End If
            Call MsgE("Normal Defense Lines 3 Time can’t be smaller than Normal Defense Line 4 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        ElseIf hscDefenseTimePCT3.Value > hscDefenseTimePCT2.Value Then
            booLoad = True
            If booPro = True Then
                hscDefenseTimePCT3.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalDuoTime(3)
            Else
                hscDefenseTimePCT3.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuoTime(3)
            End If
            Call MsgE("Normal Defense Lines 3 Time can’t be bigger than Normal Defense Line 2 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            Call hscDefenseTimePCT(3)
        End If
    End Sub

    Private Sub hscDefenseTimePCT4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscDefenseTimePCT4.ValueChanged
        If booLoad = True Then Exit Sub

        If hscDefenseTimePCT4.Value > hscDefenseTimePCT3.Value Then
            booLoad = True
            If booPro = True Then
                hscDefenseTimePCT4.Value = udtTeam(intTeamSelect).udtLine(intDay).intNormalDuoTime(4)
            Else
                hscDefenseTimePCT4.Value = udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intNormalDuoTime(4)
            End If
            Call MsgE("Normal Defense Lines 4 Time can’t be bigger than Normal Defense Line 3 Time", MessageBoxIcon.Exclamation)
            booLoad = False
        Else
            Call hscDefenseTimePCT(4)
        End If
    End Sub

    ''' <summary>
    ''' Handles the Phy bar of power play trio slot Number (1 or 2 from its handlers) on TabPage2.
    ''' Phy, OF and DF of the slot share a cap of 5, and Phy is kept in column 1 of intPPTrioPlan.
    ''' </summary>
    Private Sub hscPPPhy(ByVal Number As Short)
        Try

            Dim hscPPPhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPPhy", "")
            Dim hscPPOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPOF", "")
            Dim hscPPDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDF", "")
            Dim lblPPPhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPPhy", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPPhy(Number).Value
                    Temp += hscPPOF(Number).Value
                    Temp += hscPPDF(Number).Value
                    If Temp <= 5 Then
                        ' Column 1 of intPPTrioPlan holds Phy; hscPPDF uses column 2 and hscPPOF
                        ' column 3. The duo plans use the same column layout.
                        .intPPTrioPlan(Number, 1) = hscPPPhy(Number).Value
                    Else
                        ' Assigning the stored value raises ValueChanged, which calls this Sub
                        ' again with the restored Phy.
                        hscPPPhy(Number).Value = .intPPTrioPlan(Number, 1)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPPhy(Number).Value
                    Temp += hscPPOF(Number).Value
                    Temp += hscPPDF(Number).Value
                    If Temp <= 5 Then
                        .intPPTrioPlan(Number, 1) = hscPPPhy(Number).Value
                    Else
                        hscPPPhy(Number).Value = .intPPTrioPlan(Number, 1)
                    End If
                End With
            End If
            lblPPPhy(Number).Text = "Phy : " & hscPPPhy(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The power play handlers have no booLoad check, so bar values set by code also go through the
    ''' cap check and store step.
    ''' </summary>
    Private Sub hscPPPhy1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPPhy1.ValueChanged
        Call hscPPPhy(1)
    End Sub

    Private Sub hscPPPhy2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPPhy2.ValueChanged
        Call hscPPPhy(2)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as hscPPPhy for the trio DF bar, which is stored in column 2 of
    ''' intPPTrioPlan.
    ''' </summary>
    Private Sub hscPPDF(ByVal Number As Short)

        Try
            Dim hscPPPhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPPhy", "")
            Dim hscPPOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPOF", "")
            Dim hscPPDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDF", "")
            Dim lblPPDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDF", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPPhy(Number).Value
                    Temp += hscPPOF(Number).Value
                    Temp += hscPPDF(Number).Value
                    If Temp <= 5 Then
                        ' Example: Phy 1, OF 2 and DF 2 total 5, so the value is kept. Raising DF
                        ' to 3 makes 6, and the stored DF is restored.
                        .intPPTrioPlan(Number, 2) = hscPPDF(Number).Value
                    Else
                        hscPPDF(Number).Value = .intPPTrioPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPPhy(Number).Value
                    Temp += hscPPOF(Number).Value
                    Temp += hscPPDF(Number).Value
                    If Temp <= 5 Then
                        .intPPTrioPlan(Number, 2) = hscPPDF(Number).Value
                    Else
                        hscPPDF(Number).Value = .intPPTrioPlan(Number, 2)
                    End If
                End With
            End If
            lblPPDF(Number).Text = "DF : " & hscPPDF(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub hscPPDF1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDF1.ValueChanged
        Call hscPPDF(1)
    End Sub

    Private Sub hscPPDF2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDF2.ValueChanged
        Call hscPPDF(2)
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the trio OF bar, which is stored in column 3 of intPPTrioPlan.
    ''' </summary>
    Private Sub hscPPOF(ByVal Number As Short)

        Try
            Dim hscPPPhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPPhy", "")
            Dim hscPPOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPOF", "")
            Dim hscPPDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDF", "")
            Dim lblPPOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPOF", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPPhy(Number).Value
                    Temp += hscPPOF(Number).Value
                    Temp += hscPPDF(Number).Value
                    If Temp <= 5 Then
                        ' The total here includes the just-moved OF, so an OF change is accepted
                        ' only while Phy + OF + DF for this slot stays at 5 or below.
                        .intPPTrioPlan(Number, 3) = hscPPOF(Number).Value
                    Else
                        hscPPOF(Number).Value = .intPPTrioPlan(Number, 3)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPPhy(Number).Value
                    Temp += hscPPOF(Number).Value
                    Temp += hscPPDF(Number).Value
                    If Temp <= 5 Then
                        .intPPTrioPlan(Number, 3) = hscPPOF(Number).Value
                    Else
                        hscPPOF(Number).Value = .intPPTrioPlan(Number, 3)
                    End If
                End With
            End If
            lblPPOF(Number).Text = "OF : " & hscPPOF(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub hscPPOF1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPOF1.ValueChanged
        Call hscPPOF(1)
    End Sub

    Private Sub hscPPOF2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPOF2.ValueChanged
        Call hscPPOF(2)
    End Sub

    ''' <summary>
    ''' Handles the two power play trio time bars, whose sum may be at most 100; an accepted value
    ''' is stored in intPPTrioTime(Number). Unlike the normal defense times, no ordering rule links
    ''' the two bars.
    ''' </summary>
    Private Sub hscPPTimePCT(ByVal Number As Short)

        Try
            Dim hscPPTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPTimePCT", "")
            Dim lblPPTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPTimePCT", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPTimePCT(1).Value
                    Temp += hscPPTimePCT(2).Value
                    ' Example: 60 and 45 total 105, so the moved bar returns to its stored time,
                    ' whereas 60 and 40 would be stored.
                    If Temp <= 100 Then
                        .intPPTrioTime(Number) = hscPPTimePCT(Number).Value
                    Else
                        ' No booLoad guard wraps this rollback, so the ValueChanged it raises
                        ' calls this Sub again with the restored value.
                        hscPPTimePCT(Number).Value = .intPPTrioTime(Number)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPTimePCT(1).Value
                    Temp += hscPPTimePCT(2).Value
                    If Temp <= 100 Then
                        .intPPTrioTime(Number) = hscPPTimePCT(Number).Value
                    Else
                        hscPPTimePCT(Number).Value = .intPPTrioTime(Number)
                    End If
                End With
            End If
            lblPPTimePCT(Number).Text = "Time % : " & hscPPTimePCT(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub hscPPTimePCT1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPTimePCT1.ValueChanged
        Call hscPPTimePCT(1)
    End Sub

    Private Sub hscPPTimePCT2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPTimePCT2.ValueChanged
        Call hscPPTimePCT(2)
    End Sub

    ''' <summary>
    ''' Handles the Phy bar of power play defense duo slot Number. Phy, OF and DF of the slot are
    ''' capped at 5 together, and Phy goes to column 1 of intPPDuoPlan.
    ''' </summary>
    Private Sub hscPPDefensePhy(ByVal Number As Short)

        Try
            Dim hscPPDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefensePhy", "")
            Dim hscPPDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseOF", "")
            Dim hscPPDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseDF", "")
            Dim lblPPDefensePhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefensePhy", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPDefensePhy(Number).Value
                    Temp += hscPPDefenseOF(Number).Value
                    Temp += hscPPDefenseDF(Number).Value
                    If Temp <= 5 Then
                        ' Only the bar that moved is written, so the other two columns keep
                        ' whatever was stored for them earlier.
                        .intPPDuoPlan(Number, 1) = hscPPDefensePhy(Number).Value
                    Else
                        hscPPDefensePhy(Number).Value = .intPPDuoPlan(Number, 1)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPDefensePhy(Number).Value
                    Temp += hscPPDefenseOF(Number).Value
                    Temp += hscPPDefenseDF(Number).Value
                    If Temp <= 5 Then
                        .intPPDuoPlan(Number, 1) = hscPPDefensePhy(Number).Value
                    Else
                        hscPPDefensePhy(Number).Value = .intPPDuoPlan(Number, 1)
                    End If
                End With
            End If
            lblPPDefensePhy(Number).Text = "Phy : " & hscPPDefensePhy(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause spells the name hscPPDefensePHY1 in upper case. VB names are not
    ''' case-sensitive, so this is the same bar as hscPPDefensePhy1.
    ''' </summary>
    Private Sub hscPPDefensePhy1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefensePHY1.ValueChanged
        Call hscPPDefensePhy(1)
    End Sub

    Private Sub hscPPDefensePhy2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefensePHY2.ValueChanged
        Call hscPPDefensePhy(2)
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the duo DF bar, which is stored in column 2 of intPPDuoPlan.
    ''' </summary>
    Private Sub hscPPDefenseDF(ByVal Number As Short)

        Try
            Dim hscPPDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefensePhy", "")
            Dim hscPPDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseOF", "")
            Dim hscPPDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseDF", "")
            Dim lblPPDefenseDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefenseDF", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPDefensePhy(Number).Value
                    Temp += hscPPDefenseOF(Number).Value
                    Temp += hscPPDefenseDF(Number).Value
                    If Temp <= 5 Then
                        ' Example: Phy 2, OF 2 and DF 1 make 5, so DF 1 is stored; DF 2 would make
                        ' 6 and be rolled back.
                        .intPPDuoPlan(Number, 2) = hscPPDefenseDF(Number).Value
                    Else
                        hscPPDefenseDF(Number).Value = .intPPDuoPlan(Number, 2)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPDefensePhy(Number).Value
                    Temp += hscPPDefenseOF(Number).Value
                    Temp += hscPPDefenseDF(Number).Value
                    If Temp <= 5 Then
                        .intPPDuoPlan(Number, 2) = hscPPDefenseDF(Number).Value
                    Else
                        hscPPDefenseDF(Number).Value = .intPPDuoPlan(Number, 2)
                    End If
                End With
            End If
            lblPPDefenseDF(Number).Text = "DF : " & hscPPDefenseDF(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub hscPPDefenseDF1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefenseDF1.ValueChanged
        Call hscPPDefenseDF(1)
    End Sub

    Private Sub hscPPDefenseDF2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefenseDF2.ValueChanged
        Call hscPPDefenseDF(2)
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the duo OF bar, which is stored in column 3 of intPPDuoPlan.
    ''' </summary>
    Private Sub hscPPDefenseOF(ByVal Number As Short)

        Try
            Dim hscPPDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefensePhy", "")
            Dim hscPPDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseOF", "")
            Dim hscPPDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseDF", "")
            Dim lblPPDefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefenseOF", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    Temp += hscPPDefensePhy(Number).Value
                    Temp += hscPPDefenseOF(Number).Value
                    Temp += hscPPDefenseDF(Number).Value
                    If Temp <= 5 Then
                        .intPPDuoPlan(Number, 3) = hscPPDefenseOF(Number).Value
                    Else
                        hscPPDefenseOF(Number).Value = .intPPDuoPlan(Number, 3)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPDefensePhy(Number).Value
                    Temp += hscPPDefenseOF(Number).Value
                    Temp += hscPPDefenseDF(Number).Value
                    If Temp <= 5 Then
                        .intPPDuoPlan(Number, 3) = hscPPDefenseOF(Number).Value
                    Else
                        hscPPDefenseOF(Number).Value = .intPPDuoPlan(Number, 3)
                    End If
                End With
            End If
            lblPPDefenseOF(Number).Text = "OF : " & hscPPDefenseOF(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub hscPPDefenseOF1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefenseOF1.ValueChanged
        Call hscPPDefenseOF(1)
    End Sub

    Private Sub hscPPDefenseOF2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefenseOF2.ValueChanged
        Call hscPPDefenseOF(2)
    End Sub

    ''' <summary>
    ''' Handles the two power play defense time bars, which share a cap of 100, and stores an
    ''' accepted value in intPPDuoTime(Number). No ordering is enforced between the two bars.
    ''' </summary>
    Private Sub hscPPDefenseTimePCT(ByVal Number As Short)

        Try
            Dim hscPPDefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseTimePCT", "")
            Dim lblPPDefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefenseTimePCT", "")

            Dim Temp As Short

            If booPro = True Then
                With udtTeam(intTeamSelect).udtLine(intDay)
                    ' Both bars are summed whichever one moved. For example, 70 and 35 give 105
                    ' and roll the moved bar back.
                    Temp += hscPPDefenseTimePCT(1).Value
                    Temp += hscPPDefenseTimePCT(2).Value
                    If Temp <= 100 Then
                        .intPPDuoTime(Number) = hscPPDefenseTimePCT(Number).Value
                    Else
                        ' The rollback fires ValueChanged again, and this Sub runs a second time
                        ' with the restored value before the label below is set.
                        hscPPDefenseTimePCT(Number).Value = .intPPDuoTime(Number)
                    End If
                End With
            Else
                With udtTeam(intTeamSelect).udtFarm.udtLine(intDay)
                    Temp += hscPPDefenseTimePCT(1).Value
                    Temp += hscPPDefenseTimePCT(2).Value
                    If Temp <= 100 Then
                        .intPPDuoTime(Number) = hscPPDefenseTimePCT(Number).Value
                    Else
                        hscPPDefenseTimePCT(Number).Value = .intPPDuoTime(Number)
                    End If
                End With
            End If
            lblPPDefenseTimePCT(Number).Text = "Time % : " & hscPPDefenseTimePCT(Number).Value
            Call Check()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bars 1 and 2 map straight to slots 1 and 2 of the shared Sub.
    ''' </summary>
    Private Sub hscPPDefenseTimePCT1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefenseTimePCT1.ValueChanged
        Call hscPPDefenseTimePCT(1)
    End Sub

    Private Sub hscPPDefenseTimePCT2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hscPPDefenseTimePCT2.ValueChanged
        Call hscPPDefenseTimePCT(2)
    End Sub

End Class
