' Declares a designer-generated partial form holding two labels, four buttons and six Short
' fields; the attribute marks it for the Windows Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPlayersCompareSearch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' WithEvents lets Handles methods subscribe to these buttons automatically, and reassigning a
    ''' field rebinds them.
    ''' </summary>
    Friend WithEvents cmdSelectAsBasePlayers As Button
    Friend WithEvents cmdSelectAsPlayer1 As Button
    Friend WithEvents cmdSelectAsPlayer2 As Button
    Friend WithEvents cmdSelectAsPlayer3 As Button

    ''' <summary>
    ''' Short is 16-bit, so values must stay within -32768 to 32767.
    ''' </summary>
    Private intPlayer1 As Short
    Private intPlayer2 As Short
    Private intPlayer3 As Short
    Private intPlayer4 As Short

    'set parameters
    Private intChoose As Short
    Private intMaxResult As Short

End Class
