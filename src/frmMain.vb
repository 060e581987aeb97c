' Runs the client's main window. On load it centres itself and sets up the shared league state.
' Once shown, it opens a league file named on the command line, or else the last league path
' stored in the registry. After a successful open, OpenClientMenu sets which menus are visible
' from league flags; PlaceTeam fills six division lists with the teams in use, and UnPlaceTeam
' clears them and collapses the window. A click in a list stores the chosen team number in the
' shared intTeamSelect, which the team and waiver items pass to CheckPassword before hiding this
' form and showing another.
Imports System.Runtime.InteropServices

Public Class frmMain
    Dim trd As Threading.Thread

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The window is centred on the primary monitor. For example, a screen 1920 wide and a
            ' form 600 wide give Left = 660.
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            strFormTitle = "VelleRio Hockey Simulator Client"
            booWarnMessage = True
            ' Both output folders default to the executable's folder with a trailing backslash,
            ' ready for a file name to be appended.
            udtLeague.strOutputFolder = My.Application.Info.DirectoryPath & "\"
            udtLeague.strCSVXMLOutputFolder = My.Application.Info.DirectoryPath & "\"
            ' Any exception in these setup steps goes to CatchError, and the form still loads.
            Call StartArray()
            Call StartVarClient()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub ClientfrmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            If CInt(Format(Now, "yy")) > dbExpireWarningDate.Year Then
                ' End stops the application at once after the message, so none of the loading
                ' below runs.
                Call MsgE("You are running an out of date version of " & Application.ProductName & "! Please download the latest version.", MessageBoxIcon.Exclamation)
                End
            End If
            ' OpenClientMenu hides this item again whenever the OS is not Windows.
            If IsRunningMicrosoft() Then mnuAssociatedFileType.Visible = True
            Dim strFile As String
            ' A path passed as the first command-line argument takes precedence over the registry
            ' entry.
            If My.Application.CommandLineArgs.Count > 0 Then
                strFile = My.Application.CommandLineArgs(0)
            Else
                strFile = ReadRegistryClient("LastLoadLeague")
            End If

            ' File.Exists is false for a missing or empty path, so the window then stays in its
            ' no-league state.
            If System.IO.File.Exists(strFile) Then
                ' The window stays shown while the file loads (showing it again from its own
                ' Shown handler raises Shown again under Mono), then is raised to the front.
                If OpenClientFile(strFile, True) Then Call OpenClientMenu()
                BringToFront()
            End If
        Catch ex As exception
            Catcherror(ex)
        End Try
    End Sub
    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        Try
            OpenFileDialog.Title = "Open VelleRio Hockey Simulator Client File"
            ' The dialog reopens in the folder that ReverseTrim derives from the previous choice,
            ' or in the application folder on first use.
            If OpenFileDialog.FileName <> "" Then OpenFileDialog.InitialDirectory = ReverseTrim(OpenFileDialog.FileName, "\", False) Else OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            ' Clearing FileName makes a cancelled dialog detectable, because an empty name after
            ' ShowDialog means nothing was picked.
            OpenFileDialog.FileName = ""
            OpenFileDialog.Filter = "STHS Client File (*.STC) |*.stc|All Files (*.*) | *.*"
            OpenFileDialog.ShowDialog()
            If OpenFileDialog.FileName = "" Then Exit Sub
            ' Only the last three characters are compared, ignoring case, so "league.sth" and
            ' "LEAGUE.STH" are both refused.
            If UCase(Microsoft.VisualBasic.Right(OpenFileDialog.FileName, 3)) = "STH" Then
                Call MsgE("The file you are trying to open can only be open by the full version of the simulator. Please open the STHS Client File.", MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' On a failed open, the lists and league menus are cleared so that no stale league
            ' stays on screen.
            If OpenClientFile(OpenFileDialog.FileName, True) Then Call OpenClientMenu() Else Call UnPlaceTeam()
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Sub OpenClientMenu()
        Try
            ' The waiver item appears only when waivers are enabled and WaiverDeadLine returns
            ' False.
            If udtLeague.booWaivers = False Then
                mnuWaiver.Visible = False
            Else
                If WaiverDeadLine() = True Then
                    mnuWaiver.Visible = False
                Else
                    mnuWaiver.Visible = True
                End If
            End If
            mnuTeam.Enabled = True
            ' With booNoRating set, all three rating items are hidden.
            If udtLeague.booNoRating = False Then
                mnuPlayersSearchComparison.Visible = True
                mnuOutputRatingsCSV.Visible = True
                mnuOutputRatingsSTR.Visible = True
            Else
                mnuPlayersSearchComparison.Visible = False
                mnuOutputRatingsCSV.Visible = False
                mnuOutputRatingsSTR.Visible = False
            End If
            ' This is the only place the download item is made visible; a website of ten
            ' characters or fewer leaves it in its current state.
            If Len(udtLeague.strWebsite) > 10 Then mnuDownloadLatestLeagueFile.Visible = True
            ' The stored file date is converted to local time and then shown as a long date and a
            ' short time.
            lblDate.Text = "Client File Date : " & FormatDateTime(udtLeague.dbClientFileDate.ToLocalTime, DateFormat.LongDate) & " at " & FormatDateTime(udtLeague.dbClientFileDate.ToLocalTime, DateFormat.ShortTime)
            If RuntimeInformation.IsOSPlatform(OSPlatform.Windows) = False Then mnuAssociatedFileType.Visible = False
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Public Sub PlaceTeam()
        Try
            ' Each array is indexed 1 to 6 by division, built by getControlArray from controls
            ' whose names start with lblDivision and lstDivision.
            Dim lblDivision() As label = CType(ControlArrayUtils.getControlArray(Me, "lblDivision", ""), Label())
            Dim lstDivision() As ListBox = CType(ControlArrayUtils.getControlArray(Me, "lstDivision", ""), ListBox())
            lblConference1.Text = udtLeague.strConferenceName(0, 1)
            lblConference1.Visible = True
            lblConference2.Text = udtLeague.strConferenceName(0, 2)
            lblConference2.Visible = True

            Dim r As Short
            For r = 1 To 6
                lstDivision(r).Items.Clear()
                lblDivision(r).Text = udtLeague.udtProDivision(r).strName
                lblDivision(r).Visible = True
                lstDivision(r).Visible = True
            Next
            ' Team slots 1 to 100 are scanned. Each used team is added to the list for its
            ' intDivision, so that value must be between 1 and 6. Each entry is a ListBoxClass
            ' holding the team number, which lstDivision_Click reads back.
            For r = 1 To 100
                If udtTeam(r).booUse = True Then
                    Dim objBoxList As ListBoxClass
                    objBoxList = New ListBoxClass
                    objBoxList.intNumber = r
                    objBoxList.strName = udtTeam(r).strName
                    lstDivision(udtTeam(r).intDivision).Items.Add(objBoxList)
                    objBoxList = Nothing
                End If
            Next
            mnuTeam.Enabled = True
            ' The height follows the width at a 1.18 ratio, so a width of 944 gives a height of
            ' 800. The form is then recentred for its new size.
            Me.Height = CInt(Me.Width / 1.18)
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            If IsRunningMicrosoft() = False Then Me.MaximizeBox = True
        Catch ex As exception
            Catcherror(ex)
        End Try
    End Sub

    Public Sub UnPlaceTeam()
        Try
            Dim lblDivision() As label = CType(ControlArrayUtils.getControlArray(Me, "lblDivision", ""), Label())
            Dim lstDivision() As ListBox = CType(ControlArrayUtils.getControlArray(Me, "lstDivision", ""), ListBox())
            Dim r As Short
            For r = 1 To 6
                lstDivision(r).Items.Clear()
                lblDivision(r).Visible = False
                lstDivision(r).Visible = False
            Next
            mnuTeam.Enabled = False
            mnuWaiver.Visible = False
            mnuDownloadLatestLeagueFile.Visible = False
            mnuPlayersSearchComparison.Visible = False
            mnuOutputRatingsCSV.Visible = False
            mnuOutputRatingsSTR.Visible = False
            lblConference1.Text = "No League File Loaded!"
            lblConference2.Visible = False
            ' The window collapses to a 94-pixel strip that shows only the "No League File
            ' Loaded!" label.
            Me.Height = 94
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            If IsRunningMicrosoft() = False Then Me.MaximizeBox = True
        Catch ex As exception
            Catcherror(ex)
        End Try
    End Sub

    Private Sub lstDivision_Click(sender As Object, e As EventArgs) Handles lstDivision1.Click, lstDivision2.Click, lstDivision3.Click, lstDivision4.Click, lstDivision5.Click, lstDivision6.Click
        Try
            Dim lsDivision() As ListBox = CType(ControlArrayUtils.getControlArray(Me, "lstDivision", ""), ListBox())
            Dim r As Short
            ' Clearing the selection in every list without focus keeps at most one team selected
            ' across the six divisions.
            For r = 1 To 6
                If lsDivision(r).Focused = False Then lsDivision(r).SelectedIndex = -1
            Next
            For r = 1 To 6
                If lsDivision(r).Focused = True Then
                    Dim objBoxList As ListBoxClass
                    objBoxList = New ListBoxClass
                    ' A click that selects nothing leaves intTeamSelect unchanged.
                    If lsDivision(r).SelectedItem Is Nothing Then Exit Sub
                    objBoxList = lsDivision(r).SelectedItem
                    intTeamSelect = objBoxList.intNumber
                    objBoxList = Nothing
                    Exit Sub
                End If
            Next
        Catch ex As exception
            Catcherror(ex)
        End Try
    End Sub

    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
        Me.Hide()
        frmAboutBox.Show()
    End Sub

    Private Sub mnuViewTeam_Click(sender As Object, e As EventArgs) Handles mnuViewTeam.Click, lstDivision1.DoubleClick, lstDivision2.DoubleClick, lstDivision3.DoubleClick, lstDivision4.DoubleClick, lstDivision5.DoubleClick, lstDivision6.DoubleClick
        Try
            ' For an Integer, comparing with Nothing means comparing with 0, so team 0 counts as
            ' no selection. A False from CheckPassword keeps this form open.
            If intTeamSelect <> Nothing Then
                If CheckPassword(intTeamSelect) = False Then Exit Sub
                frmTeam.Show()
                Me.Hide()
            Else
                Call MsgI("No Team Selected!", MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub mnuOutputRatingsCSV_Click(sender As Object, e As EventArgs) Handles mnuOutputRatingsCSV.Click
        ' The False argument is passed straight to OutputRatingCSV; these two items are visible
        ' only when booNoRating is off.
        OutputRatingCSV(False)
    End Sub

    Private Sub mnuOutputRatingsSTR_Click(sender As Object, e As EventArgs) Handles mnuOutputRatingsSTR.Click
        OutputSTRFile()
    End Sub

    Private Sub mnuWaiver_Click(sender As Object, e As EventArgs) Handles mnuWaiver.Click
        Try
            ' This uses the same selection and password gate as viewing a team, but opens the
            ' waiver form instead.
            If intTeamSelect <> Nothing Then
                If CheckPassword(intTeamSelect) = False Then Exit Sub
                frmWaiver.Show()
                Me.Hide()
            Else
                Call MsgI("No Team Selected!", MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub mnuPlayersSearchComparison_Click(sender As Object, e As EventArgs) Handles mnuPlayersSearchComparison.Click
        ' An empty league name is taken to mean no file is loaded. The comparison also needs full
        ' ratings, not just booNoRating off.
        If udtLeague.strName = "" Then
            Call MsgE("No file open.", MessageBoxIcon.Exclamation)
        ElseIf udtLeague.booFullRating = False Then
            Call MsgE("You are playing with reduced ratings. The player’s comparison doesn’t work with reduced ratings.", MessageBoxIcon.Exclamation)
        Else
            Me.Hide()
            frmPlayersCompareSearch.Show()
        End If
    End Sub

    Private Sub mnuAssociatedFileType_Click(sender As Object, e As EventArgs) Handles mnuAssociatedFileType.Click
        ' Only an explicit Yes goes on to write the association.
        intMsgBox = MsgQ("Are you sure you want to associate the STC file type to the STHS-Client?", MessageBoxIcon.Information)
        If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
        Call AssociateFileType("STC", "STHS-Client")
    End Sub

    Private Sub mnuDownloadLatestLeagueFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuDownloadLatestLeagueFile.Click
        Try
            intMsgBox = MsgQ("Do you want to try to download the latest league file?", MessageBoxIcon.Information)
            If intMsgBox <> MsgBoxResult.Yes Then Exit Sub
            ' The download uses the last league path stored in the registry, not the file opened
            ' from the command line.
            Dim strFileName As string = ReadRegistryClient("LastLoadLeague")
            ' The flag is False while DownloadLatestClientFile runs and True afterwards. If the
            ' call throws, CatchError runs and the flag stays False.
            booDownloadClientFileAvailable = False
            DownloadLatestClientFile(strFileName)
            booDownloadClientFileAvailable = True
        Catch ex As Exception
            Call CatchError(ex)
        End Try
    End Sub

    Private Sub mnuRatingCreation_Click(sender As Object, e As EventArgs) Handles mnuRatingCreation.Click
        ' The utility form is shown before this one is hidden, so one window is always visible.
        UtilityFrmMain.Show()
        Me.Hide()
    End Sub
End Class
