''' <summary>
''' Waiver list of the league for the selected team. Each item carries its waiver slot, and Claim
''' records the team's interest in the selected entry through WaiverShowInterest.
''' </summary>
Public Class frmWaiver

    Private Sub frmWaiver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form is centred on the primary monitor by halving the leftover space, so a
            ' 1920-pixel-wide screen and an 800-pixel form give a left edge of 560.
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            Me.Text = strFormTitle & " - " & udtTeam(intTeamSelect).strName & " - Waivers"
            Call ShowWaiver()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closing hides this form and brings the main window back to the front.
    ''' </summary>
    Private Sub frmWaiver_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        frmMain.Show()
        frmMain.BringToFront()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdClaim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClaim.Click
        Try
            Dim udtTemp As New ListBoxClass
            ' Without a selected entry there is nothing to claim.
            If lstWaiver.SelectedItem Is Nothing Then Exit Sub
            ' Each list item is the ListBoxClass built in ShowWaiver, so intNumber is the waiver
            ' slot, not a player number.
            udtTemp = lstWaiver.SelectedItem
            WaiverShowInterest(udtTemp.intNumber, intTeamSelect, True)
            udtTemp = Nothing
            ' The list is rebuilt from league data so it shows whatever the claim changed.
            Call ShowWaiver()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every used waiver slot: player 1 to 10000 a skater, 10001 to 11000 a goalie.
    ''' </summary>
    Private Sub ShowWaiver()
        Try
            Dim intTemp As Short, intPos As Short
            lstWaiver.Items.Clear()
            ' All 500 waiver slots are scanned, and unused ones are skipped.
            For intTemp = 1 To 500
                With udtLeague.udtWaiver(intTemp)
                    If .booUse = True Then
                        Dim udtTemp As New ListBoxClass
                        udtTemp.intNumber = intTemp
                        If .intPlayer > 0 And .intPlayer <= 10000 Then
                            udtTemp.strName = udtPlayer(.intPlayer).strName
                            For intPos = 1 To 4
                                ' One bracketed position is appended for each flagged position, so
                                ' a skater with two flags shows two brackets.
                                If udtPlayer(.intPlayer).booPos(intPos) = True Then udtTemp.strName = udtTemp.strName & "(" & strPosition(intPos) & ")"
                            Next
                        ElseIf .intPlayer > 10000 And .intPlayer <= 11000 Then
                            ' Goalies are offset by 10000, so player 10005 reads udtGoaler(5).
                            udtTemp.strName = udtGoaler(.intPlayer - 10000).strName & "(" & strPosition(5) & ")"
                        Else
                            ' A player number of 0 or above 11000 is reported and the slot is left
                            ' out of the list.
                            Call GeneralError()
                            Continue For
                        End If
                        If udtLeague.booShowOverall Then udtTemp.strName = udtTemp.strName & " / " & Overall(.intPlayer) & " OV"
                        udtTemp.strName = udtTemp.strName & " / From " & udtTeam(.intFromTeam).strName & " / Day " & .intDayPutOnWaiver
                        ' A team of 0 means the player is still unclaimed.
                        If .intToTeam <> 0 Then udtTemp.strName = udtTemp.strName & " / Claimed by " & udtTeam(.intToTeam).strName
                        lstWaiver.Items.Add(udtTemp)
                        udtTemp = Nothing
                    End If
                End With
            Next
        Catch ex As Exception
            ' An exception stops the listing, and items added before it stay.
            Call CatchError(ex)
        End Try
    End Sub
End Class
