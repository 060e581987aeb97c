Partial Public Class frmPlayersCompareSearch
    Inherits Form

    ''' <summary>
    ''' Runs when the search button is clicked and rebuilds lstPlayer from the roster held in
    ''' Variable. intChoose picks either the skater records (udtPlayer) or the goalie records
    ''' (udtGoaler). Each used, non-retired slot is tested against the two combo and text box pairs.
    ''' Every slot that passes both tests is appended in ascending index order. Both branches share
    ''' the same controls, booResult and counters but never run together, so one search lists
    ''' skaters or goalies, never a mix.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click

        ' Any exception in the search leaves this block at once and goes to the Catch below.
        ' Examples are a control missing at index 1 or 2 and a Short counter stepping past its
        ' range.
        Try
            ' The loop reads indexes 1 and 2 of both arrays, so each must hold a control at those
            ' positions or the search fails into the Catch.
            Dim strCondition As ComboBox() = ControlArrayUtils.getControlArray(Me, "cmbCondition", "")
            ' strCondition holds combo boxes, not strings, and each test reads its SelectedItem.
            ' txtCondition supplies the value that the numeric and country tests compare against.
            ' Combo 1 pairs with text box 1 and combo 2 with text box 2, because both are read
            ' through the same intCondition index.
            Dim txtCondition As TextBox() = ControlArrayUtils.getControlArray(Me, "txtCondition", "")
            ' sngT and sngTS are Short despite their prefix, so intPlayer and intGoaler must stay
            ' below 32767, or the last increment overflows and the search ends in the Catch. The
            ' sum sngT + 10000 widens to Integer, so the goalie offset itself does not overflow.
            Dim intCondition As Integer, sngT As Short, sngTS As Short
            ' booResult carries one slot's verdict across both conditions. It is set back to True
            ' only when a used, non-retired slot is reached, so at the add step it always belongs
            ' to the slot just tested.
            Dim booResult As Boolean
            ' The list is cleared before searching. If an exception occurs midway, it keeps only
            ' the matches added before the failure.
            lstPlayer.Items.Clear()

            'Find Players
            If intChoose = 0 Then
                ' If intPlayer is 0 or less, the loop body never runs and the search ends with an
                ' empty list.
                sngT = 1
                ' Slot 0 is never searched; indexes run from 1 to intPlayer inclusive.
                Do Until sngT > Variable.udtOption.intPlayer
                    ' Unused slots and retired players are skipped without being tested. And does
                    ' not short-circuit, so both fields are read for every slot.
                    If Variable.udtPlayer(sngT).booUse And Variable.udtPlayer(sngT).booRetire = False Then
                        ' booResult starts True for each player and the checks can only clear it,
                        ' so the two conditions combine with AND.
                        booResult = True
                        ' Inside this With block every member that starts with a dot reads from
                        ' the slot at sngT. The block only reads these fields and never assigns
                        ' them, so a search leaves the roster unchanged.
                        With Variable.udtPlayer(sngT)
                            ' intCondition must start again at 1 for every slot. If it stayed at 3
                            ' from the previous slot, the inner loop would end at once, booResult
                            ' would stay True, and every later slot would be listed. Within the
                            ' loop, the If/ElseIf chain stops at the first label equal to
                            ' SelectedItem, so each combo applies exactly one test.
                            intCondition = 1
                            ' Both conditions are tested even after the first fails; there is no
                            ' early exit. Choosing the same condition twice applies it twice.
                            Do Until intCondition > 2
                                'None
                                If strCondition(intCondition).SelectedItem = "None" Then

                                    'Is in a Team or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is in a Team" Then
                                    ' For a numeric field, comparing with Nothing means comparing
                                    ' with 0, so team index 0 stands for no team. Teams in the
                                    ' loop below are numbered 1 to 100.
                                    If .intTeam = Nothing Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not in a Team" Then
                                    ' "Is not in a Team" passes only team index 0. With "Is in a
                                    ' Team" in the other combo, no player can pass, because the
                                    ' two tests are exact opposites.
                                    If .intTeam <> Nothing Then
                                        booResult = False
                                    End If

                                    'Country
                                ElseIf strCondition(intCondition).SelectedItem = "Country" Then
                                    ' str1 and str2 exist only inside this branch and are filled
                                    ' again each time it runs, so nothing from one player's
                                    ' comparison carries over to the next.
                                    Dim str1 As String, str2 As String
                                    ' UCase on both sides makes the match case-insensitive. It is
                                    ' still a whole-string match with no trimming, so a trailing
                                    ' space in the box matches no country.
                                    str1 = UCase(.strCountry)
                                    ' For example, a stored "Canada" and a typed "canada" both
                                    ' become "CANADA" and match. A typed "Can" does not match,
                                    ' since there is no prefix or partial match.
                                    str2 = UCase(txtCondition(intCondition).Text)
                                    If str1 <> str2 Then
                                        booResult = False
                                    End If

                                    'Age
                                ElseIf strCondition(intCondition).SelectedItem = "Age Equal" Then
                                    ' Val returns a Double and reads only the leading number. An
                                    ' empty or non-numeric box gives 0, and "1,000" gives 1
                                    ' because Val stops at the comma. So "Age Over" with an empty
                                    ' box keeps every player older than 0.
                                    If AgeFromDate(.intAgeDate) <> Val(txtCondition(intCondition).Text) Then
                                        ' Val skips blanks, so " 25 " and "2 5" both give 25, and
                                        ' "25 years" also gives 25 because Val stops at the first
                                        ' letter. Each of these entries matches a player whose
                                        ' AgeFromDate result is 25.
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Age Over" Then
                                    ' Over and Under are strict. With 25 entered, a player aged 25
                                    ' passes neither "Age Over" nor "Age Under", only "Age Equal".
                                    If AgeFromDate(.intAgeDate) <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Age Under" Then
                                    ' With 30 in the box, "Age Under" keeps a player whose
                                    ' AgeFromDate gives 29 or less. A result of exactly 30 is
                                    ' dropped, because 30 >= 30 clears booResult.
                                    If AgeFromDate(.intAgeDate) >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Contract
                                ElseIf strCondition(intCondition).SelectedItem = "Contract Equal" Then
                                    ' The Double from Val is compared with the Integer contract
                                    ' directly. So "Contract Equal" with 2.5 matches no one, while
                                    ' "Contract Over" with 2.5 keeps contracts of 3 and above, the
                                    ' same as entering 2.
                                    If .intContract <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Contract Over" Then
                                    If .intContract <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Contract Under" Then
                                    ' With 1 typed, "Contract Under" keeps only contracts of 0 or
                                    ' less.
                                    If .intContract >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Salary
                                ElseIf strCondition(intCondition).SelectedItem = "Salary Equal" Then
                                    ' Only element 1 of lngSalary is compared; the other elements
                                    ' never affect the search.
                                    If .lngSalary(1) <> Val(txtCondition(intCondition).Text) Then
                                        ' With 500000 typed, "Salary Over" keeps lngSalary(1)
                                        ' values of 500001 and up, and "Salary Under" keeps 499999
                                        ' and down. Typing "500 000" still gives 500000, because
                                        ' Val skips the blank.
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Salary Over" Then
                                    If .lngSalary(1) <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Salary Under" Then
                                    If .lngSalary(1) >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Rookie or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is a Rookie" Then
                                    ' Each yes/no pair splits the roster in two: a player passes
                                    ' exactly one of "Is a Rookie" and "Is not a Rookie". Putting
                                    ' one of these labels in each combo therefore always gives an
                                    ' empty list, while choosing the same label twice gives the
                                    ' same result as choosing it once.
                                    If .booRookie = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a Rookie" Then
                                    If .booRookie = True Then
                                        booResult = False
                                    End If

                                    'Protected or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is a Protected" Then
                                    ' The yes/no flag tests never read the text box, so whatever
                                    ' is typed beside these labels has no effect on the result.
                                    If .booProtected = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a Protected" Then
                                    If .booProtected = True Then
                                        booResult = False
                                    End If

                                    'no Apply or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is a No Apply Rerate" Then
                                    If .booNoApplyRerate = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a No Apply Rerate" Then
                                    If .booNoApplyRerate = True Then
                                        booResult = False
                                    End If

                                    'no trade or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is a No Trade" Then
                                    If .booNoTrade = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a No Trade" Then
                                    If .booNoTrade = True Then
                                        booResult = False
                                    End If

                                    'can play pro team
                                ElseIf strCondition(intCondition).SelectedItem = "Is a Can Play Pro" Then
                                    If .booCanPlayPro = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a Can Play Pro" Then
                                    If .booCanPlayPro = True Then
                                        booResult = False
                                    End If

                                    'Can play farm team
                                ElseIf strCondition(intCondition).SelectedItem = "Is a Can Play Farm" Then
                                    If .booCanPlayFarm = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a Can Play Farm" Then
                                    If .booCanPlayFarm = True Then
                                        booResult = False
                                    End If

                                    'Height
                                ElseIf strCondition(intCondition).SelectedItem = "Heigth Equal" Then
                                    ' Labels are compared exactly as written. The Equal test fires
                                    ' only for a combo item reading "Heigth Equal", and the Over
                                    ' and Under tests only for "Height Over" and "Height Under";
                                    ' the weight labels follow the same pattern. An item written
                                    ' any other way falls through to the Else branch.
                                    If .intHeight <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Height Over" Then
                                    If .intHeight <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Height Under" Then
                                    ' With 72 typed, "Height Under" keeps an intHeight of 71 and
                                    ' drops 72, because 72 >= 72 clears booResult.
                                    If .intHeight >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Weigth
                                ElseIf strCondition(intCondition).SelectedItem = "Weigth Equal" Then
                                    If .intWeight <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Weight Over" Then
                                    If .intWeight <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Weight Under" Then
                                    If .intWeight >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Status
                                ElseIf strCondition(intCondition).SelectedItem = "Status" Then
                                    ' Status must equal the entered number exactly. Val("1.5")
                                    ' gives 1.5, which matches no whole-number status.
                                    If .intStatus(1) <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Suspension
                                ElseIf strCondition(intCondition).SelectedItem = "Suspension" Then
                                    ' Suspension keeps players whose intSuspension is strictly
                                    ' greater than the entered number. Entering 0 lists everyone
                                    ' with a suspension of 1 or more.
                                    If .intSuspension <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Condition
                                ElseIf strCondition(intCondition).SelectedItem = "Condition" Then
                                    ' Condition works the other way from Suspension: it keeps
                                    ' players whose sngCondition is strictly below the entered
                                    ' value. Entering 80 keeps 79.5 but drops 80.
                                    If .sngCondition >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Position
                                ElseIf strCondition(intCondition).SelectedItem = "Play Center" Then
                                    ' A slot may have more than one booPos flag set. Picking "Play
                                    ' Center" in one combo and "Play Defense" in the other keeps
                                    ' only players flagged for both positions, because the
                                    ' conditions combine with AND.
                                    If .booPos(1) = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Play Left Wing" Then
                                    If .booPos(2) = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Play Right Wing" Then
                                    If .booPos(3) = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Play Defense" Then
                                    If .booPos(4) = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Play Pro Team" Then
                                    ' Pro and farm are split on intStatus(1). A value of 2 or more
                                    ' counts as pro and 1 or less as farm, so every player passes
                                    ' exactly one of the two.
                                    If .intStatus(1) <= 1 Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Play Farm Team" Then
                                    If .intStatus(1) >= 2 Then
                                        booResult = False
                                    End If

                                    'Overall
                                ElseIf strCondition(intCondition).SelectedItem = "OV Equal" Then
                                    ' Skaters are passed to Overall by their own index; goalies
                                    ' use the same function with 10000 added.
                                    If Overall(sngT) <> Val(txtCondition(intCondition).Text) Then
                                        ' Overall is called only when an OV label is selected, at
                                        ' most once per condition for each player that reaches the
                                        ' chain. Unused and retired slots never reach it.
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "OV Over" Then
                                    If Overall(sngT) <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "OV Under" Then
                                    If Overall(sngT) >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Star Power
                                ElseIf strCondition(intCondition).SelectedItem = "Star Power Equal" Then
                                    ' With 3 typed, a player whose intStarPower is 3 passes only
                                    ' "Star Power Equal", one with 4 passes only "Over", and one
                                    ' with 2 passes only "Under".
                                    If .intStarPower <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Star Power Over" Then
                                    If .intStarPower <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Star Power Under" Then
                                    If .intStarPower >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                Else
                                    'Team
                                    For sngTS = 1 To 100
                                        ' Team slots without booUse are skipped, so a label naming
                                        ' a team no longer in use filters nothing.
                                        If Variable.udtTeam(sngTS).booUse = True Then
                                            ' For example, if team slot 7 is in use with the name
                                            ' "Hawks", the label "Is in Hawks" keeps only players
                                            ' whose intTeam is 7. If two used slots share a name,
                                            ' the label matches both. A player has only one
                                            ' intTeam, so every player fails one of the two and
                                            ' the list comes out empty.
                                            If strCondition(intCondition).SelectedItem = "Is in " & Variable.udtTeam(sngTS).strName Then
                                                If .intTeam <> sngTS Then
                                                    ' Once the label names a used team, every player
                                                    ' outside that team's slot is dropped, whatever the
                                                    ' other combo holds.
                                                    booResult = False
                                                End If
                                            End If
                                        End If
                                    Next sngTS

                                    ' A label that matches no team and no stat leaves booResult
                                    ' unchanged, so it filters nothing.
                                    If booResult = True Then
                                        'Stat
                                        For sngTS = 1 To 17
                                            ' Row 0 of strPlayerStat holds the stat names for
                                            ' columns 1 to 17. A label is one of those names
                                            ' followed by " Equal", " Over" or " Under", and it is
                                            ' tested against intStats at the same column. The scan
                                            ' runs only while booResult is still True; since no
                                            ' test can set it back, skipping the scan after a
                                            ' failure changes only the work done.
                                            If strCondition(intCondition).SelectedItem = Variable.strPlayerStat(0, sngTS) & " Equal" Then
                                                ' These tests are written the positive way round,
                                                ' with an empty Then, but keep the same strict Over
                                                ' and Under as the fixed labels.
                                                If .intStats(sngTS) = Val(txtCondition(intCondition).Text) Then
                                                    'ok
                                                Else
                                                    booResult = False
                                                End If
                                            ElseIf strCondition(intCondition).SelectedItem = Variable.strPlayerStat(0, sngTS) & " Over" Then
                                                ' With intStats(sngTS) at 10 and 10 typed, 10 > 10
                                                ' is False, so the Else runs and the player is
                                                ' dropped. A value of 11 would pass.
                                                If .intStats(sngTS) > Val(txtCondition(intCondition).Text) Then
                                                Else
                                                    booResult = False
                                                End If
                                            ElseIf strCondition(intCondition).SelectedItem = Variable.strPlayerStat(0, sngTS) & " Under" Then
                                                ' With 0 typed, "Under" keeps only players whose
                                                ' stat in that column is negative.
                                                If .intStats(sngTS) < Val(txtCondition(intCondition).Text) Then
                                                Else
                                                    booResult = False
                                                End If
                                            End If
                                        Next sngTS
                                    End If
                                End If
                                ' The counter advances only after the whole chain, so the second
                                ' combo is tested on the same slot before that slot is added or
                                ' dropped.
                                intCondition += 1
                            Loop
                        End With
                        ' A player is listed only when both conditions passed, and the entry keeps
                        ' the array index in intNumber.
                        If booResult = True Then
                            ' A new ListBoxClass is made for each match, so no two entries share
                            ' an object. Items.Add appends, which keeps the list in ascending
                            ' index order.
                            Dim NewListBox As New ListBoxClass
                            With NewListBox
                                ' For skaters, intNumber is the plain slot index, from 1 up to
                                ' intPlayer. It is one of only two values set on the entry here.
                                .intNumber = sngT
                                .strName = Variable.udtPlayer(sngT).strName
                                ' Items.Add stores this object itself, so reading lstPlayer.Items
                                ' later returns this ListBoxClass with its intNumber and strName.
                                lstPlayer.Items.Add(NewListBox)
                            End With
                            ' Clearing the local reference does not remove the entry, because the
                            ' list holds its own reference to it.
                            NewListBox = Nothing
                        End If
                    End If
                    ' The index advances outside the If, so unused and retired slots are stepped
                    ' over as well. Moving it inside would stop the loop advancing at the first
                    ' skipped slot.
                    sngT += 1
                Loop

                'Find Goalers
            ElseIf intChoose = 1 Then
                ' The goalie search repeats the skater search over udtGoaler, uses the same
                ' controls and counters, and is bounded by intGoaler instead of intPlayer. A
                ' change to a test in one branch must be repeated by hand in the other to keep the
                ' two searches in step.
                sngT = 1
                ' If intGoaler is 0 or less, no goalie is tested and the list stays empty.
                Do Until sngT > Variable.udtOption.intGoaler
                    If Variable.udtGoaler(sngT).booUse And Variable.udtGoaler(sngT).booRetire = False Then
                        booResult = True
                        ' The same field names as for skaters are read here, such as intTeam,
                        ' intStatus, intStats and lngSalary. So the goalie records must provide
                        ' these members for this block to work.
                        With Variable.udtGoaler(sngT)
                            ' This reset must happen for each goalie, for the same reason as in
                            ' the skater loop.
                            intCondition = 1
                            ' The goalie block has no Protected, No Apply Rerate, No Trade, Can
                            ' Play or position labels. Those texts reach the Else branch, match no
                            ' team or stat, and so let every goalie through.
                            Do Until intCondition > 2

                                'None
                                If strCondition(intCondition).SelectedItem = "None" Then

                                    'Is in a Team or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is in a Team" Then
                                    If .intTeam = Nothing Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not in a Team" Then
                                    If .intTeam <> Nothing Then
                                        booResult = False
                                    End If

                                    'Country
                                ElseIf strCondition(intCondition).SelectedItem = "Country" Then
                                    Dim str1 As String, str2 As String
                                    str1 = UCase(.strCountry)
                                    str2 = UCase(txtCondition(intCondition).Text)
                                    If str1 <> str2 Then
                                        booResult = False
                                    End If

                                    'Age
                                ElseIf strCondition(intCondition).SelectedItem = "Age Equal" Then
                                    If AgeFromDate(.intAgeDate) <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Age Over" Then
                                    If AgeFromDate(.intAgeDate) <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Age Under" Then
                                    If AgeFromDate(.intAgeDate) >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Contract
                                ElseIf strCondition(intCondition).SelectedItem = "Contract Equal" Then
                                    If .intContract <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Contract Over" Then
                                    If .intContract <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Contract Under" Then
                                    If .intContract >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Salary
                                ElseIf strCondition(intCondition).SelectedItem = "Salary Equal" Then
                                    If .lngSalary(1) <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Salary Over" Then
                                    If .lngSalary(1) <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Salary Under" Then
                                    If .lngSalary(1) >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Rookie or not
                                ElseIf strCondition(intCondition).SelectedItem = "Is a Rookie" Then
                                    If .booRookie = False Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Is not a Rookie" Then
                                    If .booRookie = True Then
                                        booResult = False
                                    End If

                                    'Height
                                ElseIf strCondition(intCondition).SelectedItem = "Heigth Equal" Then
                                    If .intHeight <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Height Over" Then
                                    If .intHeight <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Height Under" Then
                                    If .intHeight >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Weigth
                                ElseIf strCondition(intCondition).SelectedItem = "Weigth Equal" Then
                                    If .intWeight <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Weight Over" Then
                                    If .intWeight <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Weight Under" Then
                                    If .intWeight >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Status
                                ElseIf strCondition(intCondition).SelectedItem = "Status" Then
                                    If .intStatus(1) <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Suspension
                                ElseIf strCondition(intCondition).SelectedItem = "Suspension" Then
                                    If .intSuspension <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Condition
                                ElseIf strCondition(intCondition).SelectedItem = "Condition" Then
                                    If .sngCondition >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Position
                                ElseIf strCondition(intCondition).SelectedItem = "Play Pro Team" Then
                                    If .intStatus(1) <= 1 Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Play Farm Team" Then
                                    If .intStatus(1) >= 2 Then
                                        booResult = False
                                    End If

                                    'Overall
                                ElseIf strCondition(intCondition).SelectedItem = "OV Equal" Then
                                    ' sngT + 10000 is an Integer, so for goalie 5 Overall receives
                                    ' 10005. That is the same number stored in intNumber for that
                                    ' goalie's list entry.
                                    If Overall(sngT + 10000) <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "OV Over" Then
                                    If Overall(sngT + 10000) <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "OV Under" Then
                                    If Overall(sngT + 10000) >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If

                                    'Star Power
                                ElseIf strCondition(intCondition).SelectedItem = "Star Power Equal" Then
                                    If .intStarPower <> Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Star Power Over" Then
                                    If .intStarPower <= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                ElseIf strCondition(intCondition).SelectedItem = "Star Power Under" Then
                                    If .intStarPower >= Val(txtCondition(intCondition).Text) Then
                                        booResult = False
                                    End If
                                Else
                                    'Team
                                    For sngTS = 1 To 100
                                        If Variable.udtTeam(sngTS).booUse = True Then
                                            If strCondition(intCondition).SelectedItem = "Is in " & Variable.udtTeam(sngTS).strName Then
                                                If .intTeam <> sngTS Then
                                                    booResult = False
                                                End If
                                            End If
                                        End If
                                    Next sngTS

                                    ' This guard works as in the skater branch: once booResult is
                                    ' False, the stat scan is skipped without changing the
                                    ' outcome.
                                    If booResult = True Then
                                        'Stat
                                        For sngTS = 1 To 15
                                            If strCondition(intCondition).SelectedItem = Variable.strGoalerStat(0, sngTS) & " Equal" Then
                                                If .intStats(sngTS) = Val(txtCondition(intCondition).Text) Then
                                                    'ok
                                                Else
                                                    booResult = False
                                                End If
                                            ElseIf strCondition(intCondition).SelectedItem = Variable.strGoalerStat(0, sngTS) & " Over" Then
                                                If .intStats(sngTS) > Val(txtCondition(intCondition).Text) Then
                                                Else
                                                    booResult = False
                                                End If
                                            ElseIf strCondition(intCondition).SelectedItem = Variable.strGoalerStat(0, sngTS) & " Under" Then
                                                If .intStats(sngTS) < Val(txtCondition(intCondition).Text) Then
                                                Else
                                                    booResult = False
                                                End If
                                            End If
                                        Next sngTS
                                    End If
                                End If
                                intCondition += 1
                            Loop
                        End With
                        If booResult = True Then
                            ' As for skaters, each matching goalie gets its own new entry object,
                            ' appended in ascending slot order.
                            Dim NewListBox As New ListBoxClass
                            With NewListBox
                                ' The goalie entry carries its index plus 10000, the same key
                                ' passed to Overall for goalies. A skater entry and a goalie entry
                                ' never share a number as long as skater indexes stay below 10000.
                                ' Change the offset here and in the Overall calls together.
                                .intNumber = sngT + 10000
                                ' The name is read with the plain slot index sngT, not with the
                                ' offset number stored in intNumber.
                                .strName = Variable.udtGoaler(sngT).strName
                                lstPlayer.Items.Add(NewListBox)
                            End With
                            ' Dropping the local reference leaves the entry in lstPlayer, just as
                            ' in the skater branch.
                            NewListBox = Nothing
                        End If
                    End If
                    sngT += 1
                Loop
            Else
                ' Any intChoose other than 0 or 1 goes to GeneralError and leaves the list empty.
                GeneralError()
            End If
            ' A normal run returns here, with lstPlayer holding the matches just found. When
            ' intChoose was neither 0 nor 1, the list has already been emptied and GeneralError
            ' has been called.
            Exit Sub

        Catch ex As Exception
            ' WaitUnload is called first, and then CatchError receives the caught exception.
            WaitUnload()
            CatchError(ex)
        End Try

    End Sub

End Class
