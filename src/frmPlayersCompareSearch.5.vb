Partial Public Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

    Private Sub lstPlayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPlayer.SelectedIndexChanged

        Try

            ' The pick is applied only while the base dropdown still shows its placeholder. Once a
            ' base player is set, clicking list entries leaves it alone and the buttons must be
            ' used.
            If cmbPlayer1.Text = "Select Base Player" Then SelectBasePlayer()

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub SelectBasePlayer()

        Try

            If lstPlayer.Items.Count = 0 Then Exit Sub

            Dim intIndex As Short

            Dim LiTest As New ListBoxClass

            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            ' Items must be ListBoxClass; any other type fails this assignment and goes to
            ' CatchError.
            LiTest = lstPlayer.SelectedItem
            ' FindStringExact ignores case and returns the first matching name, so two people with
            ' the same name both resolve to the earlier entry.
            intIndex = cmbPlayer1.FindStringExact(LiTest.strName)

            ' No match gives -1, which clears the base selection instead of showing a warning.
            cmbPlayer1.SelectedIndex = intIndex

        Catch ex As Exception

            CatchError(ex)

        End Try

    End Sub

    Private Sub cmdSelectAsBasePlayers_Click(sender As Object, e As EventArgs) Handles cmdSelectAsBasePlayers.Click

        SelectBasePlayer()

    End Sub

    ''' <summary>
    ''' The comparison buttons are offset by one: Player1 fills cmbPlayer2, Player2 fills cmbPlayer3
    ''' and Player3 fills cmbPlayer4, because cmbPlayer1 holds the base player.
    ''' </summary>
    Private Sub cmdSelectAsPlayer1_Click(sender As Object, e As EventArgs) Handles cmdSelectAsPlayer1.Click

        Try

            If lstPlayer.Items.Count = 0 Then Exit Sub

            Dim intIndex As Short

            Dim LiTest As New ListBoxClass

            If lstPlayer.SelectedItem Is Nothing Then Exit Sub
            LiTest = lstPlayer.SelectedItem
            intIndex = cmbPlayer2.FindStringExact(LiTest.strName)

            ' When the name is missing, the dropdown keeps its current selection.
            If intIndex >= 0 Then

                cmbPlayer2.SelectedIndex = intIndex

            Else

                ' intChoose selects the warning: 0 for skaters, 1 for goalies; any other value
                ' falls through to a general error.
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

    Sub ShowResultPlayer2()
    End Sub
    Sub ShowResultPlayer3()
    End Sub
    Sub ShowResultPlayer4()
    End Sub
End Class
