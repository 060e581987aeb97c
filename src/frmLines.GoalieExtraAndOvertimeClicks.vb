' Handles clicks on the goalie, extra skater, penalty shot, overtime and last-minute labels of the
' lines form. Each click stores the player currently selected in the shared intPlayerSelect into
' one slot of team intTeamSelect's lines for day intDay, shows that player's name on the clicked
' label, then runs Check. booPro picks between the team's own lines and its farm lines. Selections
' from 10000 to 11000 are goalies at udtGoaler(selection - 10000), while selections from 0 to 9999
' index udtPlayer directly, so each handler ignores a selection of the other kind and a player
' must be selected before a label is clicked. Every handler hands exceptions to CatchError instead
' of letting them leave the event.
Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

#Region "Click Label"

    ''' <summary>
    ''' Sets the starting goalie of the selected team's line for the current day from the goalie
    ''' selection, and does nothing when the selection is a skater or nothing valid.
    ''' </summary>
    Private Sub lblStartGoaler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartGoaler.Click
        Try
            ' Both bounds are inclusive, so goalie indexes 0 through 1000 are accepted; skater ids
            ' below 10000 fall outside and the click is ignored.
            If intPlayerSelect >= 10000 And intPlayerSelect <= 11000 Then
                If booPro Then
                    ' The goalie index is the selection minus the 10000 offset; for example, a
                    ' selection of 10003 stores 3 and later shows udtGoaler(3).strName.
                    udtTeam(intTeamSelect).udtLine(intDay).intStartGoaler = intPlayerSelect - 10000
                Else
                    ' Same store, but into the farm team's line for the day, chosen when booPro is
                    ' False.
                    udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intStartGoaler = intPlayerSelect - 10000
                End If
                ' The label is updated only after the store, so if the store throws, CatchError
                ' runs and the label keeps its old name.
                lblStartGoaler.Text = udtGoaler(intPlayerSelect - 10000).strName
                ' Check runs last so it sees the line data that already holds the new goalie.
                Check()
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the starting goalie handler, writing intBackUpGoaler instead; nothing here
    ''' stops the same goalie from filling the starting, backup and third slots at once.
    ''' </summary>
    Private Sub lblBackupGoaler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackupGoaler.Click
        Try
            If intPlayerSelect >= 10000 And intPlayerSelect <= 11000 Then
                If booPro Then
                    udtTeam(intTeamSelect).udtLine(intDay).intBackUpGoaler = intPlayerSelect - 10000
                Else
                    udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intBackUpGoaler = intPlayerSelect - 10000
                End If
                lblBackupGoaler.Text = udtGoaler(intPlayerSelect - 10000).strName
                Check()
            End If

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow again for intThirdGoaler, with the same 10000 offset and range.
    ''' </summary>
    Private Sub lblThirdGoaler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblThirdGoaler.Click
        Try
            If intPlayerSelect >= 10000 And intPlayerSelect <= 11000 Then
                If booPro Then
                    udtTeam(intTeamSelect).udtLine(intDay).intThirdGoaler = intPlayerSelect - 10000
                Else
                    udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intThirdGoaler = intPlayerSelect - 10000
                End If
                lblThirdGoaler.Text = udtGoaler(intPlayerSelect - 10000).strName
                Check()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared body for the six extra forward labels; number is the slot index passed by each click
    ''' handler and is used both as the array index into intExtraForward and as the index into the
    ''' label array.
    ''' </summary>
    Private Sub lblExtraForward(ByVal number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
                ' The skater is accepted only if at least one of its position flags 1, 2 or 3 is
                ' set; otherwise the click is ignored and nothing changes.
                If udtPlayer(intPlayerSelect).booPos(1) Or udtPlayer(intPlayerSelect).booPos(2) Or udtPlayer(intPlayerSelect).booPos(3) Then
                    ' The label array is rebuilt from TabPage6 on each click, and the code relies
                    ' on element number being the label of slot number, so labels and slots must
                    ' keep the same order.
                    Dim labelArray As Label() = getControlArrayTab(Me.TabPage6, "lblExtraForward", "")
                    If booPro Then
                        ' Skater ids are stored as is, with no offset, unlike the goalie slots.
                        udtTeam(intTeamSelect).udtLine(intDay).intExtraForward(number) = intPlayerSelect
                    Else
                        udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intExtraForward(number) = intPlayerSelect
                    End If
                    ' If number is past the end of labelArray, the exception comes after the
                    ' store, so the line data keeps the new forward while the label and Check are
                    ' skipped.
                    labelArray(number).Text = udtPlayer(intPlayerSelect).strName

                    Check()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each of these handlers only forwards its fixed slot index, 0 to 5, to the shared routine.
    ''' </summary>
    Private Sub lblExtraForward0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraForward0.Click
        lblExtraForward(0)
    End Sub

    Private Sub lblExtraForward1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraForward1.Click
        lblExtraForward(1)
    End Sub

    Private Sub lblExtraForward2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraForward2.Click
        lblExtraForward(2)
    End Sub

    Private Sub lblExtraForward3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraForward3.Click
        lblExtraForward(3)
    End Sub

    Private Sub lblExtraForward4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraForward4.Click
        lblExtraForward(4)
    End Sub

    Private Sub lblExtraForward5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraForward5.Click
        lblExtraForward(5)
    End Sub

    ''' <summary>
    ''' Shared body for the six extra defense labels, working the same way as the forward routine
    ''' but writing intExtraDefense and reading the lblExtraDefense labels of TabPage6.
    ''' </summary>
    Private Sub lblExtraDefense(ByVal number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
                If udtPlayer(intPlayerSelect)(4) Then
                    Dim labelArray As Label() = getControlArrayTab(Me.TabPage6, "lblExtraDefense", "")
                    If booPro Then
                        udtTeam(intTeamSelect).udtLine(intDay).intExtraDefense(number) = intPlayerSelect
                    Else
                        udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intExtraDefense(number) = intPlayerSelect
                    End If
                    labelArray(number).Text = udtPlayer(intPlayerSelect).strName

                    Check()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Defense slots 0 to 5 map one to one to these handlers.
    ''' </summary>
    Private Sub lblExtraDefense0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraDefense0.Click
        lblExtraDefense(0)
    End Sub

    Private Sub lblExtraDefense1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraDefense1.Click
        lblExtraDefense(1)
    End Sub

    Private Sub lblExtraDefense2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraDefense2.Click
        lblExtraDefense(2)
    End Sub

    Private Sub lblExtraDefense3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraDefense3.Click
        lblExtraDefense(3)
    End Sub

    Private Sub lblExtraDefense4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraDefense4.Click
        lblExtraDefense(4)
    End Sub

    Private Sub lblExtraDefense5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraDefense5.Click
        lblExtraDefense(5)
    End Sub

    ''' <summary>
    ''' Shared body for the penalty shot labels; unlike the extra skater routines it applies no
    ''' position test, so any skater id from 0 to 9999 is accepted.
    ''' </summary>
    Private Sub lblPenaltyShot(ByVal number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then

                Dim labelArray As Label() = getControlArrayTab(Me.TabPage6, "lblPenaltyShot", "")
                If booPro Then
                    udtTeam(intTeamSelect).udtLine(intDay).intPenaltyShot(number) = intPlayerSelect
                Else
                    udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intPenaltyShot(number) = intPlayerSelect
                End If
                labelArray(number).Text = udtPlayer(intPlayerSelect).strName

                Check()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Penalty shot handlers pass slot numbers 1 to 5, so intPenaltyShot and the label array are
    ''' indexed from 1 here.
    ''' </summary>
    Private Sub lblPenaltyShot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPenaltyShot1.Click
        lblPenaltyShot(1)
    End Sub

    Private Sub lblPenaltyShot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPenaltyShot2.Click
        lblPenaltyShot(2)
    End Sub

    Private Sub lblPenaltyShot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPenaltyShot3.Click
        lblPenaltyShot(3)
    End Sub

    Private Sub lblPenaltyShot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPenaltyShot4.Click
        lblPenaltyShot(4)
    End Sub

    Private Sub lblPenaltyShot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPenaltyShot5.Click
        lblPenaltyShot(5)
    End Sub

    ''' <summary>
    ''' Shared body for the overtime forward labels, which live on TabPage9; like the penalty shot
    ''' routine it accepts any skater with no position test.
    ''' </summary>
    Private Sub lblOTForward(ByVal number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then

                Dim labelArray As Label() = getControlArrayTab(Me.TabPage9, "lblOTForward", "")
                If booPro Then
                    udtTeam(intTeamSelect).udtLine(intDay).intOTForward(number) = intPlayerSelect
                Else
                    udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intOTForward(number) = intPlayerSelect
                End If
                labelArray(number).Text = udtPlayer(intPlayerSelect).strName

                Check()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Overtime forward handlers pass slots 1 to 10.
    ''' </summary>
    Private Sub lblOTForward1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward1.Click
        lblOTForward(1)
    End Sub

    Private Sub lblOTForward2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward2.Click
        lblOTForward(2)
    End Sub

    Private Sub lblOTForward3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward3.Click
        lblOTForward(3)
    End Sub

    Private Sub lblOTForward4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward4.Click
        lblOTForward(4)
    End Sub

    Private Sub lblOTForward5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward5.Click
        lblOTForward(5)
    End Sub

    Private Sub lblOTForward6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward6.Click
        lblOTForward(6)
    End Sub

    Private Sub lblOTForward7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward7.Click
        lblOTForward(7)
    End Sub

    Private Sub lblOTForward8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward8.Click
        lblOTForward(8)
    End Sub

    Private Sub lblOTForward9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward9.Click
        lblOTForward(9)
    End Sub

    Private Sub lblOTForward10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTForward10.Click
        lblOTForward(10)
    End Sub

    ''' <summary>
    ''' Shared body for the overtime defense labels on TabPage9, with no position test and slots
    ''' passed by the handlers below.
    ''' </summary>
    Private Sub lblOTDefense(ByVal number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then

                Dim labelArray As Label() = getControlArrayTab(Me.TabPage9, "lblOTDefense", "")
                If booPro Then
                    udtTeam(intTeamSelect).udtLine(intDay).intOTDefense(number) = intPlayerSelect
                Else
                    udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intOTDefense(number) = intPlayerSelect
                End If
                labelArray(number).Text = udtPlayer(intPlayerSelect).strName

                Check()
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Overtime defense handlers pass slots 1 to 5.
    ''' </summary>
    Private Sub lblOTDefense1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTDefense1.Click
        lblOTDefense(1)
    End Sub

    Private Sub lblOTDefense2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTDefense2.Click
        lblOTDefense(2)
    End Sub

    Private Sub lblOTDefense3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTDefense3.Click
        lblOTDefense(3)
    End Sub

    Private Sub lblOTDefense4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTDefense4.Click
        lblOTDefense(4)
    End Sub

    Private Sub lblOTDefense5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOTDefense5.Click
        lblOTDefense(5)
    End Sub

    ''' <summary>
    ''' One label series on TabPage8 feeds two arrays: label numbers 1 to 3 go to intLastMinOffTrio
    ''' at the same index, and numbers above 3 go to intLastMinOffDuo at Number - 3.
    ''' </summary>
    Private Sub lblLastMinOff(ByVal Number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
                ' The split is at 3, so label 3 is still the last trio slot and label 4 is the
                ' first duo slot.
                If Number <= 3 Then
                    Dim labelArray As Label() = getControlArrayTab(Me.TabPage8, "lblLastMinOff", "")
                    If booPro Then
                        udtTeam(intTeamSelect).udtLine(intDay).intLastMinOffTrio(Number) = intPlayerSelect
                    Else
                        udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intLastMinOffTrio(Number) = intPlayerSelect
                    End If
                    labelArray(Number).Text = udtPlayer(intPlayerSelect).strName

                    Check()
                Else
                    Dim labelArray As Label() = getControlArrayTab(Me.TabPage8, "lblLastMinOff", "")
                    If booPro Then
                        ' Example: label 5 gives Number - 3 = 2, so the player lands in
                        ' intLastMinOffDuo(2), while labelArray(5) still gets the name because the
                        ' label index is not shifted.
                        udtTeam(intTeamSelect).udtLine(intDay).intLastMinOffDuo(CShort(Number - 3)) = intPlayerSelect
                    Else
                        udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intLastMinOffDuo(CShort(Number - 3)) = intPlayerSelect
                    End If
                    ' The label array keeps the unshifted Number in both branches, so the five
                    ' labels must keep their order 1 to 5 across the trio and duo groups.
                    labelArray(Number).Text = udtPlayer(intPlayerSelect).strName

                    Check()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub lblLastMinOff1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinOff1.Click
        lblLastMinOff(1)
    End Sub

    Private Sub lblLastMinOff2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinOff2.Click
        lblLastMinOff(2)
    End Sub

    Private Sub lblLastMinOff3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinOff3.Click
        lblLastMinOff(3)
    End Sub

    Private Sub lblLastMinOff4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinOff4.Click
        lblLastMinOff(4)
    End Sub

    Private Sub lblLastMinOff5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinOff5.Click
        lblLastMinOff(5)
    End Sub

    ''' <summary>
    ''' Mirrors the last-minute offensive routine for the defensive labels: labels 1 to 3 fill
    ''' intLastMinDefTrio and labels 4 and 5 fill intLastMinDefDuo at Number - 3.
    ''' </summary>
    Private Sub lblLastMinDef(ByVal Number As Short)
        Try
            If intPlayerSelect >= 0 And intPlayerSelect < 10000 Then
                If Number <= 3 Then
                    Dim labelArray As Label() = getControlArrayTab(Me.TabPage8, "lblLastMinDef", "")
                    If booPro Then
                        udtTeam(intTeamSelect).udtLine(intDay).intLastMinDefTrio(Number) = intPlayerSelect
                    Else
                        udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intLastMinDefTrio(Number) = intPlayerSelect
                    End If
                    labelArray(Number).Text = udtPlayer(intPlayerSelect).strName

                    Check()
                Else
                    Dim labelArray As Label() = getControlArrayTab(Me.TabPage8, "lblLastMinDef", "")
                    If booPro Then
                        ' Example: label 4 writes intLastMinDefDuo(1), the first duo slot.
                        udtTeam(intTeamSelect).udtLine(intDay).intLastMinDefDuo(CShort(Number - 3)) = intPlayerSelect
                    Else
                        udtTeam(intTeamSelect).udtFarm.udtLine(intDay).intLastMinDefDuo(CShort(Number - 3)) = intPlayerSelect
                    End If

                    labelArray(Number).Text = udtPlayer(intPlayerSelect).strName

                    Check()
                End If
            End If
        Catch ex As Exception
            CatchError(ex)
        End Try


    End Sub

    Private Sub lblLastMinDef1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinDef1.Click
        lblLastMinDef(1)
    End Sub

    Private Sub lblLastMinDef2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinDef2.Click
        lblLastMinDef(2)
    End Sub

    Private Sub lblLastMinDef3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinDef3.Click
        lblLastMinDef(3)
    End Sub

    Private Sub lblLastMinDef4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinDef4.Click
        lblLastMinDef(4)
    End Sub

    Private Sub lblLastMinDef5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLastMinDef5.Click
        lblLastMinDef(5)
    End Sub

#End Region

    ''' <summary>
    ''' Load blanked the names of udtPlayer(0) and udtGoaler(0), the records that stand for no
    ''' player, for the Remove entries and the empty slots of this form; the other forms get their
    ''' name back.
    ''' </summary>
    Sub LoadUnknowPlayers()
        ' Any exception here, for example if the player arrays have not been created yet, goes to
        ' CatchError and leaves the names unchanged.
        Try
            ' Index 0 of each array is given the name Unknown, so any slot that holds 0 shows that
            ' name wherever strName is read.
            udtPlayer(0).strName = "Unknown"
            udtGoaler(0).strName = "Unknown"
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub
End Class
