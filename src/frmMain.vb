' Runs the application's main MDI window. It sizes itself to the screen and opens the category,
' product, screen-saver, report and control-panel windows as single MDI children. It also opens
' help pages and documents through the shell. Backup zips the DB and Xplore_DMS folders into a
' per-month folder under the saved backup path, first asking for and storing a path when none
' exists. Restore unpacks such an archive, swaps in the database and document store, clears every
' session and exits. A timer compares the stored session ID with this session's and quits when
' they differ, and closing this window runs wp_Exit unless a restore set bl_RestoreData first.
Imports System.IO
Imports Utility
Imports BasCommon
Imports KellermanSoftware.SharpZipWrapper

Public Class frmMain

#Region "ToolBar Code"

    ''' <summary>
    ''' Paints menu item backgrounds itself. A selected item gets a solid purple fill; any other
    ''' item gets a fill with Color.Empty, whose alpha is zero, so nothing shows. The base method is
    ''' not called, so the professional renderer's own highlight never appears. The MouseEnter and
    ''' MouseLeave handlers further down turn each item's text white and black to stay readable on
    ''' this fill.
    ''' </summary>
    Private Class MenuStripRenderer
        Inherits ToolStripProfessionalRenderer
        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
            ' The rectangle starts at Point.Empty because the Graphics in these event arguments
            ' works in the item's own coordinates, so it covers the whole item.
            Dim rc As New Rectangle(Point.Empty, e.Item.Size)
            Dim c As Drawing.Color
            Dim DefaultColor As Color = Color.FromArgb(115, 32, 164)
            ' IIf evaluates both colours and returns Object, hence the CType back to Color.
            c = CType(IIf(e.Item.Selected, DefaultColor, Color.Empty), Drawing.Color)
            Using b As New SolidBrush(c)
                e.Graphics.FillRectangle(b, rc)
            End Using
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Set only by wp_Restore, just before it exits the application. The FormClosed handler then
    ''' skips the exit routine (backup prompt, temp cleanup, session removal, trial pages) and its
    ''' own Application.Exit call.
    ''' </summary>
    Dim bl_RestoreData As Boolean = False

    Private Sub frmMain_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            ' Only closing the form that ow_Main names ends the application. ow_Main is set to
            ' Nothing afterwards whether or not the exit routine ran.
            If ow_Main.Name = Me.Name Then
                If bl_RestoreData = False Then
                    wp_Exit()
                    Application.Exit()
                End If
                ow_Main = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' Uses the full screen bounds, taskbar area included, rather than the working area.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width

            Dim ctrl As Control
            ' An MDI container holds its client area as a child control. Only that control needs
            ' the white background, so the loop stops at the first one found.
            For Each ctrl In Me.Controls
                If TypeOf ctrl Is MdiClient Then
                    ctrl.BackColor = Color.White
                    Exit For
                End If
            Next
            ctrl = Nothing

            tmrlogout.Enabled = True

            Me.Text = "Xplore - " & Product_Edition & " - " & Product_Version


            ' The logout timer was just enabled. When gl_UsrID is -1 it is switched off again,
            ' which also makes wp_Exit skip removing the session ID.
            If ObjectForm.gl_UsrID <> -1 Then

            Else
                tmrlogout.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub tsmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub tsmRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call wp_Restore()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Each web link handler appends gs_ExitURL to a fixed page address and opens it through
    ''' wp_ProcessInfo, with the wait cursor shown meanwhile. wp_ProcessInfo catches its own errors,
    ''' so the cursor is reset even when the launch fails.
    ''' </summary>
    Private Sub tsmwwwspinsolitecom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmwwwspinsolitecom.Click
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.freeapps.example/index.htm" + gs_ExitURL)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmwwwspinsocom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmwwwspinsocom.Click
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.vendor.example/index.htm" + gs_ExitURL)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub ULDocmanager_BeforeDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.BeforeDockChangeEventArgs)
    End Sub

    Private Sub tsmGettingStarted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str_FileName As String = String.Empty
        Try
            ' The Getting Started document is looked up in the Help folder under the application
            ' path and handed to the shell, which opens it with the program registered for .doc
            ' files.
            str_FileName = ws_ApplicationPath & "\Help\Getting started-Xplore.doc"
            If File.Exists(str_FileName) Then
                ' Process.Start returns Nothing when the shell passes the file to an already
                ' running process, hence the ?. before Dispose.
                Process.Start(str_FileName)?.Dispose()
            Else
                MsgBox("Specified file not found", MsgBoxStyle.Critical, "Xplore")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub tsmOnlineTutorialVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmOnlineTutorialVideo.Click
        Try
            Cursor = Cursors.WaitCursor
            Call wp_ProcessInfo("http://www.vendor.example/xplore/help/index.htm" + gs_ExitURL)
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Zips the DB and Xplore_DMS folders under the application path into one .bup archive, placed
    ''' in a folder for the current month below BackupPath. That folder is created when needed, and
    ''' the archive name is reported afterwards. Errors are shown in a message box here and not
    ''' passed to the caller.
    ''' </summary>
    Private Sub wp_Backup(ByVal BackupPath As String)
        Try
            Dim objZip As ZipHelper
            Dim DBPath As String
            Dim CurDate As String
            Dim CurTime As String
            Dim DMSPath As String
            Dim FileName As String

            CurDate = DateTime.Now.ToShortDateString
            CurTime = DateTime.Now.ToLongTimeString
            DBPath = ws_ApplicationPath & "\DB"
            DMSPath = ws_ApplicationPath & "\Xplore_DMS"
            objZip = New ZipHelper

            ' The month folder is named from the month's full name and a two-digit year, and any
            ' slash left in the result is turned into a hyphen so the name holds no path
            ' separator.
            BackupPath = BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")

            If Not wf_CheckDirectory(BackupPath) Then
                wp_CreateDirectory(BackupPath)
            End If

            ' Slashes and colons cannot appear in Windows file names, so the date and time parts
            ' swap them for underscores. For example, a long time of 14:05:09 becomes 14_05_09,
            ' giving a name ending in _14_05_09.bup.
            CurDate = CurDate.Replace("/", "_")
            CurTime = CurTime.Replace(":", "_")

            FileName = BackupPath & "\Xplore_Data_" & CurDate & "_" & CurTime & ".bup"

            Call wf_CheckValidFileName(FileName, FileName)
            ' Both folders are written into the same archive path, the database folder first and
            ' the document store second.
            objZip.AddFilesToZip(FileName, DBPath, "*.*", True, "")
            objZip.AddFilesToZip(FileName, DMSPath, "*.*", True, "")


            MsgBox("Backup done Successfully ! " & Chr(13) & Chr(10) & "File Name: " & FileName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Backup Successful")

            CurDate = Nothing
            CurTime = Nothing
            FileName = Nothing
            BackupPath = Nothing
            objZip = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Directory.Exists returns False rather than throwing for a missing, empty or invalid path.
    ''' </summary>
    Private Function wf_CheckDirectory(ByVal FilePath As String) As Boolean
        Try

            If System.IO.Directory.Exists(FilePath) = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function

    ''' <summary>
    ''' Starts the given document or address with UseShellExecute, so the shell picks the program
    ''' that opens it, and asks for a maximized window. Errors are shown, not thrown, so callers
    ''' need no Try of their own.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim psi As New System.Diagnostics.ProcessStartInfo

            psi.FileName = ProcessName
            psi.UseShellExecute = True
            psi.WindowStyle = ProcessWindowStyle.Maximized

            Process.Start(psi)?.Dispose()

            psi = Nothing
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. On Cancel the caller gets SelectedPath as it stood, which
    ''' for this new dialog names no folder, and wp_Backup treats that as no choice.
    ''' </summary>
    Private Function wf_ShowBackupDialog() As String
        Dim FolderDlg As New FolderBrowserDialog

        FolderDlg.ShowDialog()
        Return FolderDlg.SelectedPath
    End Function

    Private Function wf_CheckValidFileName(ByVal OldFileName As String, ByRef NewFileName As String) As String
        Dim MsgString As String = ""
        Try
            OldFileName.Replace("&", " ")
            OldFileName.Replace("/", " ")
            OldFileName.Replace("*", " ")
            OldFileName.Replace(".", " ")
            OldFileName.Replace("(", " ")
            OldFileName.Replace(")", " ")
            OldFileName.Replace("@", " ")
            OldFileName.Replace("$", " ")
            NewFileName = OldFileName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Return MsgString
    End Function

    ''' <summary>
    ''' Restores a .bup archive made by wp_Backup. The chosen file is unpacked into gs_RestorePath
    ''' and the four known document folders are copied into a new store. The database file then
    ''' replaces DB\Xplore.mdb, and the new store replaces Xplore_DMS. Every user's session ID is
    ''' cleared, and the application exits so the restored data is read afresh at the next login.
    ''' </summary>
    Private Sub wp_Restore()
        Dim BupOF As OpenFileDialog
        Dim SQLString As String
        Dim objZip As ZipHelper
        Dim fileName As String
        Dim ls_NewDMS As String = ws_ApplicationPath & "\Xplore_DMS_Restore"

        Try
            BupOF = New OpenFileDialog

            BupOF.RestoreDirectory = True
            ' The dialog opens in the saved backup folder. RestoreDirectory puts the process
            ' working directory back once the dialog closes.
            BupOF.InitialDirectory = BackupPath
            BupOF.Filter = "Galbetia Bup Files(*.bup)|*.bup"
            BupOF.ShowDialog()

            ' An empty FileName means the dialog was cancelled, so no folder or file is touched.
            If BupOF.FileName = "" Then Exit Sub

            objZip = New ZipHelper
            fileName = BupOF.FileName
            'Unzip
            ' What an earlier, failed restore left in the fixed folders is removed first, so it
            ' cannot mix with this archive.
            If IO.Directory.Exists(gs_RestorePath) Then IO.Directory.Delete(gs_RestorePath, True)
            If IO.Directory.Exists(ls_NewDMS) Then IO.Directory.Delete(ls_NewDMS, True)
            wp_CreateDirectory(gs_RestorePath)

            ' The archive is extracted into the emptied restore folder. The Category, Product,
            ' ScreenSaver and Branding folders and Xplore.mdb are then read from its top level.
            objZip.ExtractFilesFromZip(fileName, gs_RestorePath, "")

            ' The whole document store is replaced. Only the Category, Product, ScreenSaver and
            ' Branding folders are copied back, so any other folder in the archive is dropped.
            ' They are copied into a new store beside the old one, which stays as it is until
            ' every copy has succeeded.
            IO.Directory.CreateDirectory(ls_NewDMS)

            If IO.Directory.Exists(gs_RestorePath & "\Category") = True Then
                My.Computer.FileSystem.CopyDirectory(gs_RestorePath & "\Category", ls_NewDMS & "\Category", True)
            End If

            If IO.Directory.Exists(gs_RestorePath & "\Product") = True Then
                My.Computer.FileSystem.CopyDirectory(gs_RestorePath & "\Product", ls_NewDMS & "\Product", True)
            End If
            If IO.Directory.Exists(gs_RestorePath & "\ScreenSaver") = True Then
                My.Computer.FileSystem.CopyDirectory(gs_RestorePath & "\ScreenSaver", ls_NewDMS & "\ScreenSaver", True)
            End If
            If IO.Directory.Exists(gs_RestorePath & "\Branding") = True Then
                My.Computer.FileSystem.CopyDirectory(gs_RestorePath & "\Branding", ls_NewDMS & "\Branding", True)
            End If

            ' The database is copied next. If the archive holds no Xplore.mdb, File.Copy throws
            ' before the existing document store is replaced.
            IO.File.Copy(gs_RestorePath & "\Xplore.mdb", ws_ApplicationPath & "\DB\Xplore.mdb", True)
            ' The old store is deleted and the new one moved into its name only after the database
            ' copy has run. The extracted files are removed last.
            IO.Directory.Delete(ws_ApplicationPath & "\Xplore_DMS", True)
            IO.Directory.Move(ls_NewDMS, ws_ApplicationPath & "\Xplore_DMS")
            IO.Directory.Delete(gs_RestorePath, True)

            ' Clearing usrSessionID on every row of [User] ends all stored sessions, so each user
            ' has to log in again, as the message below says.
            SQLString = "UPDATE [User] Set usrSessionID = ''"
            clsDataStore.Access.UpdateStatement(SQLString)
            objZip = Nothing
            ' Must be set before Application.Exit below, because the exit closes this form and its
            ' FormClosed handler reads the flag.
            bl_RestoreData = True
            MsgBox("File Restoration Successful." & vbCr & vbLf & "The Application will Automatically Close." & vbCr & vbLf & "Please Re-Login to view the restored data.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Restoration Successful")

            Application.Exit()

            BupOF = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Backs up to the stored BackupPath. When that folder does not exist, the user may pick one;
    ''' it is saved to SystemSettingsChild and BasCommon before the backup runs. Returns True once
    ''' the backup has run, and False when no folder is picked.
    ''' </summary>
    Private Function wp_Backup() As Boolean
        Try
            Dim SQLstring As String
            Dim BPath As String

            BPath = BasCommon.BackupPath

            ' When the user answers No to the prompt, no branch returns, and the function ends
            ' with the Boolean default of False.
            If Not IO.Directory.Exists(BPath) Then
                If MessageBox.Show("Backup path not set." & vbCr & vbLf & _
                                   "To continue with backup please select a Backup Path" & vbCr & vbLf & vbCr & vbLf & _
                                   "Do you wish to continue ?", "Backup path not defined", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    BPath = wf_ShowBackupDialog
                    If BPath <> "" Then
                        ' The backup switch is turned on under the Backup parent, and the chosen
                        ' folder is stored under the BackupPath parent.
                        SQLstring = "UPDATE SystemSettingsChild  SET sscYesNo1 = " & ClsValueParser.BooleanValue(True) & "" & " WHERE sspID = " & eSystemSettingsParent.Backup
                        clsDataStore.Access.UpdateStatement(SQLstring)

                        ' Single quotes are doubled for the SQL literal. For example, D:\Team's
                        ' Data is written as 'D:\Team''s Data'.
                        SQLstring = "UPDATE SystemSettingsChild SET sscText1 = '" & BPath.Replace("'", "''") & "' WHERE sspID = " & eSystemSettingsParent.BackupPath
                        clsDataStore.Access.UpdateStatement(SQLstring)
                        ' BasCommon.BackupPath is updated in memory too, so wp_Restore and later
                        ' backups use the new folder without reading the settings again.
                        BasCommon.BackupPath = BPath
                        Call wp_Backup(BPath)
                        Return True
                    Else
                        MsgBox("Please set the Backup Path.", MsgBoxStyle.Exclamation, "Invalid Folder Selection")
                        Return False
                    End If
                End If
            Else
                Call wp_Backup(BPath)
                Return True
            End If
            BPath = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function

    ''' <summary>
    ''' Reads the highest davID in DataVersion and returns True only when it equals clg_DataVersion.
    ''' An aggregate without GROUP BY gives a single row. Any path that reaches the end without a
    ''' Return, an error included, yields the Boolean default of False.
    ''' </summary>
    Private Function wf_IsValidDataVersion() As Boolean
        Dim myDt As New DataTable
        Dim sMysql As String
        Try
            sMysql = "SELECT MAX(davID) AS MAXDavID FROM DataVersion"
            clsDataStore.Access.FillStatement_Temp(sMysql, myDt)

            If myDt.Rows.Count > 0 Then
                If clg_DataVersion = myDt.Rows(0)("MAXDavID") Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            myDt = Nothing
            sMysql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs when the main window closes without a restore. It offers a backup for the LE and XE
    ''' editions and removes the temp Xplore_DMS folder. It clears the session while the logout
    ''' timer runs, and for Demo and Trial licences it opens a web page chosen at random.
    ''' </summary>
    Private Sub wp_Exit()
        Try
            Dim randomObject As New Random
            Dim GoToCurrRandomNumber As New Integer

            Cursor = Cursors.WaitCursor
            If lg_Edition = eAppEdition.LE Or lg_Edition = eAppEdition.XE Then
                ' Button2 makes No the default, so pressing Enter skips the backup.
                If MessageBox.Show("Do you wish to take backup now ?", "Backup Reminder", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Call wp_Backup()
                End If
            End If

            Try

                ' Errors from deleting the temp folder are caught here on their own, so the rest
                ' of the exit still runs. Errors whose Err.Number is 57 are not shown.
                If IO.Directory.Exists(IO.Path.GetTempPath() & "Xplore_DMS") Then IO.Directory.Delete(IO.Path.GetTempPath() & "Xplore_DMS", True)
            Catch ex As Exception
                If Err.Number <> 57 Then MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
            End Try

            ' The timer's Enabled state serves as the session flag. It is off when no user ID was
            ' set at load, and also after tmrlogout_Tick found the session replaced; in both cases
            ' the stored session ID is left as it is.
            If tmrlogout.Enabled Then
                wp_DeletesessionID()
            End If
            If lg_LicenseType = eAppEdition.Demo Or lg_LicenseType = eAppEdition.Trial Then
                ' Random.Next excludes its upper bound, so the draw is 1, 2, 3 or 4 and every Case
                ' can be reached. A draw of 3, for example, opens the third page.
                GoToCurrRandomNumber = randomObject.Next(1, 5)
                Select Case GoToCurrRandomNumber
                    Case 1
                        Call wp_ProcessInfo("http://www.vendor.example/index.htm" + gs_ExitURL)
                    Case 2
                        Call wp_ProcessInfo("http://www.vendor.example/Xplore/index.htm" + gs_ExitURL)
                    Case 3
                        Call wp_ProcessInfo("http://www.vendor.example/software_products/index.htm" + gs_ExitURL)
                    Case 4
                        Call wp_ProcessInfo("http://www.vendor.example/Offer.htm" + gs_ExitURL)
                End Select
            End If
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutUsToolStripMenuItem.Click
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.vendor.example/index.htm" + gs_ExitURL)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub GalbetiaLitecomfreeAppsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.freeapps.example/index.htm" + gs_ExitURL)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub SpinsocomToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.vendor.example/index.htm" + gs_ExitURL)
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Creates the category window as an MDI child when ObjectForm holds none; otherwise it brings
    ''' the existing one forward, maximized. The product, screen-saver, report and control-panel
    ''' handlers below follow the same pattern, each with its own ObjectForm field.
    ''' </summary>
    Private Sub tsmiCategoryMaster_Click(sender As Object, e As EventArgs) Handles tsmiCategoryMaster.Click

        Try
            If IsNothing(ObjectForm.ObjFrmCategory) Then
                ObjectForm.ObjFrmCategory = New frmCategory
                ObjectForm.ObjFrmCategory.MdiParent = Me
                ObjectForm.ObjFrmCategory.Show()
            Else
                ObjectForm.ObjFrmCategory.Focus()
                ObjectForm.ObjFrmCategory.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub



    Private Sub tsmiProductMaster_Click(sender As Object, e As EventArgs) Handles tsmiProductMaster.Click

        Try
            If IsNothing(ObjectForm.ObjFrmProduct) Then
                ObjectForm.ObjFrmProduct = New frmProduct
                ObjectForm.ObjFrmProduct.MdiParent = Me
                ObjectForm.ObjFrmProduct.Show()
            Else
                ObjectForm.ObjFrmProduct.Focus()
                ObjectForm.ObjFrmProduct.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub ScreenSaverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiScreenSaver.Click

        Try
            If IsNothing(ObjectForm.ObjFrmScreenSaver) Then
                ObjectForm.ObjFrmScreenSaver = New frmScreenSaver
                ObjectForm.ObjFrmScreenSaver.MdiParent = Me
                ObjectForm.ObjFrmScreenSaver.Show()
            Else
                ObjectForm.ObjFrmScreenSaver.Focus()
                ObjectForm.ObjFrmScreenSaver.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub
    Private Sub tmrReminder_Tick(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Checks on each tick that the session ID from GetsessionID still matches gs_SessionID, and a
    ''' different value ends the application after a message. The timer is stopped first so no
    ''' further ticks fire while the message is open. Because it is stopped, wp_Exit, which runs as
    ''' the window closes, leaves the session ID alone.
    ''' </summary>
    Private Sub tmrlogout_Tick(sender As Object, e As EventArgs) Handles tmrlogout.Tick
        Try
            Dim str_sessionID As String = GetsessionID()
            If str_sessionID <> gs_SessionID Then
                tmrlogout.Enabled = False
                MsgBox("Your session has been forcefully logged out by administrator." & vbCrLf & _
                        "Kindly contact administrator for more details", MsgBoxStyle.Critical, "Xplore")
                Application.Exit()
            End If
        Catch Ex As Exception
            ' Stops the check while the error is shown, so no further ticks queue meanwhile, and
            ' starts it again after.
            tmrlogout.Enabled = False
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "Xplore")
            tmrlogout.Enabled = True
        End Try
    End Sub


    Private Sub tsmiReport_Click(sender As Object, e As EventArgs) Handles tsmiReport.Click

        Try
            If IsNothing(ObjectForm.ObjFrmReports) Then
                ObjectForm.ObjFrmReports = New frmReports
                ObjectForm.ObjFrmReports.MdiParent = Me
                ObjectForm.ObjFrmReports.Show()
            Else
                ObjectForm.ObjFrmReports.Focus()
                ObjectForm.ObjFrmReports.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub tsmiMaster_Click(sender As Object, e As EventArgs) Handles tsmiMaster.Click

    End Sub

    Private Sub tsmiControlPanel_Click(sender As Object, e As EventArgs) Handles tsmiControlPanel.Click

        Try
            If IsNothing(ObjectForm.ObjfrmControlPanel) Then
                ObjectForm.ObjfrmControlPanel = New frmControlPanel
                ObjectForm.ObjfrmControlPanel.MdiParent = Me
                ObjectForm.ObjfrmControlPanel.Show()
            Else
                ObjectForm.ObjfrmControlPanel.Focus()
                ObjectForm.ObjfrmControlPanel.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' wp_Backup asks for a folder when none is stored and shows its own errors, so this Catch
    ''' handles only what escapes it.
    ''' </summary>
    Private Sub tsmiBup_Click(sender As Object, e As EventArgs) Handles tsmiBup.Click
        Try
            Call wp_Backup()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub tsmiRestore_Click(sender As Object, e As EventArgs) Handles tsmiRestore.Click
        Try
            Call wp_Restore()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' frmRegister is used through its VB default instance and parented to ow_Main rather than to
    ''' this form.
    ''' </summary>
    Private Sub tsmiRegister_Click(sender As Object, e As EventArgs) Handles tsmiRegister.Click
        Try
            frmRegister.MdiParent = ow_Main
            frmRegister.Show()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Switches to the customer interface: it sets the MDI edition for CusUser, loads the currency,
    ''' shows ow_Main and closes this window. Whether that close ends the application depends on the
    ''' name check in frmMain_FormClosed.
    ''' </summary>
    Private Sub ViewUserInterfaceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiUsrInterf.Click
        Try
            wp_SetMDIEdition(UserType.CusUser)
            wp_GetCurrency()
            ow_Main.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' The renderer is assigned after InitializeComponent because mnuMain exists only once the
    ''' designer code has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        mnuMain.Renderer = New MenuStripRenderer

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The MouseEnter handlers turn item text white so it stays readable on the renderer's purple
    ''' fill, and the MouseLeave handlers set it back to black.
    ''' </summary>
    Private Sub tsmiCategoryMaster_MouseEnter(sender As Object, e As EventArgs) Handles tsmiCategoryMaster.MouseEnter
        tsmiCategoryMaster.ForeColor = Color.White
    End Sub

    Private Sub tsmiCategoryMaster_MouseHover(sender As Object, e As EventArgs) Handles tsmiCategoryMaster.MouseHover

    End Sub

    Private Sub tsmiCategoryMaster_MouseLeave(sender As Object, e As EventArgs) Handles tsmiCategoryMaster.MouseLeave
        tsmiCategoryMaster.ForeColor = Color.Black
    End Sub

    Private Sub tsmiProductMaster_MouseEnter(sender As Object, e As EventArgs) Handles tsmiProductMaster.MouseEnter
        tsmiProductMaster.ForeColor = Color.White
    End Sub

    Private Sub tsmiProductMaster_MouseLeave(sender As Object, e As EventArgs) Handles tsmiProductMaster.MouseLeave
        tsmiProductMaster.ForeColor = Color.Black
    End Sub

    Private Sub tsmiScreenSaver_MouseEnter(sender As Object, e As EventArgs) Handles tsmiScreenSaver.MouseEnter
        tsmiScreenSaver.ForeColor = Color.White
    End Sub

    Private Sub tsmiScreenSaver_MouseLeave(sender As Object, e As EventArgs) Handles tsmiScreenSaver.MouseLeave
        tsmiScreenSaver.ForeColor = Color.Black
    End Sub



    Private Sub tsmiReport_MouseEnter(sender As Object, e As EventArgs) Handles tsmiReport.MouseEnter
        tsmiReport.ForeColor = Color.White
    End Sub

    Private Sub tsmiReport_MouseLeave(sender As Object, e As EventArgs) Handles tsmiReport.MouseLeave
        tsmiReport.ForeColor = Color.Black
    End Sub

    Private Sub tsmiSettings_Click(sender As Object, e As EventArgs) Handles tsmiSettings.Click

    End Sub

    Private Sub tsmiSettings_MouseEnter(sender As Object, e As EventArgs) Handles tsmiSettings.MouseEnter
        tsmiSettings.ForeColor = Color.White
    End Sub

    Private Sub tsmiSettings_MouseLeave(sender As Object, e As EventArgs) Handles tsmiSettings.MouseLeave
        tsmiSettings.ForeColor = Color.Black
    End Sub


    Private Sub DataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataToolStripMenuItem.Click

    End Sub

    Private Sub DataToolStripMenuItem_MouseEnter(sender As Object, e As EventArgs) Handles DataToolStripMenuItem.MouseEnter
        DataToolStripMenuItem.ForeColor = Color.White
    End Sub

    Private Sub DataToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs) Handles DataToolStripMenuItem.MouseLeave
        DataToolStripMenuItem.ForeColor = Color.Black
    End Sub

    Private Sub tsmiControlPanel_MouseEnter(sender As Object, e As EventArgs) Handles tsmiControlPanel.MouseEnter
        tsmiControlPanel.ForeColor = Color.White
    End Sub


    Private Sub tsmiRegister_MouseEnter(sender As Object, e As EventArgs) Handles tsmiRegister.MouseEnter
        tsmiRegister.ForeColor = Color.White
    End Sub

    Private Sub tsmiRegister_MouseLeave(sender As Object, e As EventArgs) Handles tsmiRegister.MouseLeave
        tsmiRegister.ForeColor = Color.Black
    End Sub

    Private Sub tsmOnlineTutorialVideo_MouseEnter(sender As Object, e As EventArgs) Handles tsmOnlineTutorialVideo.MouseEnter
        tsmOnlineTutorialVideo.ForeColor = Color.White
    End Sub

    Private Sub tsmOnlineTutorialVideo_MouseLeave(sender As Object, e As EventArgs) Handles tsmOnlineTutorialVideo.MouseLeave
        tsmOnlineTutorialVideo.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Opens the product page through the shell, with the same wait cursor and gs_ExitURL suffix as
    ''' the other link handlers.
    ''' </summary>
    Private Sub tsmWebsite_Click(sender As Object, e As EventArgs) Handles tsmWebsite.Click
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.vendor.example/Xplore/index.htm" + gs_ExitURL)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmWebsite_MouseEnter(sender As Object, e As EventArgs) Handles tsmWebsite.MouseEnter
        tsmWebsite.ForeColor = Color.White
    End Sub

    Private Sub tsmWebsite_MouseLeave(sender As Object, e As EventArgs) Handles tsmWebsite.MouseLeave
        tsmWebsite.ForeColor = Color.Black
    End Sub

    Private Sub tsmiControlPanel_MouseLeave(sender As Object, e As EventArgs) Handles tsmiControlPanel.MouseLeave
        tsmiControlPanel.ForeColor = Color.Black
    End Sub


    Private Sub tsmiBup_MouseDown(sender As Object, e As MouseEventArgs) Handles tsmiBup.MouseDown

    End Sub

    Private Sub tsmiBup_MouseEnter(sender As Object, e As EventArgs) Handles tsmiBup.MouseEnter
        tsmiBup.ForeColor = Color.White

    End Sub

    Private Sub tsmiBup_MouseLeave(sender As Object, e As EventArgs) Handles tsmiBup.MouseLeave
        tsmiBup.ForeColor = Color.Black
    End Sub

    Private Sub tsmiRestore_MouseEnter(sender As Object, e As EventArgs) Handles tsmiRestore.MouseEnter
        tsmiRestore.ForeColor = Color.White
    End Sub

    Private Sub tsmiRestore_MouseLeave(sender As Object, e As EventArgs) Handles tsmiRestore.MouseLeave
        tsmiRestore.ForeColor = Color.Black
    End Sub

    Private Sub tsmHelp_Click(sender As Object, e As EventArgs) Handles tsmHelp.Click

    End Sub
End Class
