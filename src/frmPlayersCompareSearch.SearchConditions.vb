' Builds and guards the two search-condition rows of the player comparison search form. Choosing
' the first option refills both condition combo boxes with one identical list of criteria, clears
' both value boxes, records the choice in intChoose and then calls AfterChoose. The second row is
' usable only while the first combo holds something other than its leading "None" entry, and it is
' reset when the first falls back. Leaving either value box checks its text with CheckInput and
' turns negative numbers into zero, with the shared booLoad flag raised while focus is forced
' back.
Partial Public Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

    Private Sub optChoose1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optChoose1.CheckedChanged
        Try

            Dim i As Short
            ' Only entries 1 and 2 of this array are used below, one per condition row.
            Dim cmbComboBox() As ComboBox = ControlArrayUtils.getControlArray(Me, "cmbCondition", "")

            ' Every list starts with "None" at index 0, which cmbCondition1_SelectedIndexChanged
            ' treats as no condition.
            For i = 1 To 2
                Call cmbComboBox(i).Items.Clear()
                Call cmbComboBox(i).Items.Add("None")
            Next i
            txtCondition1.Text = ""
            txtCondition2.Text = ""
            ' Positions after "Is in a Team" shift with the number of teams in use: with 3 of the
            ' 100 slots active, "Is not in a Team" lands at index 5 and each list holds 87 items
            ' (None, 2 team entries, 3 names, 33 fixed criteria, 45 goalie-stat entries, 3 OV
            ' entries).
            For i = 1 To 2
                Call cmbComboBox(i).Items.Add("Is in a Team")
                For intCount As Short = 1 To 100
                    If udtTeam(intCount).booUse Then
                        Call cmbComboBox(i).Items.Add("Is in " & udtTeam(intCount).strName)
                    End If
                Next intCount
                Call cmbComboBox(i).Items.Add("Is not in a Team")
                Call cmbComboBox(i).Items.Add("Country")
                Call cmbComboBox(i).Items.Add("Age Equal")
                Call cmbComboBox(i).Items.Add("Age Over")
                Call cmbComboBox(i).Items.Add("Age Under")
                Call cmbComboBox(i).Items.Add("Contract Equal")
                Call cmbComboBox(i).Items.Add("Contract Over")
                Call cmbComboBox(i).Items.Add("Contract Under")
                Call cmbComboBox(i).Items.Add("Salary Equal")
                Call cmbComboBox(i).Items.Add("Salary Over")
                Call cmbComboBox(i).Items.Add("Salary Under")
                Call cmbComboBox(i).Items.Add("Is a Rookie")
                Call cmbComboBox(i).Items.Add("Is not a Rookie")
                Call cmbComboBox(i).Items.Add("Is a Protected")
                Call cmbComboBox(i).Items.Add("Is not a Protected")
                Call cmbComboBox(i).Items.Add("Is a No Apply Rerate")
                Call cmbComboBox(i).Items.Add("Is not a No Apply Rerate")
                Call cmbComboBox(i).Items.Add("Is a No Trade")
                Call cmbComboBox(i).Items.Add("Is not a No Trade")
                Call cmbComboBox(i).Items.Add("Is a Can Play Pro")
                Call cmbComboBox(i).Items.Add("Is not a Can Play Pro")
                Call cmbComboBox(i).Items.Add("Is a Can Play Farm")
                Call cmbComboBox(i).Items.Add("Is not a Can Play Farm")
                Call cmbComboBox(i).Items.Add("Heigth Equal")
                Call cmbComboBox(i).Items.Add("Height Over")
                Call cmbComboBox(i).Items.Add("Height Under")
                Call cmbComboBox(i).Items.Add("Weigth Equal")
                Call cmbComboBox(i).Items.Add("Weight Over")
                Call cmbComboBox(i).Items.Add("Weight Under")
                Call cmbComboBox(i).Items.Add("Status")
                Call cmbComboBox(i).Items.Add("Suspension")
                Call cmbComboBox(i).Items.Add("Condition")
                Call cmbComboBox(i).Items.Add("Play Pro Team")
                Call cmbComboBox(i).Items.Add("Play Farm Team")
                ' Each of the 15 labels in row 0 of strGoalerStat yields Equal, Over and Under
                ' entries.
                For intCount As Short = 1 To 15
                    Call cmbComboBox(i).Items.Add(strGoalerStat(0, intCount) & " Equal")
                    Call cmbComboBox(i).Items.Add(strGoalerStat(0, intCount) & " Over")
                    Call cmbComboBox(i).Items.Add(strGoalerStat(0, intCount) & " Under")
                Next intCount
                Call cmbComboBox(i).Items.Add("OV Equal")
                Call cmbComboBox(i).Items.Add("OV Over")
                Call cmbComboBox(i).Items.Add("OV Under")
            Next i
            ' Records which option built the lists before AfterChoose runs.
            intChoose = 1
            Call AfterChoose()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub txtCondition1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCondition1.Leave
        Try
            ' An empty box counts as no value, and nothing is checked while booLoad is set.
            If booLoad Then Exit Sub
            If Len(txtCondition1.Text) = 0 Then Exit Sub
            Dim numValue As Integer
            If Not CheckInput(txtCondition1.Text, InputType.LetterNumberOnly, False, False) Then
                ' booLoad is raised only around the Focus call, so handlers that check it skip
                ' work during that forced move.
                booLoad = True
                txtCondition1.Focus()
                booLoad = False
            Else
                ' Val reads the leading number, so "12abc" gives 12; a result such as -5 is
                ' rewritten as "0", and a value too large for Integer makes CInt throw into
                ' CatchError.
                numValue = CInt(Val(txtCondition1.Text))
                If numValue < 0 Then
                    txtCondition1.Text = "0"
                End If
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub txtCondition2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCondition2.Leave
        Try
            If booLoad Then Exit Sub
            If Len(txtCondition2.Text) = 0 Then Exit Sub
            Dim numValue As Integer
            ' Same validation and clamping as txtCondition1_Leave, for the second row.
            If Not CheckInput(txtCondition2.Text, InputType.LetterNumberOnly, False, False) Then
                booLoad = True
                txtCondition2.Focus()
                booLoad = False
            Else
                numValue = CInt(Val(txtCondition2.Text))
                If numValue < 0 Then
                    txtCondition2.Text = "0"
                End If
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub cmbCondition1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCondition1.SelectedIndexChanged
        Try
            ' Index 0 is "None", so any real first condition unlocks the second row.
            If cmbCondition1.SelectedIndex > 0 Then
                cmbCondition2.Enabled = True
                txtCondition2.Enabled = True
            Else
                ' Resetting row two to "None" with an empty value keeps a second condition from
                ' outliving the first.
                cmbCondition2.Enabled = False
                txtCondition2.Enabled = False
                cmbCondition2.SelectedIndex = 0
                txtCondition2.Text = ""
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

End Class
