''' <summary>
''' Tests that drive the trial splash, the setup wizard and the login-choice form inside
''' TestApp.Run, clicking their buttons and then checking which forms are open and what the
''' Category, Product and User tables hold. Count supports the table checks with a COUNT query run
''' through Sql. The tests follow chains of forms: agreeing on the splash opens the wizard when the
''' tables are empty and the login-as form otherwise, and the login-as form opens the main window or
''' the category browser. Each test seeds its own rows or user state before showing the first form.
''' </summary>
Public Class WizardTests

    Private Shared Function Count(ByVal table As String) As Long
        ' The table name is joined straight into the query text, so callers pass only literal
        ' table names, and CLng turns the Sql result into a Long for arithmetic and comparison.
        Return CLng(Sql("SELECT COUNT(1) FROM " & table))
    End Function

    <Fact>
    Public Sub TrialSplash_IAgreeOnEmptyTablesRunsWizardThenLoginAs()
        TestApp.Run(
            Sub()
                Dim lo_Splash As frmTrialSplash = DefaultForms.frmTrialSplash
                lo_Splash.Show()
                Dim lb_WizardShown As Boolean = False
                WhenShown(Of frmWizard)(
                    Sub(wizard)
                        lb_WizardShown = True
                        Click(wizard.btnSkipNew)
                    End Sub)
                Click(lo_Splash.btnIAgreeNew)
                Assert.True(lb_WizardShown)
                Assert.NotNull(OpenForm(Of frmLoginAs)())
                Assert.Equal(0, Count("Category") + Count("Product"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialSplash_RegisterThenExitClearsSessionAndCloses()
        TestApp.Run(
            Sub()
                gl_UserID = 1
                ' A non-empty session ID is seeded so the test can see that exiting clears it to
                ' an empty string.
                clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = 'current' WHERE usrID = 1")
                Dim lo_Splash As frmTrialSplash = DefaultForms.frmTrialSplash
                lo_Splash.Show()
                Click(lo_Splash.picREgister)
                Assert.NotNull(OpenForm(Of frmRegister)())
                ' The Answers scope is disposed right after the exit click, so it covers only that
                ' click.
                Using New Answers
                    Click(lo_Splash.btnLoginExit)
                End Using
                Assert.Equal("", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
                Assert.Null(OpenForm(Of frmTrialSplash)())
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialSplash_ExitEndsTheProgramAfterTheExitPage()
        TestApp.Run(
            Sub()
                Dim lo_Result = Program.RunEnding("TrialSplashExit")
                ' Item2 is the assertion message, so a nonzero exit code shows the captured
                ' output.
                Assert.True(lo_Result.Item1 = 0, lo_Result.Item2)
                Assert.StartsWith("Xplore: ", lo_Result.Item2)
            End Sub)
    End Sub

    <Fact>
    Public Sub Wizard_FinishSavesSuggestedCatalogueUnderFirstCategory()
        TestApp.Run(
            Sub()
                Dim lo_Wizard As New frmWizard
                lo_Wizard.Show()
                Click(lo_Wizard.btnNextNew)
                ' Business type index 0 is expected to suggest Beverages as the first category
                ' line.
                lo_Wizard.cboBusinessType.SelectedIndex = 0
                Click(lo_Wizard.btnNextNew)
                Assert.Equal("Beverages", lo_Wizard.txtCategory.Lines(0))
                Click(lo_Wizard.btnNextNew)
                Click(lo_Wizard.btnNextNew)
                Assert.True(lo_Wizard.btnFinishNew.Visible)
                Click(lo_Wizard.btnFinishNew)
                Assert.Equal(5, Count("Category"))
                Assert.Equal(8, Count("Product"))
                ' MIN(CatID) picks a single Beverages row, so all 8 saved products must belong to
                ' the first category.
                Assert.Equal(8L, Sql("SELECT COUNT(1) FROM Product WHERE CatID = (SELECT MIN(CatID) FROM Category WHERE catName = 'Beverages')"))
                Assert.NotNull(OpenForm(Of frmLoginAs)())
            End Sub)
    End Sub

    <Fact>
    Public Sub Wizard_TrialSavesAtMostFiveCategoriesAndFiftyProducts()
        TestApp.Run(
            Sub()
                Dim lo_Wizard As New frmWizard
                lo_Wizard.Show()
                For li_Page As Integer = 1 To 4
                    Click(lo_Wizard.btnNextNew)
                Next
                ' Seven categories and 52 products are entered, and the checks expect only 5 and
                ' 50 of them to be saved.
                lo_Wizard.txtCategory.Text = String.Join(vbCrLf, Enumerable.Range(1, 7).Select(Function(i) "Category " & i))
                lo_Wizard.txtProduct.Text = String.Join(vbCrLf, Enumerable.Range(1, 52).Select(Function(i) "Product " & i))
                Click(lo_Wizard.btnFinishNew)
                Assert.Equal(5, Count("Category"))
                Assert.Equal(50, Count("Product"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LoginAs_AdminOpensMainWindowAndCatalogOpensCatalogue()
        TestApp.Run(
            Sub()
                ' Seeding one category keeps the tables non-empty, so agreeing opens the login-as
                ' form directly instead of the wizard.
                clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Tea')")
                Dim lo_Splash As frmTrialSplash = DefaultForms.frmTrialSplash
                lo_Splash.Show()
                Click(lo_Splash.btnIAgreeNew)
                Click(OpenForm(Of frmLoginAs)().picaadminlogin)
                Assert.NotNull(OpenForm(Of frmMain)())
                Assert.Null(OpenForm(Of frmLoginAs)())

                ' The admin login closed the login-as form, so its default instance is shown again
                ' before the catalogue button is tested.
                DefaultForms.frmLoginAs.Show()
                Click(DefaultForms.frmLoginAs.piccataloglogin)
                Assert.NotNull(OpenForm(Of frmBrowseCategory)())
            End Sub)
    End Sub

End Class
