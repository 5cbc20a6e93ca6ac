Imports System.IO

Public Class ControlPanelTests

    ''' <summary>
    ''' The control panel is opened from the main menu, and its instance is taken from ObjectForm.
    ''' </summary>
    Private Shared Function OpenControlPanel() As frmControlPanel
        Click(ShowMain().tsmiControlPanel)
        Return ObjectForm.ObjfrmControlPanel
    End Function

    ''' <summary>
    ''' The tab header button is found by its caption among the tab control's child buttons. Single
    ''' fails if no button, or more than one, carries that text.
    ''' </summary>
    Private Shared Function Header(ByVal form As frmControlPanel, ByVal text As String) As Button
        Return form.utControlPanel.Controls.OfType(Of Button)().Single(Function(b) b.Text = text)
    End Function

    <Fact>
    Public Sub ControlPanel_EachTabShowsItsPage()
        TestApp.Run(
            Sub()
                Dim lo_Form As frmControlPanel = OpenControlPanel()
                ' Each tab caption maps to its page, so the test can check which page is shown by
                ' looking at its bounds.
                Dim lo_Pages As New Dictionary(Of String, Control) From {
                    {"Currency", lo_Form.utpCurrency}, {"Branding", lo_Form.utpBranding}, {"Backup", lo_Form.utpBackup}, {"User", lo_Form.utpUser}}
                Assert.Equal("Currency", lo_Form.utControlPanel.SelectedTab.Text)
                ' Currency comes last, so the loop also checks returning to the tab that was
                ' selected at first.
                For Each ls_Tab As String In {"Branding", "Backup", "User", "Currency"}
                    Click(Header(lo_Form, ls_Tab))
                    Assert.Equal(ls_Tab, lo_Form.utControlPanel.SelectedTab.Text)
                    For Each lo_Page In lo_Pages
                        ' A page counts as shown when its bounds lie inside the tab control's
                        ' client area. Only the selected tab's page may do so.
                        Assert.Equal(lo_Page.Key = ls_Tab, lo_Form.utControlPanel.ClientRectangle.Contains(lo_Page.Value.Bounds))
                    Next
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ControlPanel_SavesCurrencyBackupPathAndPassword()
        TestApp.Run(
            Sub()
                Dim ls_Backup As String = ws_ApplicationPath & "-backup"
                Directory.CreateDirectory(ls_Backup)
                Dim lo_Form As frmControlPanel = OpenControlPanel()
                ' The replies are, in order: OK for the currency message, the folder for the
                ' folder dialog, OK for the backup path message, and OK for the password message.
                ' Shown records the folder dialog as "dialog: " followed by the answer.
                Using lo_Answers As New Answers("OK", ls_Backup, "OK", "OK")
                    lo_Form.cboCurrency.SelectedValue = "$"
                    Click(lo_Form.btnCurrSave)
                    Click(lo_Form.btnBupPath)
                    Assert.Equal(ls_Backup, lo_Form.txtBackupPath.Text)
                    Click(lo_Form.btnBupSave)
                    lo_Form.txtUsrpwd.Text = "secret"
                    Click(lo_Form.btnChange)
                    Assert.Equal({"Xplore: Currency Updated!", "dialog: " & ls_Backup, "Xplore: Backup Path Updated!", "Xplore: Password has been Changed Successfully!"}, lo_Answers.Shown)
                End Using
                ' Settings 2 and 3 hold the currency and the backup path, and one query reads
                ' both.
                Assert.Equal("$|" & ls_Backup, Sql("SELECT (SELECT sscText1 FROM SystemSettingsChild WHERE sspID = 2) || '|' || (SELECT sscText1 FROM SystemSettingsChild WHERE sspID = 3)"))
                ' The values held in memory must follow the saved settings, not just the table.
                Assert.Equal("$", Currency)
                Assert.Equal(ls_Backup, BackupPath)
                Assert.Equal("secret", Sql("SELECT usrPassword FROM [User] WHERE usrID = 1"))
                ' Closing the panel and opening it again shows that it loads its fields from the
                ' stored settings.
                Click(lo_Form.btnClose)
                Assert.Equal("$", OpenControlPanel().cboCurrency.Text)
                Assert.Equal(ls_Backup, ObjectForm.ObjfrmControlPanel.txtBackupPath.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ControlPanel_VerifyPassesForWritableFolderAndKeepsIt()
        TestApp.Run(
            Sub()
                Dim ls_Backup As String = ws_ApplicationPath & "-backup"
                Directory.CreateDirectory(ls_Backup)
                ' keep.txt is the folder's existing content. After both checks the folder must
                ' hold only this file, so verifying leaves nothing behind.
                File.WriteAllText(Path.Combine(ls_Backup, "keep.txt"), "x")
                Dim lo_Form As frmControlPanel = OpenControlPanel()
                Using lo_Answers As New Answers("OK", "OK")
                    lo_Form.txtBackupPath.Text = ls_Backup
                    Click(lo_Form.btnBupVerify)
                    lo_Form.txtBackupPath.Text = ls_Backup & "-missing"
                    Click(lo_Form.btnBupVerify)
                    ' The messages are compared exactly, including their inner spacing and the
                    ' trailing CRLF.
                    Assert.Equal({"Xplore:  Backup Path ...  OK " & vbCrLf, "Xplore:  Backup Path ...   Not OK" & vbCrLf}, lo_Answers.Shown)
                End Using
                Assert.Equal({Path.Combine(ls_Backup, "keep.txt")}, Directory.GetFileSystemEntries(ls_Backup))
            End Sub)
    End Sub

    <Fact>
    Public Sub ControlPanel_TrialRefusesBranding()
        TestApp.Run(
            Sub()
                Dim lo_Form As frmControlPanel = OpenControlPanel()
                Using lo_Answers As New Answers("OK", "OK")
                    ' Under the trial licence, both saving and removing branding are refused with
                    ' the same message, and setting 4 stays empty.
                    Click(lo_Form.btnBrandSave)
                    Click(lo_Form.btnRemove)
                    Assert.Equal(2, lo_Answers.Shown.Where(Function(m) m.EndsWith("Branding Image Cannot Be Changed in Trial Version")).Count())
                End Using
                Assert.Equal("", Sql(" SELECT " & ClsFieldParser.FieldIsNull("sscText1", "") & " FROM SystemSettingsChild WHERE sspID = 4"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Branding_BehindLicenceCheckPicksPictureForSplashAndRemovesIt()
        TestApp.Run(
            Sub()
                ' Licence type 2 passes the licence check that guards branding.
                lg_LicenseType = 2
                Dim lo_Form As frmControlPanel = OpenControlPanel()
                Dim ls_Stored As String = LocalPath(ws_ApplicationPath & "\Xplore_DMS\Branding\4\brand.png")
                ' The splash background is expected to be 6 wide later, matching the 6 passed
                ' here.
                Using New Answers(NewPicture("brand.png", 6))
                    Click(lo_Form.btnBrandSave)
                End Using
                Assert.Equal("brand.png", Sql("SELECT sscText1 FROM SystemSettingsChild WHERE sspID = 4"))
                Assert.True(File.Exists(ls_Stored))
                Dim lo_Splash As New frmUserSplash
                Using lo_Answers As New Answers
                    ' Filling the splash must show no dialog and use the stored branding picture
                    ' as its background.
                    lo_Splash.wp_Fill()
                    Assert.Empty(lo_Answers.Shown)
                End Using
                Assert.Equal(6, lo_Splash.BackgroundImage.Width)
                lo_Splash.Dispose()
                ' Remove clears setting 4 and deletes the stored file.
                Click(lo_Form.btnRemove)
                Assert.Equal("", Sql("SELECT sscText1 FROM SystemSettingsChild WHERE sspID = 4"))
                Assert.False(File.Exists(ls_Stored))
            End Sub)
    End Sub

End Class
