''' <summary>
''' Small "please wait" window that Wait() shows without blocking while a file is read or
''' written; its callers close it.
''' </summary>
Public Class frmWait
    Private Sub frmWait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName
    End Sub
End Class
