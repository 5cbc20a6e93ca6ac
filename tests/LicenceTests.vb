''' <summary>
''' Exercises screens that depend on the licence type by setting lg_LicenseType before creating each
''' form. The expiry notice shows an AMC title for type 4 and a licence title for type 2. With type
''' 2, OK leads to frmWizard, and its skip button lets startup continue: frmMain becomes ow_Main and
''' the login-as form opens. With type 2, the demo admin login fails on the product name, the three
''' queued replies answer its dialogs in order, and the run ends on frmRegister instead of
''' frmTrialSplash.
''' </summary>
Public Class LicenceTests

    <Fact>
    Public Sub ExpiryNotice_ShowsTextsByLicenceTypeAndContinueRunsWizard()
        TestApp.Run(
            Sub()
                lg_LicenseType = 4
                Dim lo_Notice As New frmAMCExpired
                lo_Notice.Show()
                Assert.Equal("Your AMC will expire TODAY", lo_Notice.lblTitle.Text)
                Assert.True(lo_Notice.btnIagree.Enabled)
                lo_Notice.Close()

                lg_LicenseType = 2
                lo_Notice = New frmAMCExpired
                lo_Notice.Show()
                Assert.Equal("Your license will expire TODAY", lo_Notice.lblTitle.Text)
                Dim lb_WizardShown As Boolean = False
                WhenShown(Of frmWizard)(
                    Sub(wizard)
                        lb_WizardShown = True
                        Click(wizard.btnSkipNew)
                    End Sub)
                Click(lo_Notice.btnOk)
                Assert.True(lb_WizardShown)
                Assert.Same(DefaultForms.frmMain, ow_Main)
                Assert.NotNull(OpenForm(Of frmLoginAs)())
            End Sub)
    End Sub

    <Fact>
    Public Sub RegisteredLicence_LoginRefusesOtherProductName()
        TestApp.Run(
            Sub()
                lg_LicenseType = 2
                Dim lo_Login As New frmLogin
                lo_Login.Show()
                Assert.Equal("Edition (Subscription)", lo_Login.lblEdition.Text.Trim())
                lo_Login.txtLogin.Text = "admin"
                lo_Login.txtPassword.Text = "demo"
                Using lo_Answers As New Answers("Yes", "Yes", "OK")
                    Click(lo_Login.btnLogin)
                    Assert.StartsWith("Xplore: Product name does not match", lo_Answers.Shown.First())
                    Assert.Equal(3, lo_Answers.Shown.Count)
                End Using
                Assert.NotNull(OpenForm(Of frmRegister)())
                Assert.Null(OpenForm(Of frmTrialSplash)())
            End Sub)
    End Sub

End Class
