' Splash screen for trial users, offering registration, web pages, continuing into the application
' or quitting. Agreeing sets the edition and then routes to a setup wizard or a login form,
' depending on whether any products or categories exist. Only after that does it read the backup
' path and currency. Every web page opens through wp_ProcessInfo, which reports launch errors in a
' message box rather than throwing. Exiting deletes the session ID before the exit page may open
' and the application quits.
Imports System.Data.OleDb
Public Class frmTrialSplash
    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Try
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub lblGalbetia_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGalbetia.LinkClicked
        Me.Cursor = Cursors.WaitCursor
        ' Shows the wait cursor while the browser starts and appends the shared gs_ExitURL suffix
        ' to the page address.
        wp_ProcessInfo("http://www.vendor.example/Index.htm" & gs_ExitURL)
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)

        Try

            'Start the process

            Dim startInfo As System.Diagnostics.ProcessStartInfo
            startInfo = New System.Diagnostics.ProcessStartInfo
            startInfo.FileName = ProcessName
            ' Shell execution is what lets a URL open in the default browser rather than being
            ' treated as an executable path.
            startInfo.UseShellExecute = True

            startInfo.WindowStyle = ProcessWindowStyle.Maximized

            ' Start can return Nothing when the shell hands the URL to an existing browser
            ' process, hence the null-conditional dispose.
            Process.Start(startInfo)?.Dispose()

            startInfo = Nothing

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    Private Sub picREgister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picREgister.Click
        frmRegister.Show()

    End Sub

    Private Sub lblwarning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnvideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvideo.Click
        Try
            wp_ProcessInfo("http://www.vendor.example/Xplore/index.htm")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnIAgreeNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIAgreeNew.Click
        Try
            ' The wizard dialog is modal, so the backup path and currency are read only after it
            ' is dismissed.
            wp_SetMDIEdition(UserType.SystemUser)
            wp_wizard()
            wp_GetBackupPath()
            wp_GetCurrency()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub wp_wizard()
        Try
            Dim lg_Counter As Long
            Dim ls_SQL As String = "SELECT COUNT(proID) FROM Product "
            lg_Counter = clsDataStore.Access.GetSingleValue(ls_SQL)
            ls_SQL = "SELECT COUNT(catID) FROM Category "
            ' Summing both counts means any single row skips the wizard: 0 products and 0
            ' categories gives 0 (wizard), while 3 and 0 gives 3 (login).
            lg_Counter = lg_Counter + clsDataStore.Access.GetSingleValue(ls_SQL)

            If lg_Counter = 0 Then
                Me.Close()
                frmWizard.ShowDialog()
            Else
                frmLoginAs.Show()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub


    Private Sub wp_Button_exit()
        Try
            ' License types 0 and 1 always open the exit page. Type 4 opens it only when expired,
            ' and any other type opens nothing. The page opens first: a message box shown after
            ' Application.Exit would take the quit on Mono.
            If lg_LicenseType = 0 Or lg_LicenseType = 1 Then
                wp_ProcessInfo("http://www.vendor.example/Xplore/Index.htm" & gs_ExitURL) ''Proprietary Webcode 
            ElseIf lg_LicenseType = 4 Then
                If og_License.IsExpired Then
                    wp_ProcessInfo("http://www.vendor.example/Xplore/Index.htm" & gs_ExitURL)
                End If
            End If
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginExit.Click

        ' The session ID is removed first because wp_Button_exit ends with Application.Exit.
        wp_DeletesessionID()
        wp_Button_exit()

    End Sub

    Private Sub frmTrialSplash_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmTrialSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
