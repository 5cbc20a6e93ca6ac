''' <summary>
''' Lets the user choose between admin and catalog mode, then shows the main form and closes this
''' one. Hovering over either choice's picture or label swaps in the highlighted image, shows a
''' caption in lblDisplay and tints the label; leaving restores the plain image, an empty caption
''' and black text. The catalog path sets the customer edition and loads currency before showing the
''' main form. The exit button deletes the session ID, may open an exit page, then quits the
''' application. A gray border is drawn on each repaint.
''' </summary>
Public Class frmLoginAs

    ''' <summary>
    ''' Unlike the catalog choice, this sets no edition and loads no currency before showing the
    ''' main form.
    ''' </summary>
    Private Sub picaadminlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picaadminlogin.Click
        ow_Main.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both the picture and its label, so hovering over either gives the same highlight.
    ''' </summary>
    Private Sub picaadminlogin_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picaadminlogin.MouseEnter, lbladminlogin.MouseEnter
        picaadminlogin.Image = My.Resources.Admin
        lblDisplay.Text = "Create and Manage Products"
        lbladminlogin.ForeColor = Color.FromArgb(115, 32, 164)
    End Sub
    Private Sub piccataloglogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piccataloglogin.Click

        'Handle the click event to set the UI accordingly
        Try
            ' The edition and currency are set before the main form is shown. If either call
            ' throws, the main form is not shown and this form stays open with the error.
            wp_SetMDIEdition(UserType.CusUser)
            wp_GetCurrency()
            ow_Main.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try


    End Sub
    ''' <summary>
    ''' Follows the same hover pattern as the admin choice.
    ''' </summary>
    Private Sub piccataloglogin_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piccataloglogin.MouseEnter, lblcataloglogin.MouseEnter
        piccataloglogin.Image = My.Resources.Catlog
        lblDisplay.Text = "View Product Catalog"
        lblcataloglogin.ForeColor = Color.FromArgb(115, 32, 164)

    End Sub

    Private Sub frmLoginAs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.xplore_logo
    End Sub

    ''' <summary>
    ''' Undoes the MouseEnter changes, using the plain "_b" image.
    ''' </summary>
    Private Sub picaadminlogin_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picaadminlogin.MouseLeave, lbladminlogin.MouseLeave
        picaadminlogin.Image = My.Resources.Admin_b
        lblDisplay.Text = ""
        lbladminlogin.ForeColor = Color.Black
    End Sub

    Private Sub piccataloglogin_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piccataloglogin.MouseLeave, lblcataloglogin.MouseLeave
        piccataloglogin.Image = My.Resources.Catlog_b
        lblDisplay.Text = ""
        lblcataloglogin.ForeColor = Color.Black
    End Sub

    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginExit.Click
        Try
            ' If deleting the session throws, wp_Button_exit is skipped and the application keeps
            ' running.
            wp_DeletesessionID()
            wp_Button_exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub wp_Button_exit()
        Try
            ' The exit page opens only for licence types 0 and 1, and before Application.Exit: a
            ' message box shown after it would take the quit on Mono.
            If lg_LicenseType = 0 Or lg_LicenseType = 1 Then
                Call wp_ProcessInfo("http://www.vendor.example/Xplore/index.htm" + gs_ExitURL)
            End If
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' UseShellExecute hands the string to the shell, so a URL opens in its default handler.
    ''' Process.Start may return Nothing, so the result is disposed only when it exists. Errors are
    ''' shown here rather than rethrown, so the caller still reaches Application.Exit.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim objProcessInfo As New System.Diagnostics.ProcessStartInfo()
            objProcessInfo.FileName = ProcessName
            objProcessInfo.UseShellExecute = True
            objProcessInfo.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(objProcessInfo)?.Dispose()
            objProcessInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub lbladminlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbladminlogin.Click

    End Sub

    ''' <summary>
    ''' Repeats the hover highlight for the label alone.
    ''' </summary>
    Private Sub lbladminlogin_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbladminlogin.MouseEnter
        picaadminlogin.Image = My.Resources.Admin
        lblDisplay.Text = "Create and Manage Products"
        lbladminlogin.ForeColor = Color.FromArgb(115, 32, 164)
    End Sub

    Private Sub lbladminlogin_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbladminlogin.MouseLeave
        picaadminlogin.Image = My.Resources.Admin_b
        lblDisplay.Text = ""
        lbladminlogin.ForeColor = Color.Black
    End Sub

    Private Sub lblcataloglogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblcataloglogin.Click

    End Sub
    Public Sub wp_DrawRectangle()

    End Sub

    ''' <summary>
    ''' The Using block disposes the pen after each paint.
    ''' </summary>
    Private Sub frmLoginAs_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using myPen As New Pen(Color.Gray, 2)
            e.Graphics.DrawRectangle(myPen, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

End Class
