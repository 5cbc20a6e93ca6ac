''' <summary>
''' BasCommon.main is run on the test thread, where it stays in its message loop until
''' Application.Exit ends it. A 50 ms timer is started first because main does not return on its
''' own. The timer notes whether the welcome splash is visible and calls Exit once the login form
''' shows. After main returns, the test checks that no message box opened and that the login form
''' carries the trial edition, version, default credentials and license type 0.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsSplashThenLoginWindowWithTrialTexts()
        TestApp.Run(
            Sub()
                Dim lb_SplashSeen As Boolean = False
                Dim lo_Login As frmLogin = Nothing
                Dim lo_Watch As New Timer With {.Interval = 50}
                AddHandler lo_Watch.Tick,
                    Sub()
                        If OpenForm(Of frmWelcomeSplash)() IsNot Nothing Then lb_SplashSeen = True
                        lo_Login = OpenForm(Of frmLogin)()
                        If lo_Login IsNot Nothing Then
                            lo_Watch.Stop()
                            Application.Exit()
                        End If
                    End Sub
                lo_Watch.Start()
                Using lo_Answers As New Answers
                    BasCommon.main()
                    Assert.Equal("", lo_Answers.Text)
                End Using
                Assert.True(lb_SplashSeen)
                Assert.NotNull(lo_Login)
                Assert.Equal("Edition (Trial)", lo_Login.lblEdition.Text.Trim())
                Assert.Equal("Xplore 1 R 0.0", lo_Login.lblVersion.Text)
                Assert.Equal("admin", lo_Login.txtLogin.Text)
                Assert.Equal("demo", lo_Login.txtPassword.Text)
                Assert.Equal(0, lg_LicenseType)
            End Sub)
    End Sub

End Class
