Imports System.IO

Public Class frmControlPanel
    Dim ow_DMSFile As New ClsDMSFile
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '	function		: btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click()
        '	purpose	        :	to close the Form
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub frmControlPanel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '	function		: frmControlPanel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '	purpose	        :	to close the form on clicking the X sign on the top of the form
        Try
            ObjectForm.ObjfrmControlPanel = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    
    Private Sub frmControlPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '	function		: frmControlPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '	purpose         : to call the Fill Method
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub wp_EditBackup()
        '	function		: wp_EditBackup
        '	purpose         : to update the Backup Folder path
        Dim lc_Sql As String
        Dim lc_BackupPath As String
        Try
            lc_BackupPath = txtBackupPath.Text
            lc_Sql = "UPDATE SystemSettingsChild SET sscText1 = '" & Replace(lc_BackupPath, "'", "''") & "' WHERE sspID = " & SystemSettingPath.BackupPath
            clsDataStore.Access.UpdateStatement(lc_Sql)
            BackupPath = lc_BackupPath
            MsgBox("Backup Path Updated!", MsgBoxStyle.Information, "Xplore")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_EditCurrency()
        '	function		: wp_EditCurrency()
        '	purpose	        :	to update the Currency
        Dim lc_Sql As String
        Dim lc_Currency As String
        Try
            lc_Currency = cboCurrency.Text
            lc_Sql = "UPDATE SystemSettingsChild SET sscText1 = '" & Replace(lc_Currency, "'", "''") & "' WHERE sspID = " & SystemSettingPath.ApplicationCurrency
            clsDataStore.Access.UpdateStatement(lc_Sql)
            Currency = lc_Currency
            MsgBox("Currency Updated!", MsgBoxStyle.Information, "Xplore")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_EditUser()
        '	function		: wp_EditUser
        '	purpose	        :	to update the Password in the user 
        Try
            Dim lc_Sql As String
            Dim lc_Password As String
            lc_Password = txtUsrpwd.Text
            lc_Sql = "UPDATE [User] SET usrPassword = '" & Replace(lc_Password, "'", "''") & "' WHERE usrID = 1"
            clsDataStore.Access.UpdateStatement(lc_Sql)
            MsgBox("Password has been Changed Successfully!", MsgBoxStyle.Information, "Xplore")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_Fill()
        '	function		: wp_Fill()
        '	purpose         : call all the subs to be called in the form load in this sub
        Try
            wp_FillBackup()
            wp_FillCurrency()
            wp_FillBranding()
            wp_FillUser()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_FillUser()
        '	function		: wp_FillUser
        '	purpose         : fill the text box with password from the database and replace DBNULL with "" 
        Dim lc_sql As String
        Dim lc_password As String
        Try
            lc_sql = "SELECT usrpassword  FROM [User] WHERE usrID = 1"
            lc_password = clsDataStore.Access.GetSingleValue(lc_sql)
            txtUsrpwd.Text = IIf(IsDBNull(lc_password), "", lc_password)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_FillBranding()
        '	function		: wp_FillBranding
        '	purpose         : fill the picture box from either from a file or from
        Dim lc_sql As String
        Dim lc_Branding As String


        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_LicenseType = 0 Then
                picScrImage1.Image = My.Resources.User_Splash
            Else
                lc_sql = "SELECT " & ClsFieldParser.FieldIsNull("sscText1", "''") & "  FROM SystemSettingsChild WHERE sspID = " & 4
                lc_Branding = clsDataStore.Access.GetSingleValue(lc_sql)
                If lc_Branding <> "" Then
                    lc_Branding = ow_DMSFile.RetrieveFile(lc_Branding, "Branding", 4)
                    picScrImage1.ImageLocation = lc_Branding
                Else
                    picScrImage1.Image = My.Resources.User_Splash
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub wp_FillBackup()
        '	function		: wp_FillBackup
        '	purpose         : fill the text box with backup path from the database and replace DBNULL with "" 
        Dim lc_sql As String
        Dim lc_BackupPath As String
        Try
            lc_sql = "SELECT " & ClsFieldParser.FieldIsNull("sscText1", "''") & "  FROM SystemSettingsChild WHERE sspID = " & SystemSettingPath.BackupPath
            lc_BackupPath = clsDataStore.Access.GetSingleValue(lc_sql)
            txtBackupPath.Text = IIf(IsDBNull(lc_BackupPath), "", lc_BackupPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_FillCurrency()
        '	function		: wp_FillCurrency()
        '	purpose         : fill the combo with currency symbol from the database and replace DBNULL with "" 
        '                     if the value not in the combo then it will add tht value for display 
        Dim lc_sql As String
        Dim lc_Currency As String
        Dim mydatatable As New DataTable
        Dim dr As DataRow
        Dim foundrow() As DataRow
        Try
            mydatatable.Columns.Add("CSymbol", GetType(String))
            dr = mydatatable.NewRow()
            dr(0) = "Rs."
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("20B9", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("24", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("20A8", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("A3", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("A5", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("20A4", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("20ac", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("20A9", 16))
            mydatatable.Rows.Add(dr)
            cboCurrency.DataSource = mydatatable
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("E3F", 16))
            mydatatable.Rows.Add(dr)
            dr = mydatatable.NewRow()
            dr(0) = ChrW(Convert.ToInt16("20B1", 16))
            mydatatable.Rows.Add(dr)
            lc_sql = "SELECT " & ClsFieldParser.FieldIsNull("sscText1", "''") & "  FROM SystemSettingsChild WHERE sspID = " & SystemSettingPath.ApplicationCurrency
            lc_Currency = clsDataStore.Access.GetSingleValue(lc_sql)
            foundrow = mydatatable.Select("CSymbol ='" & Replace(lc_Currency, "'", "''") & "'")
            If foundrow.Length <= 0 Then
                dr = mydatatable.NewRow()
                dr(0) = lc_Currency
                mydatatable.Rows.Add(dr)
            End If
            cboCurrency.DisplayMember = "CSymbol"
            cboCurrency.ValueMember = "CSymbol"
            If cboCurrency.Items.Count > 0 Then
                cboCurrency.SelectedIndex = 0
                cboCurrency.SelectedIndex = -1
            End If
            cboCurrency.SelectedValue = IIf(IsDBNull(lc_Currency), "", lc_Currency)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
  
    Private Sub btnBupVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBupVerify.Click
        '	function		: btnBupVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBupVerify.Click
        '	purpose         : call the sub which creates and deletes the directory and create the txt file 
        Dim lc_IsExists As Boolean
        Dim lc_DirBup As String
        Try
            If Directory.Exists(txtBackupPath.Text) Then
                wp_CreateDirectory(txtBackupPath.Text & "\BkTemp")
                wp_MkNotePadFile()
                wp_DeleteDirectory(txtBackupPath.Text & "\BkTemp")
                lc_IsExists = True
                lc_DirBup = " Backup Path ...  OK " & vbCrLf
            Else
                lc_IsExists = False
                lc_DirBup = " Backup Path ...   Not OK" & vbCrLf
            End If
            If lc_IsExists = True Then
                MsgBox(lc_DirBup, MsgBoxStyle.Information, "Xplore")
            Else
                MsgBox(lc_DirBup, MsgBoxStyle.Critical, "Xplore")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_MkNotePadFile()
        '	function		: wp_MkNotePadFile()
        '	purpose         : creates the text file and delete the same
        Dim objStreamWriter As StreamWriter
        Try
            Dim BackupFiles As String
            Dim lc_BKDir As String
            lc_BKDir = txtBackupPath.Text
            BackupFiles = lc_BKDir & "\BkTemp\Xplore.txt"
            If BackupFiles = "" Then
                Exit Sub
            End If
            objStreamWriter = New StreamWriter(BackupFiles, True)
            objStreamWriter.WriteLine("Xplore Backup")
            objStreamWriter.Close()

            wp_VerifyNotepadContent()
            IO.File.Delete(BackupFiles)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub wp_VerifyNotepadContent()
        '	function		:	wp_VerifyNotepadContent()
        '	purpose         : check whether the correct that is created by creating text file
        Dim objStreamReader As StreamReader
        Try
            Dim lc_BKDir As String
            lc_BKDir = txtBackupPath.Text & "\BkTemp\Xplore.txt"
            objStreamReader = File.OpenText(lc_BKDir)
            Dim LineText As String
            LineText = objStreamReader.ReadLine()
            If LineText = "Xplore Backup" Then
                objStreamReader.Dispose()
                Exit Sub
            End If
            objStreamReader.Dispose()
            MsgBox("File not found", MsgBoxStyle.Critical, "Xplore")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        Finally
            objStreamReader = Nothing
        End Try
    End Sub
    Private Sub btnBupSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBupSave.Click
        '	function		: btnBupSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBupSave.Click
        '	purpose         : save the backup path in to the database
        Try
            wp_EditBackup()
            wp_FillBackup()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBupPath.Click
        '	function		: btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBupPath.Click
        '	purpose         : to browse and select backup path
        Dim fDialog As New FolderBrowserDialog
        fDialog.ShowDialog()
        If fDialog.SelectedPath <> "" Then
            txtBackupPath.Text = fDialog.SelectedPath
        End If
    End Sub
    Private Sub btnCurrSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurrSave.Click
        '	function		: btnCurrSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurrSave.Click
        '	purpose         : save the currency in the database
        Try
            wp_EditCurrency()
            wp_FillCurrency()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
  
    Private Sub btnBrandSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrandSave.Click
        '	purpose         : select the new branding file and saving it using upd msg save class
        Dim lc_sql As String
        Dim lc_FileName As String
        Dim lc_FileNamewithExt As String
        Dim OpenFileDialog As OpenFileDialog
        Try
            Me.Cursor = Cursors.WaitCursor
            If lg_LicenseType = 0 Then
                MsgBox("Branding Image Cannot Be Changed in Trial Version", MsgBoxStyle.Information)
            Else
                OpenFileDialog = New OpenFileDialog
                OpenFileDialog.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
                OpenFileDialog.ShowDialog()
                If OpenFileDialog.FileName <> "" Then
                    lc_FileName = OpenFileDialog.FileName
                    lc_FileNamewithExt = Path.GetFileName(lc_FileName)
                    If wf_IsImageFile(lc_FileName) And Not ow_DMSFile.wf_CheckFileExists(lc_FileNamewithExt) Then
                        lc_sql = "UPDATE SystemSettingsChild SET [sscText1] ='" & Replace(lc_FileNamewithExt, "'", "''") & "' WHERE sspID = " & 4
                        clsDataStore.Access.UpdateStatement(lc_sql)
                        picScrImage1.ImageLocation = lc_FileName
                        ow_DMSFile.ChangeFile(lc_FileName)
                        ow_DMSFile.Save("Branding", 4)
                        ow_DMSFile = Nothing
                        ow_DMSFile = New ClsDMSFile
                        ow_DMSFile.RetrieveFile(lc_FileNamewithExt, "Branding", 4)
                    End If
                Else
                    MsgBox("Invalid File Format" & vbCrLf & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
                wp_FillBranding()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Function wf_IsImageFile(ByVal filename As String) As Boolean
        '	function		: wf_IsImageFile(ByVal filename As String) As Boolean
        '	purpose         : helps in validate File Format
        Try
            Select Case System.IO.Path.GetExtension(filename).ToLowerInvariant()
                Case ".jpg", ".jpeg", ".png", ".bmp"
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Function
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        '	purpose         : sets the branding file to null in the server and  background of branding as whtite 
        Try
            Me.Cursor = Cursors.WaitCursor
            If lg_LicenseType = 0 Then
                MsgBox("Branding Image Cannot Be Changed in Trial Version", MsgBoxStyle.Information)
            Else
                If picScrImage1.ImageLocation = "" Then
                    MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
                Else
                    picScrImage1.ImageLocation = ""
                    clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET [sscText1] ='' WHERE sspID = " & 4)
                    ow_DMSFile.DeleteFile()
                    ow_DMSFile.Save("Branding", 4)
                    ow_DMSFile = Nothing
                    ow_DMSFile = New ClsDMSFile
                    picScrImage1.Image = My.Resources.No_Image1
                End If
                wp_FillBranding()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        '	function		: btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        '	purpose         : save the passwordin the database
        Try
            wp_EditUser()
            wp_FillUser()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub utControlPanel_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utControlPanel.SelectedTabChanged
    End Sub

    Private Sub TlStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TlStrip.ItemClicked
    End Sub

End Class
