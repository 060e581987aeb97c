' Shows an About dialog that, on load, centers itself on the primary monitor and fills its caption
' and labels from the assembly's information. The registration line appears only when FullSTHS is
' True. Closing it by any route shows and raises frmMain again.
Partial Public NotInheritable Class frmAboutBox

    Private Sub frmAboutBox_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'Show Main Menu again
        frmMain.Show()
        frmMain.BringToFront()
    End Sub

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            'Center Form
            Me.Left = CInt((SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2)
            Me.Top = CInt((SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2)
            ' Set the title of the form.
            Dim applicationTitle As String
            ' An empty assembly title falls back to the assembly name without its extension.
            If My.Application.Info.Title <> "" Then
                applicationTitle = My.Application.Info.Title
            Else
                applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            Me.Text = String.Format("About {0}", applicationTitle)
            ' Initialize all of the text displayed on the About Box.
            Me.LabelProductName.Text = My.Application.Info.ProductName
            Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString & " / .Net Framework " & Environment.Version.ToString)
            If FullSTHS = True Then
                LabelRegisteryTo.Text = "Registered To " & ReadRegistry("Name")
            Else
                Me.LabelRegisteryTo.Visible = False
            End If
            Me.LabelCompanyName.Text = My.Application.Info.CompanyName
            Me.TextBoxDescription.Text = My.Application.Info.Description
        Catch ex As Exception            'General Error
            CatchError(ex)
        End Try

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LabelCompanyName_Click(sender As Object, e As EventArgs) Handles LabelCompanyName.Click
        OpenLocation(LabelCompanyName.Text)
    End Sub

End Class
