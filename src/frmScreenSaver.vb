''' <summary>
''' Manages five screen-saver image slots that share a single row of the ScreenSaver table, and
''' gives each slot its own ClsDMSFile holder for the slot's file. On load, every picture box is
''' reset to a placeholder, and each slot whose column holds a non-empty file name is then filled
''' through that row's SSID. An Add button checks the chosen file, inserts the row on first use or
''' otherwise updates the slot's column, and stores the file through the slot's holder. It then
''' replaces the holder with a new one loaded by file name. A Remove button blanks the column,
''' deletes the stored file through the holder and restores the placeholder, with lw_SSID tying
''' every one of these calls to the same row.
''' </summary>
Public Class frmScreenSaver
    ''' <summary>
    ''' There is one holder per picture slot (1 to 5). After each Add or Remove saves, that slot's
    ''' holder is replaced by a new instance, so a holder is not reused across a save.
    ''' </summary>
    Dim ow_DMSFile1 As New ClsDMSFile
    Dim ow_DMSFile2 As New ClsDMSFile
    Dim ow_DMSFile3 As New ClsDMSFile
    Dim ow_DMSFile4 As New ClsDMSFile
    Dim ow_DMSFile5 As New ClsDMSFile
    ''' <summary>
    ''' Key of the single ScreenSaver row. 0 means no row has been read or inserted yet, which makes
    ''' the Add handlers INSERT instead of UPDATE.
    ''' </summary>
    Dim lw_SSID As Long = 0

    Private Sub frmScreenSaver_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Resetting the key and releasing the form reference kept in ObjectForm means this
            ' closed instance is no longer the one handed out later.
            lw_SSID = 0
            ObjectForm.ObjFrmScreenSaver = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub frmScreenSaver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Cursor = Cursors.WaitCursor
            Me.Icon = My.Resources.GalbetiaLogo

            ' Clearing comes first so that any slot whose column is NULL or empty keeps the
            ' placeholder, because wp_Retrieve only touches slots that have a stored name.
            wp_Clear()
            wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    'To check file format is CorrectFormat  
    Public Function wf_IsImageFile(ByVal filename As String) As Boolean

        Try
            ' The extension is lowercased, so "Photo.JPG" gives ".jpg" and passes, while
            ' "scan.gif" or a name with no extension (which gives "") returns False.
            Dim ext As String = System.IO.Path.GetExtension(filename).ToLowerInvariant()
            If (ext = ".jpg" Or ext = ".jpeg" Or ext = ".png" Or ext = ".bmp") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

            ' After the message the function reaches End Function without a Return, so the caller
            ' gets the Boolean default, False.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function
    ''' <summary>
    ''' Reads the ScreenSaver table and, for each column ssImage1 to ssImage5 that is neither NULL
    ''' nor an empty string, asks that slot's holder for the file. The returned path becomes the
    ''' picture box's ImageLocation, which the Remove handlers later test to decide whether the slot
    ''' is filled.
    ''' </summary>
    Private Sub wp_Retrieve()
        Dim ls_SQL As String
        Dim ldt_TempDetails As New DataTable
        Dim ls_FilePath As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_SQL = " SELECT * FROM ScreenSaver"
            ldt_TempDetails = clsDataStore.Access.FillStatement(ls_SQL)
            ' Only row 0 is used. With no rows, lw_SSID stays 0 and the first Add will insert a
            ' new row.
            If ldt_TempDetails.Rows.Count > 0 Then
                lw_SSID = ldt_TempDetails.Rows(0).Item("SSID")
                ' NULL and an empty string both mean the slot is unused; Remove writes '' rather
                ' than NULL, so both cases must be skipped here.
                If Not (IsDBNull(ldt_TempDetails.Rows(0).Item("ssImage1"))) Then
                    If (ldt_TempDetails.Rows(0).Item("ssImage1") <> "") Then
                        ' This same holder instance is used later by the matching Remove handler,
                        ' whose DeleteFile call takes no file name.
                        ls_FilePath = ow_DMSFile1.RetrieveFile(ldt_TempDetails.Rows(0).Item("ssImage1"), "ScreenSaver", lw_SSID)
                        picScrImage1.ImageLocation = ls_FilePath
                    End If
                End If
                If Not (IsDBNull(ldt_TempDetails.Rows(0).Item("ssImage2"))) Then
                    If (ldt_TempDetails.Rows(0).Item("ssImage2") <> "") Then
                        ls_FilePath = ow_DMSFile2.RetrieveFile(ldt_TempDetails.Rows(0).Item("ssImage2"), "ScreenSaver", lw_SSID)
                        picScrImage2.ImageLocation = ls_FilePath
                    End If
                End If
                If Not (IsDBNull(ldt_TempDetails.Rows(0).Item("ssImage3"))) Then
                    If (ldt_TempDetails.Rows(0).Item("ssImage3") <> "") Then
                        ls_FilePath = ow_DMSFile3.RetrieveFile(ldt_TempDetails.Rows(0).Item("ssImage3"), "ScreenSaver", lw_SSID)
                        picScrImage3.ImageLocation = ls_FilePath
                    End If
                End If
                If Not (IsDBNull(ldt_TempDetails.Rows(0).Item("ssImage4"))) Then
                    If (ldt_TempDetails.Rows(0).Item("ssImage4") <> "") Then
                        ls_FilePath = ow_DMSFile4.RetrieveFile(ldt_TempDetails.Rows(0).Item("ssImage4"), "ScreenSaver", lw_SSID)
                        picScrImage4.ImageLocation = ls_FilePath
                    End If
                End If
                If Not (IsDBNull(ldt_TempDetails.Rows(0).Item("ssImage5"))) Then
                    If (ldt_TempDetails.Rows(0).Item("ssImage5") <> "") Then
                        ls_FilePath = ow_DMSFile5.RetrieveFile(ldt_TempDetails.Rows(0).Item("ssImage5"), "ScreenSaver", lw_SSID)
                        picScrImage5.ImageLocation = ls_FilePath
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            ' Runs on success and failure alike, so the table is disposed and the cursor restored
            ' even when a slot fails to load.
            ldt_TempDetails.Dispose()
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Returns every slot to the empty state: an ImageLocation of "" marks the slot as unfilled for
    ''' the Remove handlers, and No_Image1 is what the user sees.
    ''' </summary>
    Private Sub wp_Clear()
        Try
            picScrImage1.ImageLocation = ""
            picScrImage1.Image = My.Resources.No_Image1
            picScrImage2.ImageLocation = ""
            picScrImage2.Image = My.Resources.No_Image1
            picScrImage3.ImageLocation = ""
            picScrImage3.Image = My.Resources.No_Image1
            picScrImage4.ImageLocation = ""
            picScrImage4.Image = My.Resources.No_Image1
            picScrImage5.ImageLocation = ""
            picScrImage5.Image = My.Resources.No_Image1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Add handler for slot 1. Handlers 2 to 5 repeat the same steps with their own column, holder
    ''' and picture box.
    ''' </summary>
    Private Sub btnAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd1.Click
        Dim ls_FileName As String
        Dim ls_FilePath As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim lOFD_UpdateImage As New OpenFileDialog

            ' The filter only guides the dialog; the extension is checked again by wf_IsImageFile
            ' because the user can type any name.
            lOFD_UpdateImage.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            ' The dialog result is not read. A cancelled dialog leaves FileName as "", which the
            ' next test skips.
            lOFD_UpdateImage.ShowDialog()
            If lOFD_UpdateImage.FileName <> "" Then
                ls_FilePath = lOFD_UpdateImage.FileName
                ' Only the bare file name goes into the column; the full path is used only for the
                ' preview and for ChangeFile.
                ls_FileName = System.IO.Path.GetFileName(ls_FilePath)
                ' VB's And evaluates both sides, so wf_CheckFileExists runs even when the
                ' extension is rejected. A name the holder reports as existing gets the same
                ' "Invalid File Format" message as a bad extension.
                If wf_IsImageFile(ls_FilePath) = True And Not (ow_DMSFile1.wf_CheckFileExists(ls_FileName)) Then
                    ' On the first image ever added, the row is inserted and the value returned by
                    ' InsertStatement is kept as the key. For example, an empty table leaves
                    ' lw_SSID = 0, the INSERT runs, and every later Add or Remove in this session
                    ' updates that row.
                    If lw_SSID = 0 Then
                        ' Single quotes are doubled, so a name like "it's.png" stays inside the
                        ' SQL string literal as it''s.png.
                        lw_SSID = clsDataStore.Access.InsertStatement("INSERT INTO ScreenSaver(ssImage1)  VALUES('" & ls_FileName.Replace("'", "''") & "')")
                    Else
                        clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage1] ='" & ls_FileName.Replace("'", "''") & "' WHERE SSID=" & lw_SSID)
                    End If
                    ' Slot 1 sets the preview after the database write, while slots 2 to 5 set it
                    ' before. In both cases ImageLocation holds the local path, so Remove sees the
                    ' slot as filled.
                    picScrImage1.ImageLocation = ls_FilePath
                    ' ChangeFile and Save must come after the database step, because Save takes
                    ' lw_SSID and on the first Add that key only exists once the INSERT has run.
                    ow_DMSFile1.ChangeFile(ls_FilePath)
                    ow_DMSFile1.Save("ScreenSaver", lw_SSID)
                    ' The saved holder is dropped and a new one is loaded by file name the same
                    ' way wp_Retrieve does it, leaving this slot's holder as it would be after
                    ' reopening the form.
                    ow_DMSFile1 = Nothing
                    ow_DMSFile1 = New ClsDMSFile
                    ow_DMSFile1.RetrieveFile(ls_FileName, "ScreenSaver", lw_SSID)
                Else
                    MsgBox("Invalid File Format" & ControlChars.NewLine & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        ' This is outside the Try, so the arrow cursor comes back after an error message too.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Slot 2 version of the Add flow, writing column ssImage2 and using ow_DMSFile2 and
    ''' picScrImage2.
    ''' </summary>
    Private Sub btnAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd2.Click
        Dim ls_FileName As String
        Dim ls_FilePath As String
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim lOFD_UpdateImage As New OpenFileDialog

            lOFD_UpdateImage.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            lOFD_UpdateImage.ShowDialog()
            If lOFD_UpdateImage.FileName <> "" Then
                ls_FilePath = lOFD_UpdateImage.FileName
                ls_FileName = System.IO.Path.GetFileName(ls_FilePath)
                If wf_IsImageFile(ls_FilePath) = True And Not (ow_DMSFile2.wf_CheckFileExists(ls_FileName)) Then
                    picScrImage2.ImageLocation = ls_FilePath
                    If lw_SSID = 0 Then
                        ' If slot 1 has not been added yet in this session and no row existed,
                        ' this insert creates the row with only ssImage2 set; later Adds for other
                        ' slots then update it.
                        lw_SSID = clsDataStore.Access.InsertStatement(" INSERT INTO ScreenSaver(ssImage2)  VALUES('" & ls_FileName.Replace("'", "''") & "')")
                    Else
                        clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage2] ='" & ls_FileName.Replace("'", "''") & "' WHERE SSID=" & lw_SSID)
                    End If
                    ow_DMSFile2.ChangeFile(ls_FilePath)
                    ow_DMSFile2.Save("ScreenSaver", lw_SSID)
                    ow_DMSFile2 = Nothing
                    ow_DMSFile2 = New ClsDMSFile
                    ow_DMSFile2.RetrieveFile(ls_FileName, "ScreenSaver", lw_SSID)
                Else
                    MsgBox("Invalid File Format" & ControlChars.NewLine & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Slot 3 version of the Add flow, writing column ssImage3 with ow_DMSFile3 and picScrImage3.
    ''' </summary>
    Private Sub btnAdd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd3.Click
        Dim ls_FileName As String
        Dim ls_FilePath As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim lOFD_UpdateImage As New OpenFileDialog

            lOFD_UpdateImage.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            lOFD_UpdateImage.ShowDialog()
            If lOFD_UpdateImage.FileName <> "" Then
                ls_FilePath = lOFD_UpdateImage.FileName
                ls_FileName = System.IO.Path.GetFileName(ls_FilePath)
                If wf_IsImageFile(ls_FilePath) = True And Not (ow_DMSFile3.wf_CheckFileExists(ls_FileName)) Then
                    picScrImage3.ImageLocation = ls_FilePath
                    If lw_SSID = 0 Then
                        lw_SSID = clsDataStore.Access.InsertStatement(" INSERT INTO ScreenSaver(ssImage3)  VALUES('" & ls_FileName.Replace("'", "''") & "')")
                    Else
                        clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage3] ='" & ls_FileName.Replace("'", "''") & "' WHERE SSID=" & lw_SSID)
                    End If
                    ow_DMSFile3.ChangeFile(ls_FilePath)
                    ow_DMSFile3.Save("ScreenSaver", lw_SSID)
                    ow_DMSFile3 = Nothing
                    ow_DMSFile3 = New ClsDMSFile
                    ow_DMSFile3.RetrieveFile(ls_FileName, "ScreenSaver", lw_SSID)
                Else
                    MsgBox("Invalid File Format" & ControlChars.NewLine & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Slot 4 version of the Add flow, writing column ssImage4 with ow_DMSFile4 and picScrImage4.
    ''' </summary>
    Private Sub btnAdd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd4.Click
        Dim ls_FileName As String
        Dim ls_FilePath As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim lOFD_UpdateImage As New OpenFileDialog

            lOFD_UpdateImage.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            lOFD_UpdateImage.ShowDialog()
            If lOFD_UpdateImage.FileName <> "" Then
                ls_FilePath = lOFD_UpdateImage.FileName
                ls_FileName = System.IO.Path.GetFileName(ls_FilePath)
                If wf_IsImageFile(ls_FilePath) = True And Not (ow_DMSFile4.wf_CheckFileExists(ls_FileName)) Then
                    picScrImage4.ImageLocation = ls_FilePath
                    If lw_SSID = 0 Then
                        lw_SSID = clsDataStore.Access.InsertStatement(" INSERT INTO ScreenSaver(ssImage4)  VALUES('" & ls_FileName.Replace("'", "''") & "')")
                    Else
                        clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage4] ='" & ls_FileName.Replace("'", "''") & "' WHERE SSID=" & lw_SSID)
                    End If
                    ow_DMSFile4.ChangeFile(ls_FilePath)
                    ow_DMSFile4.Save("ScreenSaver", lw_SSID)
                    ow_DMSFile4 = Nothing
                    ow_DMSFile4 = New ClsDMSFile
                    ow_DMSFile4.RetrieveFile(ls_FileName, "ScreenSaver", lw_SSID)
                Else
                    MsgBox("Invalid File Format" & ControlChars.NewLine & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Slot 5 version of the Add flow, writing column ssImage5 with ow_DMSFile5 and picScrImage5.
    ''' </summary>
    Private Sub btnAdd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd5.Click
        Dim ls_FileName As String
        Dim ls_FilePath As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim lOFD_UpdateImage As New OpenFileDialog

            lOFD_UpdateImage.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            lOFD_UpdateImage.ShowDialog()
            If lOFD_UpdateImage.FileName <> "" Then
                ls_FilePath = lOFD_UpdateImage.FileName
                ls_FileName = System.IO.Path.GetFileName(ls_FilePath)
                If wf_IsImageFile(ls_FilePath) = True And Not (ow_DMSFile5.wf_CheckFileExists(ls_FileName)) Then
                    picScrImage5.ImageLocation = ls_FilePath
                    If lw_SSID = 0 Then
                        lw_SSID = clsDataStore.Access.InsertStatement(" INSERT INTO ScreenSaver(ssImage5)  VALUES('" & ls_FileName.Replace("'", "''") & "')")
                    Else
                        clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage5] ='" & ls_FileName.Replace("'", "''") & "' WHERE SSID=" & lw_SSID)
                    End If
                    ow_DMSFile5.ChangeFile(ls_FilePath)
                    ow_DMSFile5.Save("ScreenSaver", lw_SSID)
                    ow_DMSFile5 = Nothing
                    ow_DMSFile5 = New ClsDMSFile
                    ' Reloading by name leaves ow_DMSFile5 bound to the stored file, ready for
                    ' btnRemove5's DeleteFile call.
                    ow_DMSFile5.RetrieveFile(ls_FileName, "ScreenSaver", lw_SSID)
                Else
                    MsgBox("Invalid File Format" & ControlChars.NewLine & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Remove handler for slot 1; slots 2 to 5 follow the same steps. An ImageLocation of "" means
    ''' nothing is loaded (set by wp_Clear, left unchanged by wp_Retrieve for an empty column, or
    ''' set by an earlier Remove), so the warning is shown instead.
    ''' </summary>
    Private Sub btnRemove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove1.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picScrImage1.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picScrImage1.ImageLocation = ""
                ' Writes '' rather than NULL; wp_Retrieve treats both the same, so the slot loads
                ' as empty next time.
                clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage1] ='' WHERE SSID=" & lw_SSID)
                ' DeleteFile works on whatever this holder last loaded, either in wp_Retrieve or
                ' in the Add handler's RetrieveFile, and Save then uses the same table name and
                ' key that stored the file.
                ow_DMSFile1.DeleteFile()
                ow_DMSFile1.Save("ScreenSaver", lw_SSID)
                ' A fresh holder is left in place for the next Add, which calls wf_CheckFileExists
                ' and ChangeFile on it.
                ow_DMSFile1 = Nothing
                ow_DMSFile1 = New ClsDMSFile
                ' The placeholder is set after ImageLocation was cleared, matching the state
                ' wp_Clear produces at load.
                picScrImage1.Image = My.Resources.No_Image1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Slot 2 version of Remove, blanking ssImage2 and deleting through ow_DMSFile2.
    ''' </summary>
    Private Sub btnRemove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove2.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picScrImage2.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picScrImage2.ImageLocation = ""
                clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage2] ='' WHERE SSID=" & lw_SSID)
                ow_DMSFile2.DeleteFile()
                ow_DMSFile2.Save("ScreenSaver", lw_SSID)
                ow_DMSFile2 = Nothing
                ow_DMSFile2 = New ClsDMSFile
                picScrImage2.Image = My.Resources.No_Image1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Slot 3 version of Remove, blanking ssImage3 and deleting through ow_DMSFile3.
    ''' </summary>
    Private Sub btnRemove3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove3.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picScrImage3.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picScrImage3.ImageLocation = ""
                clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage3] ='' WHERE SSID=" & lw_SSID)
                ow_DMSFile3.DeleteFile()
                ow_DMSFile3.Save("ScreenSaver", lw_SSID)
                ow_DMSFile3 = Nothing
                ow_DMSFile3 = New ClsDMSFile
                picScrImage3.Image = My.Resources.No_Image1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Slot 4 version of Remove, blanking ssImage4 and deleting through ow_DMSFile4.
    ''' </summary>
    Private Sub btnRemove4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove4.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picScrImage4.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picScrImage4.ImageLocation = ""
                clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage4] ='' WHERE SSID=" & lw_SSID)
                ow_DMSFile4.DeleteFile()
                ow_DMSFile4.Save("ScreenSaver", lw_SSID)
                ow_DMSFile4 = Nothing
                ow_DMSFile4 = New ClsDMSFile
                picScrImage4.Image = My.Resources.No_Image1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Slot 5 version of Remove, blanking ssImage5 and deleting through ow_DMSFile5.
    ''' </summary>
    Private Sub btnRemove5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove5.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picScrImage5.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picScrImage5.ImageLocation = ""
                clsDataStore.Access.UpdateStatement("UPDATE ScreenSaver SET [ssImage5] ='' WHERE SSID=" & lw_SSID)
                ow_DMSFile5.DeleteFile()
                ow_DMSFile5.Save("ScreenSaver", lw_SSID)
                ow_DMSFile5 = Nothing
                ow_DMSFile5 = New ClsDMSFile
                picScrImage5.Image = My.Resources.No_Image1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub lblScrSaver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which resets lw_SSID and releases the ObjectForm reference.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
End Class
