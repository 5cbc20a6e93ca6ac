Imports System.Threading

''' <summary>
''' Runs a scenario that ends in the program's own End statement, in a process of its own, so that
''' End does not end the test run: Xplore.Tests.exe scenario applicationFolder. Each message box the
''' scenario answers is written to standard output; the exit code is 0 when End ended the process
''' and 1 when the scenario ran to its end, or for a minute, without it.
''' </summary>
Module Program

    Private ReadOnly wo_Scenarios As New Dictionary(Of String, Action) From {
        {"LoginThreeTimesWrong", AddressOf LoginThreeTimesWrong},
        {"LoginWithStoredSession", AddressOf LoginWithStoredSession},
        {"TrialSplashExit", AddressOf TrialSplashExit}}

    Function Main(ByVal args() As String) As Integer
        Dim lo_Thread As New Thread(
            Sub()
                Application.DoEvents()
                TestApp.Reset(args(1))
                wo_Scenarios(args(0))()
            End Sub)
        lo_Thread.SetApartmentState(ApartmentState.STA)
        lo_Thread.IsBackground = True
        lo_Thread.Start()
        lo_Thread.Join(TimeSpan.FromMinutes(1))
        Return 1
    End Function

    ''' <summary>
    ''' The scenario in a process of its own; returns its exit code and what its message boxes said.
    ''' </summary>
    Public Function RunEnding(ByVal scenario As String) As Tuple(Of Integer, String)
        Dim lo_Start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Xplore.Tests.exe") & """ " & scenario & " """ & ws_ApplicationPath & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using lo_Process As Process = Process.Start(lo_Start)
            Dim ls_Output As String = lo_Process.StandardOutput.ReadToEnd() & lo_Process.StandardError.ReadToEnd()
            lo_Process.WaitForExit()
            Return Tuple.Create(lo_Process.ExitCode, ls_Output)
        End Using
    End Function

    Private Function ShowLogin(ByVal password As String) As frmLogin
        Dim lo_Login As New frmLogin
        lo_Login.Show()
        lo_Login.txtPassword.Text = password
        Return lo_Login
    End Function

    Private Sub LoginThreeTimesWrong()
        Dim lo_Login As frmLogin = ShowLogin("wrong")
        Dim lo_Answers As New Answers With {.Echo = True}
        For li_Try As Integer = 1 To 4
            Click(lo_Login.btnLogin)
        Next
    End Sub

    Private Sub LoginWithStoredSession()
        Dim lo_Login As frmLogin = ShowLogin("demo")
        Dim lo_Answers As New Answers("Yes", "OK") With {.Echo = True}
        Click(lo_Login.btnLogin)
    End Sub

    ''' <summary>
    ''' The trial splash's X clicked inside the message loop that Sub main runs, with no DoEvents
    ''' after it (that would take the quit); End follows once that loop has ended.
    ''' </summary>
    Private Sub TrialSplashExit()
        Dim lo_Answers As New Answers("OK") With {.Echo = True}
        WhenShown(Of frmTrialSplash)(Sub(s) s.btnLoginExit.PerformClick())
        DefaultForms.frmTrialSplash.Show()
        Application.Run()
        End
    End Sub

End Module
