''' <summary>
''' Shows a license or support expiry notice and then sends the user on to the next form. On load,
''' the license type and the remaining days choose the title and message text. They also decide
''' whether the agree button is enabled at once or by a timer after a short countdown. The OK button
''' sets the main window edition for a system user, then checks whether any products or categories
''' exist to choose between the setup wizard and the login form. Clicking the pictures opens web
''' pages through the shell.
''' </summary>
Public Class frmAMCExpired
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Form Variable"
    ''' <summary>
    ''' Number of timer ticks left before the agree button unlocks in the expired case. It starts at
    ''' 3 and only the tick handler lowers it, so the button unlocks on the third tick.
    ''' </summary>
    Private wl_Wait As Long = 3
#End Region

#Region "Interface Procedures"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function
    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub
    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub
    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
#End Region

#Region "Form Procedures"
    Private Sub frmAMCExpired_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub frmAMCExpired_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Type 4 gets support-renewal wording and also handles a negative day count. Every
            ' other type gets license-renewal wording and has no negative-day branch, so those
            ' labels keep their designer text. In both cases more than 30 days matches no branch:
            ' 45 days leaves the title and message unchanged.
            Select Case modLogin.lg_LicenseType
                Case 4
                    ' Covers 1 to 30 days inclusive. For example, 30 shows "expire in 30 day(s)",
                    ' while 31 falls through every branch.
                    If og_License.GetExpiryDays <= 30 And og_License.GetExpiryDays > 0 Then
                        lblTitle.Text = "Your AMC will expire in " & og_License.GetExpiryDays & " day(s)"
                        lblAMC.Text = "-  You would not be entitled for free support " & Chr(13) & Chr(10) & _
                            "-  To renew your AMC contact galbetia.example"
                        btnIagree.Enabled = True
                    ElseIf og_License.GetExpiryDays = 0 Then
                        lblTitle.Text = "Your AMC will expire TODAY"
                        lblAMC.Text = "-  You would not be entitled for free support " & Chr(13) & Chr(10) & _
                            "-  To renew your AMC contact galbetia.example"
                        btnIagree.Enabled = True
                    ElseIf og_License.GetExpiryDays < 0 Then
                        lblTitle.Text = "Your AMC expired"
                        lblAMC.Text = "-  You would not be entitled for free support " & Chr(13) & Chr(10) & _
                            "-  To renew your AMC contact galbetia.example"
                        ' An expired count does not enable the button directly. The timer enables
                        ' it after wl_Wait ticks, so the user must wait briefly before continuing.
                        tmAMC.Start()
                    End If
                Case Else
                    If og_License.GetExpiryDays <= 30 And og_License.GetExpiryDays > 0 Then
                        lblTitle.Text = "Your license will expire in " & og_License.GetExpiryDays & " day(s)"
                        lblAMC.Text = "-  We request you to renew your license to continue " & Chr(13) & Chr(10) & _
                                      "   using Xplore " & Chr(13) & Chr(10) & _
                                      "-  To Renew your license contact galbetia.example"
                        btnIagree.Enabled = True
                    ElseIf og_License.GetExpiryDays = 0 Then
                        lblTitle.Text = "Your license will expire TODAY"
                        lblAMC.Text = "-  We request you to renew your license to continue " & Chr(13) & Chr(10) & _
                                      "   using Xplore " & Chr(13) & Chr(10) & _
                                      "-  To Renew your license contact galbetia.example"
                        btnIagree.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub btnIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIagree.Click

    End Sub
    Private Sub wp_Continue()
        Try
            ' The edition is set first. If it throws, wp_wizard is skipped, the error appears in a
            ' message box and this form stays visible.
            BasCommon.wp_SetMDIEdition(BasCommon.UserType.SystemUser)
            wp_wizard()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub wp_wizard()
        Try
            Dim ls_sql As String
            Dim ll_proid As Long
            ' Adds the row counts of both tables. Only when both are empty (sum 0) does the modal
            ' setup wizard run. Otherwise the login form opens modelessly: for example, 0 products
            ' and 2 categories give 2.
            ls_sql = "SELECT COUNT(proID) FROM Product "
            ll_proid = clsDataStore.Access.GetSingleValue(ls_sql)
            ls_sql = "SELECT COUNT(catID) FROM Category "
            ll_proid = ll_proid + clsDataStore.Access.GetSingleValue(ls_sql)
            If ll_proid = 0 Then
                ' Both branches hide this form before showing the next one, so the notice never
                ' stays on screen behind the wizard or the login form.
                Me.Hide()
                frmWizard.ShowDialog()
            Else
                Me.Hide()
                frmLoginAs.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub btnContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactUs.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            frmRegister.Show()
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub tmAMC_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmAMC.Tick
        Try
            wl_Wait -= 1
            ' Once the count reaches 0, the timer is stopped and disposed, so the decrement never
            ' runs again and wl_Wait cannot go below 0.
            If wl_Wait = 0 Then
                tmAMC.Stop()
                tmAMC.Dispose()
                btnIagree.Enabled = True
                btnIagree.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim lopro As ProcessStartInfo
            lopro = New ProcessStartInfo
            lopro.FileName = ProcessName
            ' Shell execute opens a web address with its default handler instead of running it as
            ' a program. Process.Start can return Nothing when no new process is started, which
            ' the null-conditional Dispose allows for.
            lopro.UseShellExecute = True
            lopro.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(lopro)?.Dispose()
            lopro = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Xplore")
        End Try
    End Sub
    Private Sub PicXplore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicXplore.Click
        ' The shared gs_ExitURL value is appended unchanged to the end of the page address.
        wp_ProcessInfo("http://www.galbetia.example/Xplore/Index.htm" & gs_ExitURL)
    End Sub
    Private Sub picspinso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picspinso.Click
        wp_ProcessInfo("http://www.galbetia.example/Index.htm" & gs_ExitURL)
    End Sub
    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Application.Exit()
        wp_ProcessInfo("http://www.galbetia.example/Xplore/Index.htm" & gs_ExitURL)
    End Sub
#End Region

#Region "Command Button"
    ''' <summary>
    ''' Continuing from this notice goes through this button; each step after it reports its own
    ''' errors in a message box.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        wp_Continue()
    End Sub
#End Region
End Class
