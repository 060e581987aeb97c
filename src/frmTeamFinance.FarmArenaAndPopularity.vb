' Validates and stores the farm arena capacities, the farm ticket prices and the pro and farm
' popularity values typed on the team finance form. Each Leave or LostFocus handler checks the
' text box value, clamps it to a range and writes it into the record of the team selected by
' intTeamSelect. The capacity and ticket handlers write the clamped value back to the box, or
' return focus to it when the result marks the entry as rejected. The two ticket prices are kept
' in order, with level 1 above level 2, so the box left last decides which price gets adjusted.
Partial Public Class frmTeamFinance
    Inherits System.Windows.Forms.Form

    Private Sub txtFarmArenaCapacity2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFarmArenaCapacity2.Leave
        ' Focus stays in the box whenever the result is 0: an empty or non-numeric entry, an
        ' exception, or a capacity that clamps to zero.
        Dim i As Short = UpdateFarmCapacity(2, txtFarmArenaCapacity2.Text)

        If i = 0 Then
            txtFarmArenaCapacity2.Focus()
        Else
            txtFarmArenaCapacity2.Text = i
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 for a rejected entry, otherwise the clamped capacity after storing it for the
    ''' given level.
    ''' </summary>
    Private Function UpdateFarmCapacity(ByVal intLevel As Short, ByVal strValue As String) As Integer

        Try

            If Len(strValue) = 0 Then
                UpdateFarmCapacity = 0
                Exit Function
            End If

            If CheckInput(strValue, InputType.NumberOnly) = False Then
                UpdateFarmCapacity = 0
                Exit Function
            End If

            If Val(strValue) < 0 Then
                strValue = 0
            End If

            ' Clamped to 0..32000, so -50 becomes 0 and 40000 becomes 32000, which also fits the
            ' Short the handler receives.
            If Val(strValue) > 32000 Then
                strValue = 32000
            End If

            udtTeam(intTeamSelect).udtFarm.lngArenaCapacity(intLevel) = CInt(strValue)
            UpdateFarmCapacity = CInt(strValue)

            ' The total is rebuilt from both levels on every update, so 5000 and 1200 show as
            ' 6200.
            Dim i As Integer
            For j As Short = 1 To 2 Step 1
                i += udtTeam(intTeamSelect).udtFarm.lngArenaCapacity(j)
            Next

            lblFarmArenaCapacityTotal.Text = CStr(i)

        Catch ex As Exception
            CatchError(ex)
            UpdateFarmCapacity = 0
        End Try

    End Function

    Private Sub txtFarmTicket1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFarmTicket1.Leave
        Dim i As Short = UpdateFarmTicket(1, txtFarmTicket1.Text)

        ' A return of -1 keeps focus in the box so the entry can be corrected. Any other value is
        ' written back, showing the clamped price.
        If i = -1 Then
            txtFarmTicket1.Focus()
        Else
            txtFarmTicket1.Text = i
        End If
    End Sub

    Private Sub txtFarmTicket2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFarmTicket2.Leave
        Dim i As Short = UpdateFarmTicket(2, txtFarmTicket2.Text)

        If i = -1 Then
            txtFarmTicket2.Focus()
        Else
            txtFarmTicket2.Text = i
        End If
    End Sub

    ''' <summary>
    ''' Uses -1 for rejection because 0 is a valid price.
    ''' </summary>
    Private Function UpdateFarmTicket(ByVal intLevel As Short, ByVal strValue As String) As Short

        Try

            If Len(strValue) = 0 Then
                UpdateFarmTicket = -1
                Exit Function
            End If

            If CheckInput(strValue, InputType.NumberOnly) = False Then
                UpdateFarmTicket = -1
                Exit Function
            End If

            If Val(strValue) < 0 Then
                strValue = 0
            End If

            If Val(strValue) > 32000 Then
                strValue = 32000
            End If

            ' Keeps level 1 strictly above level 2 by moving the price being entered: with level 2
            ' at 20, a level 1 entry of 15 becomes 21, and with level 1 at 25, a level 2 entry of
            ' 30 becomes 24.
            If intLevel = 1 Then
                If Val(strValue) <= udtTeam(intTeamSelect).udtFarm.intTicketPrice(intLevel + 1) Then
                    strValue = udtTeam(intTeamSelect).udtFarm.intTicketPrice(intLevel + 1) + 1
                End If
            ElseIf intLevel = 2 Then
                If Val(strValue) >= udtTeam(intTeamSelect).udtFarm.intTicketPrice(intLevel - 1) Then
                    strValue = udtTeam(intTeamSelect).udtFarm.intTicketPrice(intLevel - 1) - 1
                End If
            End If

            ' Needed again because the ordering step can go negative: with level 1 at 0, any level
            ' 2 entry becomes -1, then 0 here.
            If Val(strValue) < 0 Then
                strValue = 0
            End If

            ' The league maximum is applied after the ordering rule and can override it: with
            ' level 2 at 50 and a level 1 maximum of 40, the 51 from the ordering step is cut to
            ' 40 and a warning is shown.
            If intLevel = 1 Then
                If CInt(strValue) > udtLeague.intFarmMaxTicketPrice1 Then
                    strValue = udtLeague.intFarmMaxTicketPrice1
                    Msg("The value you have entered is higher than the Farm Maximum Ticket Price Level 1 of " &
                        udtLeague.intFarmMaxTicketPrice1 & ".", MsgBoxStyle.Exclamation)
                End If
            ElseIf intLevel = 2 Then
                If CInt(strValue) > udtLeague.intFarmMaxTicketPrice2 Then
                    strValue = udtLeague.intFarmMaxTicketPrice2
                    Msg("The value you have entered is higher than the Farm Maximum Ticket Price Level 2 of " &
                        udtLeague.intFarmMaxTicketPrice2 & ".", MsgBoxStyle.Exclamation)
                End If
            Else
                GeneralError()
            End If

            udtTeam(intTeamSelect).udtFarm.intTicketPrice(intLevel) = Val(strValue)
            UpdateFarmTicket = Val(strValue)

        Catch ex As Exception
            CatchError(ex)
            UpdateFarmTicket = -1
        End Try

    End Function

    Private Sub txtProTeamPopularity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProTeamPopularity.LostFocus

        Try

            If CheckInput(txtProTeamPopularity.Text, InputType.SingleNumber, False, False) = False Then
                txtProTeamPopularity.Focus()
                Exit Sub
            End If

            ' Out-of-range values are rewritten in the box itself, so the stored popularity always
            ' matches what is displayed; 1200 becomes 999.
            If CSng(Val(txtProTeamPopularity.Text)) < 0 Then
                txtProTeamPopularity.Text = 0
            End If

            If CSng(Val(txtProTeamPopularity.Text)) > 999 Then
                txtProTeamPopularity.Text = 999
            End If

            udtTeam(intTeamSelect).sngTeamPopularity = Val(txtProTeamPopularity.Text)

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same rules as the pro popularity handler, but the value goes into the farm record of the
    ''' selected team.
    ''' </summary>
    Private Sub txtFarmTeamPopularity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFarmTeamPopularity.LostFocus

        Try

            If CheckInput(txtFarmTeamPopularity.Text, InputType.SingleNumber, False, False) = False Then
                txtFarmTeamPopularity.Focus()
                Exit Sub
            End If

            If CSng(Val(txtFarmTeamPopularity.Text)) < 0 Then
                txtFarmTeamPopularity.Text = 0
            End If

            If CSng(Val(txtFarmTeamPopularity.Text)) > 999 Then
                txtFarmTeamPopularity.Text = 999
            End If

            udtTeam(intTeamSelect).udtFarm.sngTeamPopularity = Val(txtFarmTeamPopularity.Text)

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

End Class
