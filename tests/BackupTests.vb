Imports System.IO

Public Class BackupTests

    <Fact>
    Public Sub BackupThenRestore_BringsBackDataAndPicturesAndExits()
        ' Each Answers block takes its arguments in order as the replies to the dialogs the clicks
        ' inside it raise, and its Shown list records the texts displayed.
        TestApp.Run(
            Sub()
                Dim lo_Main As frmMain = ShowMain()
                Click(lo_Main.tsmiCategoryMaster)
                Dim lo_Categories As frmCategory = ObjectForm.ObjFrmCategory
                ' The picture path answers the file dialog opened by Add, and "OK" closes the save
                ' confirmation, so the new category gets a picture stored under its own CatID
                ' folder.
                Using New Answers(NewPicture("tea.png"), "OK")
                    Click(lo_Categories.btnAdd)
                    lo_Categories.txtCatName.Text = "Tea"
                    Click(lo_Categories.btnSave)
                End Using
                Dim ls_Picture As String = LocalPath(ws_ApplicationPath & "\Xplore_DMS\Category\" & CLng(Sql("SELECT CatID FROM Category")) & "\tea.png")

                Dim ls_Backup As String = ws_ApplicationPath & "-backup"
                Directory.CreateDirectory(ls_Backup)
                Using lo_Answers As New Answers("Yes", ls_Backup, "OK")
                    Click(lo_Main.tsmiBup)
                    Assert.StartsWith("Backup Successful: Backup done Successfully", lo_Answers.Shown.Last())
                End Using
                ' Taking the backup records the chosen folder in setting 3 and sets the flag of
                ' setting 1 to 1. One query reads both values and joins them with a pipe.
                Assert.Equal(ls_Backup & "|1", Sql("SELECT (SELECT sscText1 FROM SystemSettingsChild WHERE sspID = 3) || '|' || (SELECT sscYesNo1 FROM SystemSettingsChild WHERE sspID = 1)"))
                ' The backup goes into a month-year subfolder of the chosen folder, named by the
                ' "MMMM-yy" format of today's date, and exactly one .bup file is expected there.
                Dim ls_Files() As String = Directory.GetFiles(Path.Combine(ls_Backup, Date.Today.ToString("MMMM-yy")), "Xplore_Data_*.bup")
                Assert.Single(ls_Files)

                ClickRow(lo_Categories.grdCategory, 0)
                Using New Answers("Yes", "OK")
                    Click(lo_Categories.btnDelete)
                End Using
                Assert.False(File.Exists(ls_Picture))
                ' A foreign session ID is planted here so the test can check that the restore
                ' clears it.
                clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = 'someone'")

                Using lo_Answers As New Answers(ls_Files(0), "OK")
                    Click(lo_Main.tsmiRestore)
                    Assert.StartsWith("Restoration Successful", lo_Answers.Shown.Last())
                End Using
                Assert.Equal("Tea", Sql("SELECT catName FROM Category"))
                Assert.True(File.Exists(ls_Picture))
                Assert.Equal("", Sql("SELECT usrSessionID FROM [User]"))
                ' A restore ends the main window, so afterwards no frmMain is open.
                Assert.Null(OpenForm(Of frmMain)())
            End Sub)
    End Sub

End Class
