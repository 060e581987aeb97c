''' <summary>
''' Imports player, coach and referee rating CSV files into shared state through the
''' AddPlayerToRating, AddCoachToRating and AddRefereeToRating routines, collects creator details,
''' and writes everything out with SaveRatingFile. Three Boolean flags record which categories have
''' been imported; saving warns about each missing one but still lets the user continue. Text boxes
''' copy their values into udtRatingCreator only when focus leaves them. Erasing clears the imported
''' data through ResetUtilityArray along with the flags, and closing the form also resets the data
''' before returning to frmMain.
''' </summary>
Public Class UtilityFrmMain
    
    ''' <summary>
    ''' Set True only after an import routine returns without throwing; read by cmdSave_Click for
    ''' its warnings and cleared by cmdEraseAllImport_Click.
    ''' </summary>
    Private booPlayersRatingDone As Boolean
    Private booCoachesRatingDone As Boolean
    Private booRefereesRatingDone As Boolean
    Private Sub UtilityFrmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            ' The division yields a Double that VB rounds when assigned to the Integer property,
            ' e.g. a 1920-wide monitor and an 801-wide form give 1119 / 2 = 559.5, which rounds to
            ' 560.
            Me.Left = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            Me.Text = strFormTitle & " - Rating Pack Creation"

            ' Starts the form with no import data left over from an earlier use.
            ResetUtilityArray()

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub frmUpdateStat_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        ' The data is reset before frmMain is shown again, so the next session of this form starts
        ' empty.
        ResetUtilityArray()
        Me.Hide()
        frmMain.Show()
        frmMain.BringToFront

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click

        Me.Close()
        
    End Sub

    Private Sub cmdSelectPlayerV2CSV_Click(sender As Object, e As EventArgs) Handles cmdSelectPlayerV2CSV.Click

        Try

            OpenFileDialog.Title = "Open STHS CSV Players Version 2 File"
            ' The same OpenFileDialog serves all four import buttons, so the folder of the last
            ' file picked in any category becomes the start folder; the first time, it falls back
            ' to the application directory.
            If OpenFileDialog.FileName <> "" Then
                OpenFileDialog.InitialDirectory = ReverseTrim(OpenFileDialog.FileName, "\", False)
            Else
                OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            End If
            ' The name is cleared before the dialog opens, so an empty name afterwards means the
            ' user cancelled; the ShowDialog result itself is not checked.
            OpenFileDialog.FileName = ""
            OpenFileDialog.Filter = "CSV File (*.csv) |*.csv|All Files (*.*) | *.*"
            OpenFileDialog.ShowDialog()

            If OpenFileDialog.FileName = "" Then Exit Sub

            ' The flag and the erase button are only set after the import returns, so an exception
            ' skips straight to CatchError and leaves both unchanged.
            AddPlayerToRatingV2(OpenFileDialog.FileName, True)
            booPlayersRatingDone = True
            cmdEraseAllImport.Enabled = True

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdSelectPlayerV1CSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSelectPlayerV1CSV.Click

        Try

            OpenFileDialog.Title = "Open STHS CSV Players Version 1 File"
            If OpenFileDialog.FileName <> "" Then
                OpenFileDialog.InitialDirectory = ReverseTrim(OpenFileDialog.FileName, "\", False)
            Else
                OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            End If
            OpenFileDialog.FileName = ""
            OpenFileDialog.Filter = "CSV File (*.csv) |*.csv|All Files (*.*) | *.*"
            OpenFileDialog.ShowDialog()

            If OpenFileDialog.FileName = "" Then Exit Sub

            ' The version 1 import takes only the path and sets the same players flag as version
            ' 2, so either format counts as players loaded.
            AddPlayerToRatingV1(OpenFileDialog.FileName)
            booPlayersRatingDone = True
            cmdEraseAllImport.Enabled = True

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdSelectCoachCSV_Click(sender As Object, e As EventArgs) Handles cmdSelectCoachCSV.Click

        Try

            OpenFileDialog.Title = "Open STHS CSV Coaches Version 2 File"
            If OpenFileDialog.FileName <> "" Then
                OpenFileDialog.InitialDirectory = ReverseTrim(OpenFileDialog.FileName, "\", False)
            Else
                OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            End If
            OpenFileDialog.FileName = ""
            OpenFileDialog.Filter = "CSV File (*.csv) |*.csv|All Files (*.*) | *.*"
            OpenFileDialog.ShowDialog()

            If OpenFileDialog.FileName = "" Then Exit Sub

            AddCoachToRating(OpenFileDialog.FileName, True)
            booCoachesRatingDone = True
            cmdEraseAllImport.Enabled = True

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click

        Try


            ' These warnings do not stop the save; the only way to back out is the confirmation
            ' that follows.
            If Not booPlayersRatingDone Then
                MsgE("You did not load any players CSV ratings files. Your rating file will not include players.", MessageBoxIcon.Warning)
            End If
            If Not booCoachesRatingDone Then
                MsgE("You did not load any coaches CSV ratings files. Your rating file will not include coaches.", MessageBoxIcon.Warning)
            End If
            If Not booRefereesRatingDone Then
                MsgE("You have not load any referees CSV ratings files. Your rating file will not include referees and linesman.", MessageBoxIcon.Warning)
            End If

            ' Any answer other than Yes cancels the save.
            If MsgQ("Are you sure you want to save your rating file?", MessageBoxIcon.Asterisk) <> MsgBoxResult.Yes Then Exit Sub

            SaveFileDialog.Title = "Save VelleRio Hockey Simulator Rating File"
            If SaveFileDialog.FileName <> "" Then
                SaveFileDialog.InitialDirectory = ReverseTrim(SaveFileDialog.FileName, "\", False)
            Else
                SaveFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            End If
            ' As with the import dialogs, clearing the name beforehand lets an empty name after
            ' the dialog mean cancel.
            SaveFileDialog.FileName = ""
            SaveFileDialog.Filter = "STHS Rating File (*.STR) |*.str|All Files (*.*) | *.*"
            SaveFileDialog.ShowDialog()

            If SaveFileDialog.FileName = "" Then Exit Sub

            ' Creator fields are saved as last committed by the Leave handlers below.
            SaveRatingFile(SaveFileDialog.FileName)

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdSelectRefereeCSV_Click(sender As Object, e As EventArgs) Handles cmdSelectRefereeCSV.Click

        Try

            OpenFileDialog.Title = "Open STHS CSV Referees2 File"
            If OpenFileDialog.FileName <> "" Then
                OpenFileDialog.InitialDirectory = ReverseTrim(OpenFileDialog.FileName, "\", False)
            Else
                OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath
            End If
            OpenFileDialog.FileName = ""
            OpenFileDialog.Filter = "CSV File (*.csv) |*.csv|All Files (*.*) | *.*"
            OpenFileDialog.ShowDialog()

            If OpenFileDialog.FileName = "" Then Exit Sub

            AddRefereeToRating(OpenFileDialog.FileName, True)
            booRefereesRatingDone = True
            cmdEraseAllImport.Enabled = True

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub txtComment_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtComment.Leave

        Try

            ' The text is stored only when focus leaves the box, not on every keystroke.
            udtRatingCreator.strComment = txtComment.Text

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub txtCreatorName_Leave(sender As Object, e As EventArgs) Handles txtCreatorName.Leave

        Try

            udtRatingCreator.strCreatorName = txtCreatorName.Text

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub txtEmail_Leave(sender As Object, e As EventArgs) Handles txtEmail.Leave

        Try

            ' Stored as typed; nothing checks the format.
            udtRatingCreator.strEmail = txtEmail.Text

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub txtMessenger_Leave(sender As Object, e As EventArgs) Handles txtMessenger.Leave

        Try

            udtRatingCreator.strMessenger = txtMessenger.Text

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub txtYear_Leave(sender As Object, e As EventArgs) Handles txtYear.Leave

        Try

            ' Kept as text; no numeric check is applied to the year.
            udtRatingCreator.strNameYear = txtYear.Text

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub

    Private Sub cmdEraseAllImport_Click(sender As Object, e As EventArgs) Handles cmdEraseAllImport.Click

        Try

            ' The flags and the button are cleared along with the data so the save warnings match
            ' what is actually loaded; creator details in udtRatingCreator are left untouched.
            ResetUtilityArray()
            booCoachesRatingDone = False
            booPlayersRatingDone = False
            booRefereesRatingDone = False
            cmdEraseAllImport.Enabled = False

            MsgI("All Imports Data are erased", MessageBoxIcon.Asterisk)

        Catch ex As Exception
            CatchError(ex)
        End Try

    End Sub
End Class
