<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DesignerGenerated attribute lets the VB compiler supply a constructor that calls
    ''' InitializeComponent when the class declares no Sub New of its own. This container has no
    ''' initializer, so it is Nothing until something assigns it, and any code that disposes it
    ''' must test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A class-level Const with no access modifier is Private, but it is visible in every part
    ''' of this partial class. Inside the class, the unqualified name Point resolves to this
    ''' member ahead of any imported type, so a reference to System.Drawing.Point written here
    ''' must be fully qualified. Because the constant is a Short, mixing it with an Integer
    ''' widens the result to Integer.
    ''' </summary>
    Const Point As Short = 5
    ''' <summary>
    ''' A class-level Dim is Private, is shared by all parts of the partial class, and starts at
    ''' 0. As a Short it holds values from -32768 to 32767. Assigning a larger Integer to it, or
    ''' converting one with CShort, throws an OverflowException rather than wrapping around.
    ''' </summary>
    Dim intDay As Short
    ''' <summary>
    ''' Both flags are Private to this class and shared by all its partial parts. booPro starts as
    ''' False until Load sets it; booTemp starts as True, so that the day bar does nothing while the
    ''' form is built and loaded (Mono raises its ValueChanged when the designer sets Minimum), and
    ''' Load clears it once the day is set.
    ''' </summary>
    Dim booPro As Boolean
    Dim booTemp As Boolean = True
End Class
