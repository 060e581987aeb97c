' Designer-generated partial form class that holds a component container, two Boolean flags and
' one Short field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEditPlayers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private booNewPlayer, booNewGoaler As Boolean
    ''' <summary>
    ''' As a Short it holds -32768 to 32767 and starts at 0 until assigned.
    ''' </summary>
    Private intNewNumber As Short

End Class
