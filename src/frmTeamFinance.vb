' Shows one team's finance settings, read from the udtTeam entry at intTeamSelect and the
' league-wide udtLeague flags. On load it centres the form, checks the team index and fills the
' pro and farm arena capacity, ticket price, season ticket, popularity and special salary cap
' boxes. Name-based control arrays come from ControlArrayUtils, and capacity totals are summed as
' the boxes are filled. Edit access then depends on FullSTHS and the league finance flags, and
' UpdateFinance runs last. Closing the form hides it and brings frmTeam back.
Option Strict Off
Option Explicit On
Partial Class frmTeamFinance
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' WithEvents lets Handles clauses in this class bind to these controls' events.
	''' </summary>
	Public WithEvents Label33 As Label
	Public WithEvents Label34 As Label
	Public WithEvents txtFarmSeasonTicket As TextBox
	Public WithEvents Label35 As Label
	Public WithEvents lblFarmArenaCapacityTotal As Label
	Public WithEvents Label37 As Label
	Public WithEvents Label36 As Label
	Public WithEvents lblFarmEstimatedRevenue As Label
	Public WithEvents txtProTeamPopularity As TextBox
	Public WithEvents Label38 As Label
	Public WithEvents txtFarmTeamPopularity As TextBox
	Public WithEvents Label39 As Label
	Public WithEvents Label40 As Label
	Public WithEvents lblProSalaryCapToDate As Label
	Public WithEvents Label42 As Label
	Public WithEvents lblFarmSalaryCapToDate As Label
	Public WithEvents Label56 As Label
	Public WithEvents lblProYearToDateExpenses As Label
	Public WithEvents Label44 As Label
	Public WithEvents lblFarmYearToDateExpenses As Label
	Public WithEvents txtSalaryCapSpecial4 As TextBox
	Public WithEvents txtSalaryCapSpecial3 As TextBox
	Public WithEvents txtSalaryCapSpecial2 As TextBox
	Public WithEvents txtSalaryCapSpecial1 As TextBox
	Public WithEvents Label43 As Label
	Public WithEvents Label45 As Label
	Public WithEvents Label46 As Label
	Public WithEvents Label47 As Label
	Public WithEvents Label48 As Label
	Public WithEvents Label49 As Label
	Public WithEvents txtSalaryCapSpecial8 As TextBox
	Public WithEvents txtSalaryCapSpecial7 As TextBox
	Public WithEvents txtSalaryCapSpecial6 As TextBox
	Public WithEvents txtSalaryCapSpecial5 As TextBox
	Public WithEvents Label50 As Label
	Public WithEvents Label51 As Label
	Public WithEvents Label52 As Label
	Public WithEvents Label53 As Label
	Public WithEvents txtSalaryCapSpecial10 As TextBox
	Public WithEvents txtSalaryCapSpecial9 As TextBox
	Public WithEvents Label54 As Label
	Public WithEvents Label55 As Label
	Public WithEvents Line1 As Label
#End Region

    ''' <summary>
    ''' Every close, including the one forced by a bad team index during load, comes through here
    ''' and hands control back to frmTeam.
    ''' </summary>
    Private Sub frmTeamFinance_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        frmTeam.Show()
        frmTeam.BringToFront()
    End Sub


    Private Sub frmTeamFinance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Integer division is not used, so CInt rounds half to even: a 1921-pixel-wide screen
            ' and an 800-pixel form give 1121 / 2 = 560.5, which becomes 560.
            Me.Left = CInt((SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2)
            Me.Top = CInt((SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2)

            Dim intTotalProCapacity As Integer
            Dim intTotalFarmCapacity As Integer
            Dim intCount As Short
            Dim txtArenaCapacity As TextBox()
            Dim txtFarmArenaCapacity As TextBox()
            Dim txtSalaryCapSpecial As TextBox()
            Dim txtTicket As TextBox()
            Dim txtFarmTicket As TextBox()

            Me.Text = strFormTitle & Trim(udtTeam(intTeamSelect).strName)

            ' The loops below read indexes 1 to 5, 1 to 2 and 1 to 10 of these arrays, so each one
            ' must hold entries at those positions.
            txtArenaCapacity = ControlArrayUtils.getControlArray(Me, "txtArenaCapacity", "")
            txtFarmArenaCapacity = ControlArrayUtils.getControlArray(Me, "txtFarmArenaCapacity", "")
            txtSalaryCapSpecial = ControlArrayUtils.getControlArray(Me, "txtSalaryCapSpecial", "")
            txtTicket = ControlArrayUtils.getControlArray(Me, "txtTicket", "")
            txtFarmTicket = ControlArrayUtils.getControlArray(Me, "txtFarmTicket", "")

            ' Only team indexes 1 to 100 are accepted; anything else reports an error and closes
            ' the form before any field is filled.
            If (intTeamSelect < 1) Or (intTeamSelect > 100) Then
                GeneralError()
                Me.Close()
                Exit Sub
            End If

            ' This replaces the title set earlier with the full "title - team - Finance" form.
            Me.Text = strFormTitle & " - " & Trim(udtTeam(intTeamSelect).strName) & " - Finance"
            lblTeamName.Text = Trim(udtTeam(intTeamSelect).strName) & " Finance"

            For intCount = 1 To 5
                ' Option Strict Off lets the numeric team values be assigned to Text through
                ' implicit conversion.
                txtArenaCapacity(intCount).Text = udtTeam(intTeamSelect).lngArenaCapacity(intCount)

                txtTicket(intCount).Text = udtTeam(intTeamSelect).intTicketPrice(intCount)
                intTotalProCapacity = intTotalProCapacity + udtTeam(intTeamSelect).lngArenaCapacity(intCount)
                ' Outside full mode, capacity boxes are always locked, while ticket boxes stay
                ' editable only when the league lets the GM change ticket prices.
                If FullSTHS = False Then
                    txtArenaCapacity(intCount).Enabled = False
                    If udtLeague.booGMCanChangeTicketPrice = False Then
                        txtTicket(intCount).Enabled = False
                    End If
                End If
                ' Farm teams have only two capacity and ticket tiers, so the same loop fills
                ' indexes 1 and 2 alongside the pro tiers.
                If intCount <= 2 Then
                    txtFarmArenaCapacity(intCount).Text = udtTeam(intTeamSelect).udtFarm.lngArenaCapacity(intCount)
                    txtFarmTicket(intCount).Text = udtTeam(intTeamSelect).udtFarm.intTicketPrice(intCount)
                    intTotalFarmCapacity = intTotalFarmCapacity + udtTeam(intTeamSelect).udtFarm.lngArenaCapacity(intCount)
                    If FullSTHS = False Then
                        txtFarmArenaCapacity(intCount).Enabled = False
                        If udtLeague.booGMCanChangeTicketPrice = False Then
                            txtFarmTicket(intCount).Enabled = False
                        End If
                    End If

                End If
            Next

            lblArenaCapacityTotal.Text = intTotalProCapacity

            lblFarmArenaCapacityTotal.Text = intTotalFarmCapacity

            txtProSeasonTicket.Text = udtTeam(intTeamSelect).sngSeasonTicket
            txtFarmSeasonTicket.Text = udtTeam(intTeamSelect).udtFarm.sngSeasonTicket

            txtProTeamPopularity.Text = udtTeam(intTeamSelect).sngTeamPopularity
            txtFarmTeamPopularity.Text = udtTeam(intTeamSelect).udtFarm.sngTeamPopularity

            ' Any exception while filling the special salary caps is swallowed, so the boxes after
            ' the failing one keep their designer text and loading carries on.
            Try
                For intCount = 1 To 10
                    txtSalaryCapSpecial(intCount).Text = udtTeam(intTeamSelect).lngSpecialSalaryCap(intCount)
                Next intCount
            Catch ex As Exception
            End Try

            ' Without full mode the change button is hidden and every salary cap and season ticket
            ' box is locked. With full mode, the caps are locked only when bonuses are not counted
            ' in payroll, and each popularity box is enabled only when its popularity and finance
            ' flags are both set.
            If FullSTHS = False Then
                cmdChangeFinance.Visible = False
                For intCount = 1 To 10
                    txtSalaryCapSpecial(intCount).Enabled = False
                Next intCount
                txtProSeasonTicket.Enabled = False
                txtFarmSeasonTicket.Enabled = False

            Else
                If udtLeague.booBonusinPayroll = False Then
                    For intCount = 1 To 10
                        txtSalaryCapSpecial(intCount).Enabled = False
                    Next intCount
                End If
                If udtLeague.booProTeamPopularity = True And udtLeague.booFinance = True Then txtProTeamPopularity.Enabled = True
                If udtLeague.booFarmTeamPopularity = True And udtLeague.booFarmFinance = True Then txtFarmTeamPopularity.Enabled = True
            End If

            ' These checks run after the earlier ones, so a disabled finance flag locks the boxes
            ' whatever the mode or ticket price permission allowed. For example, in full mode with
            ' booFinance False, the pro tickets are still locked.
            If udtLeague.booFinance = False Then
                For intCount = 1 To 5
                    txtArenaCapacity(intCount).Enabled = False
                    txtTicket(intCount).Enabled = False
                Next intCount
                txtProSeasonTicket.Enabled = False
            End If

            ' Farm boxes need both the farm and the pro finance flags; turning off either one
            ' locks all of them.
            If udtLeague.booFarmFinance = False Or udtLeague.booFinance = False Then
                For intCount = 1 To 2
                    txtFarmArenaCapacity(intCount).Enabled = False
                    txtFarmTicket(intCount).Enabled = False
                Next intCount
                txtFarmSeasonTicket.Enabled = False
            End If

            ' UpdateFinance runs only after every box has been filled and its enabled state
            ' settled.
            Call UpdateFinance()

        Catch ex As Exception
            ' Any other failure during loading goes to CatchError, and the form stays open with
            ' whatever was filled so far.
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
