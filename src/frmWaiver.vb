Public Class frmWaiver
    Inherits System.Windows.Forms.Form
End Class
