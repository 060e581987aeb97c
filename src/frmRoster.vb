' Designer half of a Windows Forms roster form that declares a jersey text box, an auto-roster
' button wired for Handles clauses, form-level day and selection state, and disposal of designer
' components.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtJersey As System.Windows.Forms.TextBox
    Friend WithEvents cmdAutoRosterFarmOnly As System.Windows.Forms.Button

    Dim intDay As Short
    Dim intCurrentSelection As Short = -1
    Dim booCurrentRoster As Boolean
    Dim intCheck As Short = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing components throws, and
        ' components are released only on explicit disposal when a container exists.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
