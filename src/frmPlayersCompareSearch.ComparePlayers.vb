' Drives a comparison view where one base player and up to three others are shown side by side,
' each on a numbered row of labels. Picks come either from the combo boxes directly or from the
' list lstPlayer through the select buttons. Those buttons look the picked name up in the matching
' combo box and set its index, so that box's SelectedIndexChanged handler does the rest. Each
' handler stores the player code in intPlayer1 to intPlayer4 and calls ShowPlayer. ShowPlayer
' reads ratings from PlayerRatings and, on rows 2 to 4, subtracts the base player's values taken
' from intPlayer1. Codes above 10000 are goalies and all others are skaters.
Partial Public Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

    Private Sub lstPlayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPlayer.SelectedIndexChanged

        Try

            ' The list drives the base-player box only while that box still shows its prompt text;
            ' once a base player is chosen, list clicks change nothing until a button is used.
            If cmbPlayer1.Text = "Select Base Player" Then SelectBasePlayer()

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub SelectBasePlayer()

        Try

            ' Looks the list item's name up in cmbPlayer1 and selects it there; the base player
            ' itself is set by cmbPlayer1_SelectedIndexChanged, not here. FindStringExact gives -1
            ' when the name is absent, which leaves cmbPlayer1 with no selection.
            If lstPlayer.Items.Count = 0 Then Exit Sub

            Dim intIndex As Short

            Dim LiTest As New ListBoxClass

            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            LiTest = lstPlayer.SelectedItem
            intIndex = cmbPlayer1.FindStringExact(LiTest.strName)

            cmbPlayer1.SelectedIndex = intIndex

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmdSelectAsBasePlayers_Click(sender As Object, e As EventArgs) Handles cmdSelectAsBasePlayers.Click

        SelectBasePlayer()

    End Sub

    ''' <summary>
    ''' Puts the list's selection into the first compared box, cmbPlayer2; the Player 2 and Player 3
    ''' buttons do the same for cmbPlayer3 and cmbPlayer4.
    ''' </summary>
    Private Sub cmdSelectAsPlayer1_Click(sender As Object, e As EventArgs) Handles cmdSelectAsPlayer1.Click

        Try

            If lstPlayer.Items.Count = 0 Then Exit Sub

            Dim intIndex As Short

            Dim LiTest As New ListBoxClass

            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            LiTest = lstPlayer.SelectedItem
            intIndex = cmbPlayer2.FindStringExact(LiTest.strName)

            ' A name missing from cmbPlayer2 is reported as being of the other kind than the base
            ' player. intChoose picks the warning, 0 for skaters and 1 for goalies, and any other
            ' value goes to GeneralError.
            If intIndex >= 0 Then

                cmbPlayer2.SelectedIndex = intIndex

            Else

                If intChoose = 0 Then

                    MsgE("Player not found in list. Make sure your Base Player is a player and not a goalie", MessageBoxIcon.Exclamation)

                ElseIf intChoose = 1 Then

                    MsgE("Goalie not found in list. Make sure your Base Player is a goalie and not a player.", MessageBoxIcon.Exclamation)

                Else

                    GeneralError()

                End If

            End If

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmdSelectAsPlayer2_Click(sender As Object, e As EventArgs) Handles cmdSelectAsPlayer2.Click

        Try

            If lstPlayer.Items.Count = 0 Then Exit Sub

            Dim intIndex As Short

            Dim LiTest As New ListBoxClass

            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            LiTest = lstPlayer.SelectedItem
            intIndex = cmbPlayer3.FindStringExact(LiTest.strName)

            If intIndex >= 0 Then

                cmbPlayer3.SelectedIndex = intIndex

            Else

                If intChoose = 0 Then

                    MsgE("Player not found in list. Make sure your Base Player is a player and not a goalie", MessageBoxIcon.Exclamation)

                ElseIf intChoose = 1 Then

                    MsgE("Goalie not found in list. Make sure your Base Player is a goalie and not a player.", MessageBoxIcon.Exclamation)

                Else

                    GeneralError()

                End If

            End If

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmdSelectAsPlayer3_Click(sender As Object, e As EventArgs) Handles cmdSelectAsPlayer3.Click

        Try

            If lstPlayer.Items.Count = 0 Then Exit Sub

            Dim intIndex As Short

            Dim LiTest As New ListBoxClass

            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            LiTest = lstPlayer.SelectedItem
            intIndex = cmbPlayer4.FindStringExact(LiTest.strName)

            If intIndex >= 0 Then

                cmbPlayer4.SelectedIndex = intIndex

            Else

                If intChoose = 0 Then

                    MsgE("Player not found in list. Make sure your Base Player is a player and not a goalie", MessageBoxIcon.Exclamation)

                ElseIf intChoose = 1 Then

                    MsgE("Goalie not found in list. Make sure your Base Player is a goalie and not a player.", MessageBoxIcon.Exclamation)

                Else

                    GeneralError()

                End If

            End If

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the base player and shows him. A base player of the other kind (skater or goalie)
    ''' clears the three compared players first, since their lists hold only his kind.
    ''' </summary>
    Private Sub cmbPlayer1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlayer1.SelectedIndexChanged

        Try

            If cmbPlayer1.SelectedItem Is Nothing Then Exit Sub
            Dim LiTest As New ListBoxClass
            LiTest = cmbPlayer1.SelectedItem
            ' The kinds are compared before intPlayer1 is overwritten: moving from a skater code
            ' such as 42 to a goalie code such as 10003 makes the two sides differ and calls
            ' Reset(False). intPlayer1 must also be set before ShowPlayer, since ShowPlayer reads
            ' it as the base for every row.
            If (intPlayer1 > 10000) <> (LiTest.intNumber > 10000) Then Reset(False)
            intPlayer1 = LiTest.intNumber
            ShowPlayer(intPlayer1, 1)
            EnablePlayer2(intPlayer1)
            EnablePlayer3(intPlayer1)
            EnablePlayer4(intPlayer1)

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmbPlayer2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlayer2.SelectedIndexChanged

        Try

            If cmbPlayer2.SelectedItem Is Nothing Then Exit Sub
            Dim LiTest As New ListBoxClass
            LiTest = cmbPlayer2.SelectedItem
            ' Only this row is redrawn, and its Result row compares against whatever intPlayer1
            ' holds at this moment.
            intPlayer2 = LiTest.intNumber
            ShowResultPlayer2()

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmbPlayer3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlayer3.SelectedIndexChanged

        Try

            If cmbPlayer3.SelectedItem Is Nothing Then Exit Sub
            Dim LiTest As New ListBoxClass
            LiTest = cmbPlayer3.SelectedItem
            intPlayer3 = LiTest.intNumber
            ShowResultPlayer3()

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmbPlayer4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlayer4.SelectedIndexChanged

        Try

            If cmbPlayer4.SelectedItem Is Nothing Then Exit Sub
            Dim LiTest As New ListBoxClass
            LiTest = cmbPlayer4.SelectedItem
            intPlayer4 = LiTest.intNumber
            ShowResultPlayer4()

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Each wrapper redraws one compared row from the code stored for it.
    ''' </summary>
    Sub ShowResultPlayer2()
        ShowPlayer(intPlayer2, 2)
    End Sub
    Sub ShowResultPlayer3()
        ShowPlayer(intPlayer3, 3)
    End Sub
    Sub ShowResultPlayer4()
        ShowPlayer(intPlayer4, 4)
    End Sub

    ''' <summary>
    ''' Shows the player's condition and ratings on row intRow (1 is the base player): a skater's 17
    ''' ratings and overall under strPlayerStat, a goalie's 15 and overall under strGoalerStat. Rows
    ''' 2 to 4 also show on their Result row the player's value minus the base player's.
    ''' </summary>
    Private Sub ShowPlayer(ByVal intPlayer As Short, ByVal intRow As Short)

        Try

            ' Labels are found by name, so each row needs controls named lblStatP<row>_<n>,
            ' lblStatLabelP<row>_<n> and, on rows 2 to 4, lblStatP<row>Result_<n>, reachable at
            ' indexes 1 to 18 as the loop below uses them.
            Dim objlblStat() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP" & intRow & "_", "")
            Dim objlblStatLabel() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabelP" & intRow & "_", "")
            Dim objlblStatResult() As Label = Nothing
            ' Only rows 2 to 4 have a Result row.
            If intRow > 1 Then objlblStatResult = ControlArrayUtils.getControlArray(Me, "lblStatP" & intRow & "Result_", "")
            ' For row 1 both arrays describe the same player; the base values are used only on
            ' Result rows.
            Dim sngStat() As Single = PlayerRatings(intPlayer), sngBase() As Single = PlayerRatings(intPlayer1)
            Dim intLoop As Short

            Me.Controls("lblConditionP" & intRow & "Label").Visible = True
            Me.Controls("lblConditionP" & intRow).Visible = True
            Me.Controls("lblConditionP" & intRow).Text = Format(sngStat(0), "0")
            If intRow > 1 Then
                Me.Controls("lblConditionResultP" & intRow).Visible = True
                ' Differences are rounded by the "0" format, so a condition of 80.4 against a base
                ' of 75 shows as 5.
                Me.Controls("lblConditionResultP" & intRow).Text = Format(sngStat(0) - sngBase(0), "0")
            End If
            ' Slots beyond the array's upper bound are hidden. A skater's array ends at 18, so all
            ' 18 slots show; a goalie's ends at 16, so slots 17 and 18 are hidden. Either way the
            ' overall lands in the last visible slot.
            For intLoop = 1 To 18
                objlblStat(intLoop).Visible = (intLoop <= UBound(sngStat))
                objlblStatLabel(intLoop).Visible = objlblStat(intLoop).Visible
                If intRow > 1 Then objlblStatResult(intLoop).Visible = objlblStat(intLoop).Visible
                If objlblStat(intLoop).Visible Then
                    ' Stat names come from row 0 of the name tables and are chosen by this
                    ' player's own code rather than the base player's.
                    If intPlayer > 10000 Then objlblStatLabel(intLoop).Text = strGoalerStat(0, intLoop) Else objlblStatLabel(intLoop).Text = strPlayerStat(0, intLoop)
                    objlblStat(intLoop).Text = Format(sngStat(intLoop), "0")
                    If intRow > 1 Then objlblStatResult(intLoop).Text = Format(sngStat(intLoop) - sngBase(intLoop), "0")
                End If
            Next intLoop

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The player's condition (item 0), ratings and overall (last item): 18 items for a skater, 16
    ''' for a goalie (player code over 10000).
    ''' </summary>
    Private Function PlayerRatings(ByVal intPlayer As Short) As Single()

        Try

            Dim sngStat() As Single
            Dim intLoop As Short
            If intPlayer > 10000 Then
                ' Goalie codes are offset by 10000, so code 10003 reads udtGoaler(3). Its array
                ' runs from 0 to 16, with condition at 0, stats at 1 to 15 and overall at 16.
                ReDim sngStat(16)
                sngStat(0) = udtGoaler(intPlayer - 10000).sngCondition
                For intLoop = 1 To 15
                    sngStat(intLoop) = udtGoaler(intPlayer - 10000).intStats(intLoop)
                Next intLoop
            Else
                ' A skater code such as 42 reads udtPlayer(42) directly; slots 1 to 17 take the
                ' stats and slot 18 the overall.
                ReDim sngStat(18)
                sngStat(0) = udtPlayer(intPlayer).sngCondition
                For intLoop = 1 To 17
                    sngStat(intLoop) = udtPlayer(intPlayer).intStats(intLoop)
                Next intLoop
            End If
            ' UBound puts the overall in the last slot for either kind.
            sngStat(UBound(sngStat)) = Overall(intPlayer)
            Return sngStat

        Catch ex As Exception

            CatchError(ex)
            ' After an error the caller gets Nothing, so ShowPlayer fails on its first index and
            ' reports through its own Catch.
            Return Nothing

        End Try

    End Function
End Class
