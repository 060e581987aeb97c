Imports System.Reflection

''' <summary>
''' Helpers shared by the tests. The program's modules hold global state, so the tests run one
''' at a time (DisableTestParallelization below).
''' </summary>
Module TestSupport
    ''' <summary>The program's default form instances (its My.Forms), as the program itself opens them.</summary>
    ReadOnly Property Forms As LorneDor.My.MyProject.MyForms
        Get
            Return LorneDor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs the action while a timer answers every message box that it shows (recording the
    ''' message) with the given button, and fills and accepts every input box with the given text.
    ''' Returns the messages in the order they were shown.
    ''' </summary>
    Function Answering(action As Action, Optional answer As DialogResult = DialogResult.Yes, Optional input As String = "") As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim forms As New List(Of Form)
                For Each f As Form In Application.OpenForms
                    If f.Modal Then forms.Add(f)
                Next
                For Each f In forms
                    If f.GetType().Name = "MessageBoxForm" Then
                        messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.DialogResult = answer
                    ElseIf f.GetType() Is GetType(Form) Then
                        For Each c As Control In f.Controls
                            If TypeOf c Is TextBox Then c.Text = input
                        Next
                        f.DialogResult = DialogResult.OK
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return messages
    End Function

    Private strSampleFile As String

    ''' <summary>
    ''' The sample league file, written once a run by the stand-in writer (stubs/LeagueWriter)
    ''' from stubs/sample-league.txt.
    ''' </summary>
    ReadOnly Property SampleFile As String
        Get
            If strSampleFile Is Nothing Then
                Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "lornedor-sample-" & Process.GetCurrentProcess().Id & ".stc")
                Dim strDescription As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "sample-league.txt")
                Assert.Equal(0, LeagueWriter.Program.Main({strDescription, strFile}))
                strSampleFile = strFile
            End If
            Return strSampleFile
        End Get
    End Property

    ''' <summary>
    ''' Opens the sample league afresh, as the program does at its start, with no warning boxes.
    ''' </summary>
    Sub LoadSample()
        booWarnMessage = False
        FullSTHS = False
        StartVarClient()
        Assert.True(OpenClientFile(SampleFile, False))
    End Sub
End Module
