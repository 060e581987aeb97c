' Drives a form for picking a base skater or goalie, up to three others to compare it with, and
' search conditions. On load the base combo gets active, non-retired entries whose number also
' encodes their kind: skaters keep their index (1–10000) and goalies are shifted to 10001–11000.
' Each EnablePlayerN routine reads that range to fill the next comparison combo with the same
' kind, or calls that slot's result routine if a player is already chosen there. Reset clears the
' comparison slots, and on a full reset the base slot too. Choosing the first search option
' rebuilds both condition combos and then opens the first condition through AfterChoose.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' WithEvents lets Handles clauses bind to these controls' events, as the optChoose0 handler
	''' below does.
	''' </summary>
	Public WithEvents LblResult2 As System.Windows.Forms.Label
	Public WithEvents LblResult3 As System.Windows.Forms.Label
	Public WithEvents lblConditionP3 As System.Windows.Forms.Label
	Public WithEvents lblConditionP4 As System.Windows.Forms.Label
	Public WithEvents Label77 As System.Windows.Forms.Label
	Public WithEvents txtCondition2 As System.Windows.Forms.TextBox
	Public WithEvents txtCondition1 As System.Windows.Forms.TextBox
	Public WithEvents cmbCondition2 As System.Windows.Forms.ComboBox
	Public WithEvents cmbCondition1 As System.Windows.Forms.ComboBox
	Public WithEvents optChoose1 As System.Windows.Forms.RadioButton
	Public WithEvents optChoose0 As System.Windows.Forms.RadioButton
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents cmdSearch As System.Windows.Forms.Button
	Public WithEvents lstPlayer As System.Windows.Forms.ListBox
	Public WithEvents Label9 As System.Windows.Forms.Label

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		
		Me.Close()
		
	End Sub
	
	''' <summary>
	''' Runs however the form closes, whether through cmdExit or the window's close box, so the main
	''' form always comes back to the front.
	''' </summary>
	Private Sub frmPlayersCompare_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		Try
			
			frmMain.Show()
			frmMain.BringToFront()
			
		Catch ex As Exception
			
			VelleRio.CatchError(ex)
			
		End Try
		
	End Sub

    Private Sub frmLines_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Centres the form on the primary monitor. For example, a 1920-wide screen and an
            ' 800-wide form give Left = 560. Division yields a Double, which is narrowed
            ' implicitly because Option Strict is off.
            Me.Left = (Windows.Forms.SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (Windows.Forms.SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            Me.Text = Variable.strFormTitle & " - Players Search / Comparaison"

            Dim intLoop As Short

            'Load select base player
            For intLoop = 1 To 10000
                ' Only skaters that are in use and not retired can be the base. Each item keeps
                ' its array index as intNumber, so skater 42 becomes 42.
                If udtPlayer(intLoop).booUse = True And udtPlayer(intLoop).booRetire = False Then
                    Dim objListBoxClass As New VelleRio.ListBoxClass
                    objListBoxClass.intNumber = intLoop
                    objListBoxClass.strName = udtPlayer(intLoop).strName
                    cmbPlayer1.Items.Add(objListBoxClass)
                    ' This drops only the local reference; the combo keeps the object it was
                    ' given.
                    objListBoxClass = Nothing
                End If
            Next intLoop

            For intLoop = 1 To 1000
                If udtGoaler(intLoop).booUse = True And udtGoaler(intLoop).booRetire = False Then
                    Dim objListBoxClass As New VelleRio.ListBoxClass
                    ' Goalies are offset by 10000, so goalie 5 becomes 10005. Their numbers never
                    ' collide with skaters', and the EnablePlayerN routines can tell the kind from
                    ' the range.
                    objListBoxClass.intNumber = intLoop + 10000
                    objListBoxClass.strName = udtGoaler(intLoop).strName
                    cmbPlayer1.Items.Add(objListBoxClass)
                    objListBoxClass = Nothing
                End If
            Next intLoop

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The parameter hides the form-level intPlayer1 that Reset clears, so the range tests here use
    ''' the value passed in.
    ''' </summary>
    Private Sub EnablePlayer2(ByVal intPlayer1 As Short)

        Try

            ' A nonzero intPlayer2 means this slot already has a player, so the list is left
            ' untouched and only the result is shown. Reset zeroes it, which forces the rebuild
            ' below.
            If intPlayer2 <> 0 Then
                ShowResultPlayer2()
                Exit Sub
            End If

            cmbPlayer2.Items.Clear()
            Dim intLoop As Short
            ' The range picks the list: 42 gives skaters and 10005 gives goalies, while 0 or
            ' anything above 11000 goes to GeneralError. Unlike the base list, retired entries are
            ' included here.
            If intPlayer1 > 0 And intPlayer1 <= 10000 Then
                For intLoop = 1 To 10000
                    If udtPlayer(intLoop).booUse Then
                        Dim objListBoxClass As New VelleRio.ListBoxClass
                        objListBoxClass.intNumber = intLoop
                        objListBoxClass.strName = udtPlayer(intLoop).strName
                        cmbPlayer2.Items.Add(objListBoxClass)
                        objListBoxClass = Nothing
                    End If
                Next intLoop
            ElseIf intPlayer1 > 10000 And intPlayer1 <= 11000 Then
                For intLoop = 1 To 1000
                    If udtGoaler(intLoop).booUse Then
                        Dim objListBoxClass As New VelleRio.ListBoxClass
                        objListBoxClass.intNumber = intLoop + 10000
                        objListBoxClass.strName = udtGoaler(intLoop).strName
                        cmbPlayer2.Items.Add(objListBoxClass)
                        objListBoxClass = Nothing
                    End If
                Next intLoop
            Else
                VelleRio.GeneralError()
            End If

            ' The combo has been disabled since Reset and opens only at this point.
            cmbPlayer2.Enabled = True

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as EnablePlayer2 for the second comparison slot, keyed on intPlayer3 and
    ''' cmbPlayer3. Any change to the candidate rules has to be repeated in all three routines.
    ''' </summary>
    Private Sub EnablePlayer3(ByVal intPlayer1 As Short)

        Try

            If intPlayer3 <> 0 Then
                ShowResultPlayer3()
                Exit Sub
            End If

            cmbPlayer3.Items.Clear()
            Dim intLoop As Short
            If intPlayer1 > 0 And intPlayer1 <= 10000 Then
                For intLoop = 1 To 10000
                    If udtPlayer(intLoop).booUse Then
                        Dim objListBoxClass As New VelleRio.ListBoxClass
                        objListBoxClass.intNumber = intLoop
                        objListBoxClass.strName = udtPlayer(intLoop).strName
                        cmbPlayer3.Items.Add(objListBoxClass)
                        objListBoxClass = Nothing
                    End If
                Next intLoop
            ElseIf intPlayer1 > 10000 And intPlayer1 <= 11000 Then
                For intLoop = 1 To 1000
                    If udtGoaler(intLoop).booUse Then
                        Dim objListBoxClass As New VelleRio.ListBoxClass
                        objListBoxClass.intNumber = intLoop + 10000
                        objListBoxClass.strName = udtGoaler(intLoop).strName
                        cmbPlayer3.Items.Add(objListBoxClass)
                        objListBoxClass = Nothing
                    End If
                Next intLoop
            Else
                VelleRio.GeneralError()
            End If


            cmbPlayer3.Enabled = True

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same steps for the third comparison slot, keyed on intPlayer4 and cmbPlayer4.
    ''' </summary>
    Private Sub EnablePlayer4(ByVal intPlayer1 As Short)

        Try

            If intPlayer4 <> 0 Then
                ShowResultPlayer4()
                Exit Sub
            End If

            cmbPlayer4.Items.Clear()
            Dim intLoop As Short
            If intPlayer1 > 0 And intPlayer1 <= 10000 Then
                For intLoop = 1 To 10000
                    If udtPlayer(intLoop).booUse Then
                        Dim objListBoxClass As New VelleRio.ListBoxClass
                        objListBoxClass.intNumber = intLoop
                        objListBoxClass.strName = udtPlayer(intLoop).strName
                        cmbPlayer4.Items.Add(objListBoxClass)
                        objListBoxClass = Nothing
                    End If
                Next intLoop
            ElseIf intPlayer1 > 10000 And intPlayer1 <= 11000 Then
                For intLoop = 1 To 1000
                    If udtGoaler(intLoop).booUse Then
                        Dim objListBoxClass As New VelleRio.ListBoxClass
                        objListBoxClass.intNumber = intLoop + 10000
                        objListBoxClass.strName = udtGoaler(intLoop).strName
                        cmbPlayer4.Items.Add(objListBoxClass)
                        objListBoxClass = Nothing
                    End If
                Next intLoop
            Else
                VelleRio.GeneralError()
            End If


            cmbPlayer4.Enabled = True

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' With booFull False, the base selection survives and only the three comparison slots are
    ''' cleared. The items in cmbPlayer1 are never removed, so the list built on load stays in
    ''' place.
    ''' </summary>
    Private Sub Reset(ByVal booFull As Boolean)

        Try

            Dim intLoop As Short
            ' Labels are found by name prefix. The loop below indexes 1 to 18, so every prefix
            ' needs labels at those numbers.
            Dim objlblStatP1() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP1_", "")
            Dim objlblStatLabelP1() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabelP1_", "")
            Dim objlblStatP2() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP2_", "")
            Dim objlblStatLabelP2() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabelP2_", "")
            Dim objlblStatP2Result() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP2Result_", "")
            Dim objlblStatP3() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP3_", "")
            Dim objlblStatLabelP3() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabelP3_", "")
            Dim objlblStatP3Result() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP3Result_", "")
            Dim objlblStatP4() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP4_", "")
            Dim objlblStatLabelP4() As Label = ControlArrayUtils.getControlArray(Me, "lblStatLabelP4_", "")
            Dim objlblStatP4Result() As Label = ControlArrayUtils.getControlArray(Me, "lblStatP4Result_", "")

            ' Each of the 18 rows is blanked and hidden for all four players, along with the
            ' result column for players 2–4.
            For intLoop = 1 To 18

                objlblStatP1(intLoop).Text = ""
                objlblStatLabelP1(intLoop).Text = ""
                objlblStatP1(intLoop).Visible = False
                objlblStatLabelP1(intLoop).Visible = False
                objlblStatP2(intLoop).Text = ""
                objlblStatLabelP2(intLoop).Text = ""
                objlblStatP2(intLoop).Visible = False
                objlblStatLabelP2(intLoop).Visible = False
                objlblStatP2Result(intLoop).Text = ""
                objlblStatP2Result(intLoop).Visible = False
                objlblStatP3(intLoop).Text = ""
                objlblStatLabelP3(intLoop).Text = ""
                objlblStatP3(intLoop).Visible = False
                objlblStatLabelP3(intLoop).Visible = False
                objlblStatP3Result(intLoop).Text = ""
                objlblStatP3Result(intLoop).Visible = False
                objlblStatP4(intLoop).Text = ""
                objlblStatLabelP4(intLoop).Text = ""
                objlblStatP4(intLoop).Visible = False
                objlblStatLabelP4(intLoop).Visible = False
                objlblStatP4Result(intLoop).Text = ""
                objlblStatP4Result(intLoop).Visible = False
            Next intLoop

            lblConditionP2Label.Visible = False
            lblConditionP2.Visible = False
            lblConditionP2.Text = ""
            lblConditionResultP2.Visible = False
            lblConditionResultP2.Text = ""
            lblConditionP3Label.Visible = False
            lblConditionP3.Visible = False
            lblConditionP3.Text = ""
            lblConditionResultP3.Visible = False
            lblConditionResultP3.Text = ""
            lblConditionP4Label.Visible = False
            lblConditionP4.Visible = False
            lblConditionP4.Text = ""
            lblConditionResultP4.Visible = False
            lblConditionResultP4.Text = ""

            ' Zeroing intPlayer2–4 makes the next EnablePlayerN call rebuild its list instead of
            ' showing an old result.
            cmbPlayer2.Items.Clear()
            ' The prompts number the comparison slots, so cmbPlayer2 is comparison #1 and
            ' cmbPlayer4 is #3.
            cmbPlayer2.Text = "Select Player #1"
            cmbPlayer2.Enabled = False
            intPlayer2 = 0
            cmbPlayer3.Items.Clear()
            cmbPlayer3.Text = "Select Player #2"
            cmbPlayer3.Enabled = False
            intPlayer3 = 0
            cmbPlayer4.Items.Clear()
            cmbPlayer4.Text = "Select Player #3"
            cmbPlayer4.Enabled = False
            intPlayer4 = 0

            ' Only a full reset forgets the base player and hides its condition labels.
            If booFull Then

                intPlayer1 = 0
                lblConditionP1Label.Visible = False
                lblConditionP1.Visible = False
                lblConditionP1.Text = ""
                cmbPlayer1.Text = "Select Base Player"

            End If

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click

        'Reset
        Call Reset(True)

    End Sub

    ''' <summary>
    ''' Expects both condition combos to already hold items. Index 0 is "None" as the optChoose0
    ''' handler builds them; an empty combo would make SelectedIndex = 0 throw, and CatchError would
    ''' receive it.
    ''' </summary>
    Private Sub AfterChoose()

        Try

            cmbCondition1.SelectedIndex = 0
            cmbCondition2.SelectedIndex = 0

            cmbCondition1.Enabled = True
            txtCondition1.Enabled = True
            ' Only the first condition is opened here; the second stays disabled.
            cmbCondition2.Enabled = False
            txtCondition2.Enabled = False
            cmdSearch.Enabled = True

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged is raised both when the option becomes checked and when it becomes unchecked.
    ''' The body does not test Checked, so both combos are rebuilt on either transition.
    ''' </summary>
    Private Sub optChoose0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optChoose0.CheckedChanged

        Try

            ' The prefix "cmbCondition" resolves cmbCondition1 and cmbCondition2 at indexes 1 and
            ' 2, matching the two loops below.
            Dim objCombo() As ComboBox = ControlArrayUtils.getControlArray(Me, "cmbCondition", "")
            Dim intLoop As Short
            Dim intLoop2 As Short

            For intLoop = 1 To 2
                objCombo(intLoop).Items.Clear()
                ' "None" goes first at index 0, so AfterChoose's SelectedIndex = 0 starts each
                ' combo with no condition.
                objCombo(intLoop).Items.Add("None")
            Next intLoop

            txtCondition1.Text = ""
            txtCondition2.Text = ""

            For intLoop = 1 To 2

                objCombo(intLoop).Items.Add("Is in a Team")

                ' A team entry is added only for each used team among 1..100, so every later entry
                ' shifts with that count. With 3 used teams, "Is not in a Team" sits at index 5.
                For intLoop2 = 1 To 100

                    If udtTeam(intLoop2).booUse <> False Then
                        objCombo(intLoop).Items.Add("Is in " & udtTeam(intLoop2).strName)
                    End If

                Next intLoop2

                objCombo(intLoop).Items.Add("Is not in a Team")

                objCombo(intLoop).Items.Add("Country")

                objCombo(intLoop).Items.Add("Age Equal")
                objCombo(intLoop).Items.Add("Age Over")
                objCombo(intLoop).Items.Add("Age Under")

                objCombo(intLoop).Items.Add("Contract Equal")
                objCombo(intLoop).Items.Add("Contract Over")
                objCombo(intLoop).Items.Add("Contract Under")

                objCombo(intLoop).Items.Add("Salary Equal")
                objCombo(intLoop).Items.Add("Salary Over")
                objCombo(intLoop).Items.Add("Salary Under")

                objCombo(intLoop).Items.Add("Is a Rookie")
                objCombo(intLoop).Items.Add("Is not a Rookie")

                objCombo(intLoop).Items.Add("Is a Protected")
                objCombo(intLoop).Items.Add("Is not a Protected")

                objCombo(intLoop).Items.Add("Is a No Apply Rerate")
                objCombo(intLoop).Items.Add("Is not a No Apply Rerate")

                objCombo(intLoop).Items.Add("Is a No Trade")
                objCombo(intLoop).Items.Add("Is not a No Trade")

                objCombo(intLoop).Items.Add("Is a Can Play Pro")
                objCombo(intLoop).Items.Add("Is not a Can Play Pro")

                objCombo(intLoop).Items.Add("Is a Can Play Farm")
                objCombo(intLoop).Items.Add("Is not a Can Play Farm")

                objCombo(intLoop).Items.Add("Heigth Equal")
                objCombo(intLoop).Items.Add("Height Over")
                objCombo(intLoop).Items.Add("Height Under")

                objCombo(intLoop).Items.Add("Weigth Equal")
                objCombo(intLoop).Items.Add("Weight Over")
                objCombo(intLoop).Items.Add("Weight Under")

                objCombo(intLoop).Items.Add("Status")
                objCombo(intLoop).Items.Add("Suspension")
                objCombo(intLoop).Items.Add("Condition")

                objCombo(intLoop).Items.Add("Play Center")
                objCombo(intLoop).Items.Add("Play Left Wing")
                objCombo(intLoop).Items.Add("Play Right Wing")
                objCombo(intLoop).Items.Add("Play Defense")
                objCombo(intLoop).Items.Add("Play Pro Team")
                objCombo(intLoop).Items.Add("Play Farm Team")

                ' Row 0 of strPlayerStat supplies 17 stat names, each given Equal, Over and Under,
                ' for 51 entries.
                For intLoop2 = 1 To 17
                    objCombo(intLoop).Items.Add(strPlayerStat(0, intLoop2) & " Equal")
                    objCombo(intLoop).Items.Add(strPlayerStat(0, intLoop2) & " Over")
                    objCombo(intLoop).Items.Add(strPlayerStat(0, intLoop2) & " Under")
                Next intLoop2

                ' Each combo ends with 94 + T entries, where T is the number of used teams. With 3
                ' teams that is 97, and "OV Under" is the last at index 96.
                objCombo(intLoop).Items.Add("OV Equal")
                objCombo(intLoop).Items.Add("OV Over")
                objCombo(intLoop).Items.Add("OV Under")

            Next intLoop

            ' Records that the first search option is active, then opens the first condition
            ' through AfterChoose.
            intChoose = 0

            AfterChoose()

        Catch ex As Exception

            VelleRio.CatchError(ex)

        End Try

    End Sub

End Class
