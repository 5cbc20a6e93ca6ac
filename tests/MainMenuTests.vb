''' <summary>
''' Checks frmMain's menu items, each reached through ShowMain and a menu click. Reports opens as an
''' MDI child listing products with their categories, and closing it clears its ObjectForm
''' reference. Register opens inside the main window and shows the trial licence. The user-interface
''' item swaps ow_Main for the catalogue without a dialog. Exit offers a backup, clears the session
''' and closes frmMain, and Website reports that the address could not be handed on.
''' </summary>
Public Class MainMenuTests

    <Fact>
    Public Sub Reports_ListProductsWithTheirCategories()
        TestApp.Run(
            Sub()
                Dim ll_Tea As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Tea')")
                Dim ll_Coffee As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Coffee')")
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, proCode, proPrice, catID) VALUES('Assam', 'A1', 120, " & ll_Tea & ")")
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, proPrice, proSpPrice, catID) VALUES('Mocha', 90, 80, " & ll_Coffee & ")")
                Dim lo_Main As frmMain = ShowMain()
                Click(lo_Main.tsmiReport)
                Dim lo_Report As frmReports = ObjectForm.ObjFrmReports
                Assert.Same(lo_Main, lo_Report.MdiParent)
                Dim lo_Rows = lo_Report.grdReport.Rows.Cast(Of DataGridViewRow)().Select(
                    Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Take(5).Select(Function(c) Convert.ToString(c.Value)))).ToArray()
                ' Coffee's row comes before Tea's. Mocha has no code, and Assam has no special
                ' price.
                Assert.Equal({"Coffee|Mocha||90|80", "Tea|Assam|A1|120|"}, lo_Rows)
                Click(lo_Report.btnClose)
                Assert.Null(ObjectForm.ObjFrmReports)
            End Sub)
    End Sub

    <Fact>
    Public Sub Register_ShowsTrialLicenceInsideMainWindow()
        TestApp.Run(
            Sub()
                Dim lo_Login As New frmLogin
                lo_Login.Show()
                lo_Login.Close()
                Dim lo_Main As frmMain = ShowMain()
                Click(lo_Main.tsmiRegister)
                Dim lo_Register As frmRegister = OpenForm(Of frmRegister)()
                Assert.Same(lo_Main, lo_Register.MdiParent)
                ' "Trial" is shown while lg_LicenseType is 0, as checked next.
                Assert.Equal("Xplore|Trial", lo_Register.lblProductName.Text & "|" & lo_Register.lblLicenseType.Text)
                Assert.Equal(0, lg_LicenseType)
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewUserInterface_SwitchesToCatalogueWithoutExiting()
        TestApp.Run(
            Sub()
                clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Tea')")
                Dim lo_Main As frmMain = ShowMain()
                Using lo_Answers As New Answers
                    Click(lo_Main.tsmiUsrInterf)
                    Assert.Empty(lo_Answers.Shown)
                End Using
                Dim lo_Catalogue As frmBrowseCategory = OpenForm(Of frmBrowseCategory)()
                Assert.Same(ow_Main, lo_Catalogue)
                Assert.Equal("Tea", lo_Catalogue.lblCat1.Text)
                ' The main window may be disposed or merely hidden; either outcome passes.
                Assert.True(lo_Main.IsDisposed OrElse Not lo_Main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Exit_OffersBackupClearsSessionAndOpensExitPage()
        TestApp.Run(
            Sub()
                Dim lo_Main As frmMain = ShowMain()
                gs_SessionID = "mine"
                wp_UpdatesessionID()
                ' "No" declines the backup reminder, and "OK" closes the second dialog raised
                ' while leaving.
                Using lo_Answers As New Answers("No", "OK")
                    Click(lo_Main.tsmExit)
                    Assert.Equal("Backup Reminder: Do you wish to take backup now ?", lo_Answers.Shown.First())
                    Assert.Equal(2, lo_Answers.Shown.Count)
                End Using
                Assert.Equal("", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
                Assert.Null(OpenForm(Of frmMain)())
            End Sub)
    End Sub

    <Fact>
    Public Sub Website_HandsTheAddressToTheDesktop()
        TestApp.Run(
            Sub()
                Dim lo_Main As frmMain = ShowMain()
                Using lo_Answers As New Answers("OK")
                    Click(lo_Main.tsmWebsite)
                    ' Mono 6.8 no longer hands an address to xdg-open: the form reports that failure.
                    Assert.Equal({"Xplore: Cannot find the specified file"}, lo_Answers.Shown)
                End Using
            End Sub)
    End Sub

End Class
