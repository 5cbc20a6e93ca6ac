''' <summary>
''' Each test stores a session ID for user 1 that differs from the running program's gs_SessionID.
''' It then checks that the program shows the forced-logout message, closes its window, and leaves
''' the other session's ID untouched in the database. For the administrator's main window, the check
''' runs when the tmrlogout Tick is raised directly. For the customer catalogue, merely showing the
''' window brings the message, so the test waits for it instead of raising anything.
''' </summary>
Public Class SessionTests

    <Fact>
    Public Sub ChangedSession_LogsOutMainWindowAndKeepsTheOtherSession()
        TestApp.Run(
            Sub()
                gs_SessionID = "mine"
                clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = 'another run' WHERE usrID = 1")
                Dim lo_Main As frmMain = ShowMain()
                Using lo_Answers As New Answers("OK", "No", "OK")
                    Raise(lo_Main.tmrlogout, "OnTick", EventArgs.Empty)
                    Assert.StartsWith("Xplore: Your session has been forcefully logged out by administrator.", lo_Answers.Shown.First())
                End Using
                Assert.Null(OpenForm(Of frmMain)())
                Assert.Equal("another run", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangedSession_LogsOutCatalogueAndKeepsTheOtherSession()
        TestApp.Run(
            Sub()
                gs_SessionID = "mine"
                clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = 'another run' WHERE usrID = 1")
                gl_UserID = 1
                wp_SetMDIEdition(UserType.CusUser)
                Using lo_Answers As New Answers("OK")
                    ow_Main.Show()
                    WaitFor(Function() lo_Answers.Shown.Count > 0)
                    Assert.StartsWith("Xplore: Your session has been forcefully logged out by administrator.", lo_Answers.Shown.First())
                    WaitFor(Function() OpenForm(Of frmBrowseCategory)() Is Nothing)
                End Using
                Assert.Equal("another run", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
            End Sub)
    End Sub

End Class
