''' <summary>
''' Drives frmLogin through its outcomes. ShowLogin creates and shows a fresh form with the
''' credentials typed in, and each test clicks Login, then checks the dialogs, the next form and
''' user 1's stored usrSessionID. A successful trial login opens frmTrialSplash and stores the
''' generated session ID, while a stored session first asks whether to terminate it. Too many
''' products or a wrong data version stop the login before the splash. Scenarios that end the
''' process run through Program.RunEnding, which returns the exit code and the output.
''' </summary>
Public Class LoginTests

    Private Shared Function ShowLogin(ByVal login As String, ByVal password As String) As frmLogin
        Dim lo_Login As New frmLogin
        lo_Login.Show()
        lo_Login.txtLogin.Text = login
        lo_Login.txtPassword.Text = password
        Return lo_Login
    End Function

    <Fact>
    Public Sub Login_TrialAdminAfterAWrongPasswordReachesTrialSplashAndStoresSession()
        TestApp.Run(
            Sub()
                Dim lo_Login As frmLogin = ShowLogin("admin", "wrong")
                ' Only the wrong password raises a dialog. The second click succeeds without one.
                Using New Answers("OK")
                    Click(lo_Login.btnLogin)
                End Using
                lo_Login.txtPassword.Text = "demo"
                Click(lo_Login.btnLogin)
                Assert.NotNull(OpenForm(Of frmTrialSplash)())
                Assert.False(lo_Login.Visible)
                Assert.NotEqual("", gs_SessionID)
                Assert.Equal(gs_SessionID, Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_RefusesEmptyAndWrongCredentials()
        TestApp.Run(
            Sub()
                Dim lo_Login As frmLogin = ShowLogin("admin", "")
                Using lo_Answers As New Answers("OK", "OK")
                    Click(lo_Login.btnLogin)
                    lo_Login.txtPassword.Text = "wrong"
                    Click(lo_Login.btnLogin)
                    ' An empty password and a wrong one produce different messages, in this order.
                    Assert.Equal({"Error: Invalid UserID or Password.", "Xplore: Please enter Correct Login and Password"}, lo_Answers.Shown)
                End Using
                Assert.Null(OpenForm(Of frmTrialSplash)())
                ' A failed login writes no session, and FieldIsNull reads a NULL as empty.
                Assert.Equal("", CStr(Sql("SELECT " & ClsFieldParser.FieldIsNull("usrSessionID", "") & " FROM [User]")))
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_NoToTerminatingKeepsTheStoredSession()
        TestApp.Run(
            Sub()
                clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = 'old session' WHERE usrID = 1")
                Dim lo_Login As frmLogin = ShowLogin("admin", "demo")
                ' "No" declines to terminate the old session, so the login stops and the old value
                ' stays.
                Using lo_Answers As New Answers("No")
                    Click(lo_Login.btnLogin)
                    Assert.Contains("Do you wish to terminate your login?", lo_Answers.Text)
                End Using
                Assert.Null(OpenForm(Of frmTrialSplash)())
                Assert.Equal("old session", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_ExitsAfterThreeWrongTries()
        TestApp.Run(
            Sub()
                ' Item1 is the exit code, and Item2 is the output, which also serves as the
                ' failure message. The output must show the wrong-login message three times and
                ' then the limit message.
                Dim lo_Result = Program.RunEnding("LoginThreeTimesWrong")
                Assert.True(lo_Result.Item1 = 0, lo_Result.Item2)
                Assert.Equal(3, lo_Result.Item2.Split({vbLf}, StringSplitOptions.None).Count(Function(l) l.Contains("Please enter Correct Login and Password")))
                Assert.Contains("You have Exceeded the Limit of Maximum Tries.", lo_Result.Item2)
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_TrialStopsPastFiftyProducts()
        TestApp.Run(
            Sub()
                ' One product more than gi_ProductDataLock, which gives "Product 51/50", is enough
                ' to stop a trial login.
                For li_Product As Integer = 1 To gi_ProductDataLock + 1
                    clsDataStore.Access.InsertStatement("INSERT INTO Product(proName) VALUES('P" & li_Product & "')")
                Next
                Dim lo_Login As frmLogin = ShowLogin("admin", "demo")
                Using lo_Answers As New Answers("No")
                    Click(lo_Login.btnLogin)
                    Assert.Contains("Product 51/50", lo_Answers.Text)
                End Using
                Assert.Null(OpenForm(Of frmTrialSplash)())
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_InvalidDataVersionStopsBeforeTheLicenceChecks()
        TestApp.Run(
            Sub()
                ' With davID changed to 2, the login refuses the database with a single message
                ' and reaches no licence dialog.
                clsDataStore.Access.UpdateStatement("UPDATE DataVersion SET davID = 2")
                Dim lo_Login As frmLogin = ShowLogin("admin", "demo")
                Using lo_Answers As New Answers("OK")
                    Click(lo_Login.btnLogin)
                    Assert.Single(lo_Answers.Shown)
                    Assert.StartsWith("Xplore: Invalid Database file", lo_Answers.Text)
                End Using
                Assert.Null(OpenForm(Of frmTrialSplash)())
            End Sub)
    End Sub

    <Fact>
    Public Sub Login_TerminatesStoredSessionAndAsksToLogInAgain()
        TestApp.Run(
            Sub()
                clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = 'old session' WHERE usrID = 1")
                ' This path ends the process, so it runs as a separate scenario. Its output must
                ' contain both the question and the confirmation, and the stored session ends up
                ' cleared.
                Dim lo_Result = Program.RunEnding("LoginWithStoredSession")
                Assert.True(lo_Result.Item1 = 0, lo_Result.Item2)
                Assert.Contains("Do you wish to terminate your login?", lo_Result.Item2)
                Assert.Contains("Last session has been successfully terminated.", lo_Result.Item2)
                Assert.Equal("", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
            End Sub)
    End Sub

End Class
