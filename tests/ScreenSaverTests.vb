Imports System.IO

Public Class ScreenSaverTests

    <Fact>
    Public Sub ScreenSaverPictures_AddAndRemoveSlots()
        TestApp.Run(
            Sub()
                Click(ShowMain().tsmiScreenSaver)
                Dim lo_Form As frmScreenSaver = ObjectForm.ObjFrmScreenSaver
                ' The two paths answer the file dialogs of the first two slots. No save is
                ' clicked, yet the ScreenSaver row is read right after.
                Using New Answers(NewPicture("sea.png"), NewPicture("hill.png"))
                    Click(lo_Form.btnAdd1)
                    Click(lo_Form.btnAdd2)
                End Using
                Dim ll_SSID As Long = CLng(Sql("SELECT SSID FROM ScreenSaver"))
                Dim ls_Folder As String = ws_ApplicationPath & "\Xplore_DMS\ScreenSaver\" & ll_SSID
                Assert.Equal("sea.png|hill.png", Sql("SELECT ssImage1 || '|' || ssImage2 FROM ScreenSaver"))
                Assert.True(File.Exists(LocalPath(ls_Folder & "\sea.png")))
                ' Removing slot 1 empties its column to '' and deletes its copied file, leaving
                ' slot 2 as it was.
                Click(lo_Form.btnRemove1)
                Assert.Equal("|hill.png", Sql("SELECT ssImage1 || '|' || ssImage2 FROM ScreenSaver"))
                Assert.False(File.Exists(LocalPath(ls_Folder & "\sea.png")))
                Click(lo_Form.btnClose)
                ' Reopening from the menu stores a new instance in ObjectForm, so the pictures now
                ' come from the stored row.
                Click(DirectCast(ow_Main, frmMain).tsmiScreenSaver)
                Assert.Equal(ls_Folder & "\hill.png", ObjectForm.ObjFrmScreenSaver.picScrImage2.ImageLocation)
                Assert.Equal("", ObjectForm.ObjFrmScreenSaver.picScrImage1.ImageLocation)
            End Sub)
    End Sub

    <Fact>
    Public Sub LogOff_ShowsSavedPicturesInTurnAndClickReturnsToCatalogue()
        TestApp.Run(
            Sub()
                ' Slots 1 and 3 are filled and slot 2 is left empty. The pictures are 4 and 8
                ' pixels wide, so the width of the shown image tells which one is up.
                Dim ll_SSID As Long = clsDataStore.Access.InsertStatement("INSERT INTO ScreenSaver(ssImage1, ssImage3) VALUES('small.png', 'large.png')")
                Dim ls_Folder As String = LocalPath(ws_ApplicationPath & "\Xplore_DMS\ScreenSaver\" & ll_SSID)
                Directory.CreateDirectory(ls_Folder)
                File.Copy(NewPicture("small.png", 4), Path.Combine(ls_Folder, "small.png"))
                File.Copy(NewPicture("large.png", 8), Path.Combine(ls_Folder, "large.png"))
                ' The customer edition makes ow_Main the catalogue window, whose log-off picture
                ' hides it and starts the screen saver.
                wp_SetMDIEdition(UserType.CusUser)
                ow_Main.Show()
                Using lo_Answers As New Answers
                    Click(DirectCast(ow_Main, frmBrowseCategory).picLogOff)
                    Assert.False(ow_Main.Visible)
                    WaitFor(Function() OpenForm(Of frmDisplayScreenSaver)() IsNot Nothing)
                    Dim lo_Saver As frmDisplayScreenSaver = OpenForm(Of frmDisplayScreenSaver)()
                    Assert.Equal(4, lo_Saver.picScreenSaver.Image.Width)
                    ' Widths going 4, then 8, then 4 again show the empty slot is skipped and the
                    ' cycle wraps to the first picture.
                    WaitFor(Function() lo_Saver.picScreenSaver.Image.Width = 8)
                    WaitFor(Function() lo_Saver.picScreenSaver.Image.Width = 4)
                    Click(lo_Saver)
                    WaitFor(Function() ow_Main.Visible)
                    Assert.Empty(lo_Answers.Shown)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ScreenSaver_MissingPictureIsReportedOnceAndTheChangesStop()
        TestApp.Run(
            Sub()
                ' gone.png is named in slot 2 but never copied, so loading it fails.
                Dim ll_SSID As Long = clsDataStore.Access.InsertStatement("INSERT INTO ScreenSaver(ssImage1, ssImage2) VALUES('sea.png', 'gone.png')")
                Dim ls_Folder As String = LocalPath(ws_ApplicationPath & "\Xplore_DMS\ScreenSaver\" & ll_SSID)
                Directory.CreateDirectory(ls_Folder)
                File.Copy(NewPicture("sea.png"), Path.Combine(ls_Folder, "sea.png"))
                Using lo_Answers As New Answers("OK")
                    Dim lo_Saver As New frmDisplayScreenSaver
                    lo_Saver.Show()
                    ' The test waits for the message box, answered OK, then finds the change timer
                    ' stopped, so no further picture is tried.
                    WaitFor(Function() lo_Answers.Shown.Count > 0)
                    Assert.False(lo_Saver.tmrDSS.Enabled)
                End Using
            End Sub)
    End Sub

End Class
