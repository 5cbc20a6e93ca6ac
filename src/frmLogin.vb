Imports System.IO

''' <summary>
''' Runs the login screen: it shows license and version details, checks the entered credentials
''' against the User table of a local Access database, and then sends the session to license checks,
''' a setup wizard or the next form. Load fills the labels from shared license globals while the
''' form is hidden. The Login button calls wp_CheckLoginTry, which calls wp_Login; that runs
''' wf_Isvalid, wp_Retrieve and then either wp_LicenseValidate or the system-user path, and
''' afterwards stores a new session ID. Failed attempts are counted in wl_TryCount, and the session
''' ID read from the matched user row is kept in log_SessionID. The mouse overrides let the user
''' drag the form by its body.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' Failed-attempt counter. wf_Isvalid and the failure branch of wp_Login both raise it. Once it
    ''' reaches 3, wp_CheckLoginTry stops trying and ends the process.
    ''' </summary>
    Private wl_TryCount As Integer = 0
    ''' <summary>
    ''' True between OnMouseDown and OnMouseUp; OnMouseMove moves the form only while this is set.
    ''' </summary>
    Private wb_MouseDown As Boolean
    ''' <summary>
    ''' Last screen position of the cursor during a drag, in screen coordinates.
    ''' </summary>
    Private wo_StartXY As Point
    ''' <summary>
    ''' Session ID stored on the matched user's row, or empty when that column is DBNull. It is set
    ''' only when a row matches, so a lookup with no match or the sysadmin shortcut leaves the
    ''' previous value in place.
    ''' </summary>
    Private log_SessionID As String
#Region "Form Event"
    ''' <summary>
    ''' Uses the same exit routine as btnLoginExit.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wp_Button_exit()
    End Sub


    Private Sub frmLogin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the shared form reference so it no longer points at this closing instance.
            ObjectForm.ObjFrmLogin = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Closes the welcome splash every time this form gains focus.
        frmWelcomeSplash.Close()

    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The form stays hidden while labels and globals are filled and is shown again at the
            ' end of the Try block.
            Me.Hide()
            lblProductCode.Text = ""
            lblCompany.Text = ""
            txtLogin.Focus()
            ' Only Basic and Standard are mapped; any other edition leaves Product_Edition
            ' unchanged.
            Select Case lg_Edition
                Case enumEdition.Basic
                    Product_Edition = "Basic"
                Case enumEdition.Standard
                    Product_Edition = "Standard"
            End Select
            ' For license type 0 (trial), the login fields are filled in with the demo account.
            Select Case lg_LicenseType
                Case 0
                    Product_LicenseType = "Trial"
                    txtLogin.Text = "admin"
                    txtPassword.Text = "demo"
            End Select
            Product_Name = "Xplore"
            ' Gives major, " R ", minor, ".", build; for example 3, 2 and 17 give "3 R 2.17".
            ' wp_LicenseValidate compares this exact string with the registered version.
            Product_Version = gs_MajorVer & " R " & gs_MinorVer & "." & gs_BuildVer
            ' Sets the license-type text and the expiry line. Types 1, 5, 3 and 2 show the expiry
            ' only when ExpiryDate is non-empty, formatted as two-digit day, short month name and
            ' four-digit year. Any type not listed keeps its earlier label state.
            Select Case lg_LicenseType
                Case 0
                    lblSupport.Visible = False
                    Product_LicenseType = "Trial"
                Case 1
                    Product_LicenseType = "Registered Trial"
                    If og_License.ExpiryDate <> "" Then
                        lblSupport.Visible = True
                        lblSupport.Text = "Trial expires on " & Format(CDate(og_License.ExpiryDate), "dd MMM yyyy")
                    End If
                Case 5
                    Product_LicenseType = "Dealer Copy"
                    If og_License.ExpiryDate <> "" Then
                        lblSupport.Visible = True
                        lblSupport.Text = "Subscription expires on " & Format(CDate(og_License.ExpiryDate), "dd MMM yyyy")
                    End If
                Case 3
                    Product_LicenseType = "Online"
                    lblSupport.Visible = False
                    If og_License.ExpiryDate <> "" Then
                        lblSupport.Visible = True
                        lblSupport.Text = "Subscription expires on " & Format(CDate(og_License.ExpiryDate), "dd MMM yyyy")
                    End If
                Case 2
                    Product_LicenseType = "Subscription"
                    lblSupport.Visible = False
                    If og_License.ExpiryDate <> "" Then
                        lblSupport.Visible = True
                        lblSupport.Text = "Subscription expires on " & Format(CDate(og_License.ExpiryDate), "dd MMM yyyy")
                    End If
            End Select


            ' The product code is shown as CusID.ProID only when a product ID exists.
            If og_License.ProID <> "" Then
                lblProductCode.Text = og_License.CusID & "." & og_License.ProID
                lblCompany.Text = og_License.Customername
            End If
            ' Example: Standard edition on a type 2 license gives the title "Xplore (Standard)"
            ' and the edition label "Standard Edition (Subscription)".
            Me.Text = Product_Name & " (" & Product_Edition & ")"
            lblVersion.Text = Product_Name & " " & Product_Version
            lblEdition.Text = Product_Edition & " Edition (" & Product_LicenseType & ")"
            ' Under Terminal Services the Login button is disabled, so this form cannot start a
            ' login.
            If ClsTerminalServices.IsTerminalServices Then
                picthinclient.Visible = True
                btnLogin.Enabled = False
                MsgBox("Thin client detected." & vbNewLine & "Kindly contact Fabrikam Systems to upgrade", MsgBoxStyle.Exclamation, "Xplore")
            End If
            ' Every web link opened from this form ends with this query string; for the Standard
            ' edition it is "?source=Xplore_Standard_Exe".
            gs_ExitURL = "?source=" & Product_Name & "_" & Product_Edition & "_Exe"
            Me.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product page in the browser, then exits the whole application.
    ''' </summary>
    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_ProcessInfo("http://www.galbetia.example/Xplore/Index.htm" & gs_ExitURL)
            Me.Cursor = Cursors.Arrow
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the home page with the source query string.
    ''' </summary>
    Private Sub lblGalbetia_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Me.Cursor = Cursors.WaitCursor
        wp_ProcessInfo("http://www.galbetia.example/Index.htm" & gs_ExitURL)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub lblText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the home page with the source query string.
    ''' </summary>
    Private Sub picspinso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wp_ProcessInfo("http://www.galbetia.example/Index.htm" & gs_ExitURL)
    End Sub

#End Region

    ''' <summary>
    ''' Checks only the form fields here: both must be non-blank and the trimmed, lower-cased login
    ''' must be "admin" or "sysadmin"; the password is matched later. For example, " Admin " passes
    ''' and "guest" fails. A failure shows a message, clears gs_SessionID and counts one attempt.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean
        Try
            wf_Isvalid = True
            If Trim(txtPassword.Text) = "" Then wf_Isvalid = False
            If Trim(txtLogin.Text) = "" Then wf_Isvalid = False
            If Trim(LCase(txtLogin.Text)) <> "admin" And Trim(LCase(txtLogin.Text)) <> "sysadmin" Then wf_Isvalid = False
            If Not wf_Isvalid Then
                MsgBox("Invalid UserID or Password.", MsgBoxStyle.Critical, "Error")
                txtLogin.Focus()
                gs_SessionID = ""
                wl_TryCount = wl_TryCount + 1
                wf_Isvalid = False
            Else
                wf_Isvalid = True
                Exit Function 'function comes out when user log in succesfully
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function

    ''' <summary>
    ''' Only moves focus back to the login box; the entered text is kept.
    ''' </summary>
    Public Sub wp_Clear()
        Try
            txtLogin.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the string through the shell, so a URL opens in the default browser. Process.Start
    ''' can return Nothing when no new process starts, hence the null-conditional Dispose.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim psiProcessStartInfo As New ProcessStartInfo()
            psiProcessStartInfo.FileName = ProcessName
            psiProcessStartInfo.UseShellExecute = True
            psiProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(psiProcessStartInfo)?.Dispose()
            psiProcessStartInfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' True only when clg_DataVersion equals the highest davID in DataVersion. With no row, or
    ''' after an exception, it returns the Boolean default False.
    ''' </summary>
    Private Function wf_IsValidDataVersion() As Boolean
        Dim ld_dt As New DataTable
        Dim ls_Sql As String
        Try
            ls_Sql = "SELECT MAX(davID) AS MAXDavID FROM DataVersion"
            clsDataStore.Access.FillStatement((ls_Sql), ld_dt)
            If ld_dt.Rows.Count > 0 Then
                If clg_DataVersion = ld_dt.Rows(0).Item("MAXDavID") Then
                    wf_IsValidDataVersion = True
                Else
                    wf_IsValidDataVersion = False
                End If
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            ld_dt = Nothing
            ls_Sql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Needs DB\Xplore.mdb under ws_ApplicationPath. After the lookup in wp_Retrieve, a positive
    ''' user ID with no open session goes to license checks; -1 (sysadmin) skips them and goes
    ''' straight to the main start-up steps; anything else counts as a failure.
    ''' </summary>
    Private Sub wp_Login()
        Try
            If Not File.Exists(ws_ApplicationPath & "\DB\" & "Xplore.mdb") Then
                MsgBox("Database connection failed" & vbNewLine & "Database File Not Found!!", MsgBoxStyle.Critical, "Xplore")
            ElseIf wf_Isvalid() Then
                wp_Retrieve()
                If gl_UserID > 0 And log_SessionID = "" Then
                    wp_LicenseValidate()
                ElseIf gl_UserID = -1 Then
                    wp_SetMDIEdition(UserType.SystemUser)
                    wp_wizard()
                    wp_GetBackupPath()
                    wp_GetCurrency()
                Else
                    ' An existing session was already reported and offered for termination in
                    ' wp_Retrieve, so no second message is shown here.
                    If log_SessionID <> "" Then
                    Else
                        MsgBox("Please enter Correct Login and Password", MsgBoxStyle.Critical, "Xplore")
                    End If
                    wp_Clear()
                    wl_TryCount = wl_TryCount + 1
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

#Region " Login Details and Check Login Sub"

    ''' <summary>
    ''' LoginID is set before validation, so it holds the entered text even when the login fails.
    ''' </summary>
    Private Sub wp_CheckLoginTry()
        Try
            LoginID = txtLogin.Text
            If wl_TryCount < 3 Then
                wp_Login()
                ' Depends only on the user lookup, not on the license outcome: a new session ID is
                ' saved even when wp_LicenseValidate stopped early.
                If gl_UserID > 0 And log_SessionID = "" Then
                    gs_SessionID = GenerateSessionID()
                    wp_UpdatesessionID()
                End If
                ' Four resolutions pass silently; any other size gets an advisory message. This
                ' runs after every attempt below the limit, including failed ones.
                If My.Computer.Screen.Bounds.Height = 768 And My.Computer.Screen.Bounds.Width = 1366 Then
                ElseIf My.Computer.Screen.Bounds.Height = 720 And My.Computer.Screen.Bounds.Width = 1280 Then
                ElseIf My.Computer.Screen.Bounds.Height = 768 And My.Computer.Screen.Bounds.Width = 1024 Then
                ElseIf My.Computer.Screen.Bounds.Height = 1080 And My.Computer.Screen.Bounds.Width = 1920 Then
                Else
                    MsgBox("Xplore works best with following screen resolution " + vbCrLf + _
                           "    1920 X 1080" + vbCrLf + _
                           "    1366 X 768" + vbCrLf + _
                           "    1280 X 720" + vbCrLf + _
                           "    1024 X 768" + vbCrLf + _
                           "Your Current Screen Resolution is " + CStr(My.Computer.Screen.Bounds.Width) + " X " + CStr(My.Computer.Screen.Bounds.Height), MsgBoxStyle.Information)
                End If
            Else
                ' On the third failure, End stops the process right after the message; disabling
                ' the button only matters until then.
                MsgBox("Access Denied" & vbNewLine & "You have Exceeded the Limit of Maximum Tries." & vbNewLine & "Click Ok to close Xplore" & vbNewLine & "Restart the application to try again.", MsgBoxStyle.Critical, "Xplore")
                btnLogin.Enabled = False
                End
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Finds the user row matching the entered login and password and copies its ID, name and
    ''' stored session ID into globals. gl_UserID is -1 for sysadmin, 0 when nothing matches, or the
    ''' usrID.
    ''' </summary>
    Public Sub wp_Retrieve()
        Dim ld_dt As New DataTable
        Dim ll_ReturnValue As Long
        Dim ls_username As String
        Dim ls_password As String
        Dim ls_Sql As String
        Try
            ' This exact, case-sensitive, untrimmed match returns before any database lookup, so
            ' log_SessionID and gl_UsrName are left untouched.
            If txtLogin.Text = "sysadmin" And txtPassword.Text = "<SYSADMIN_PASSWORD>" Then
                gl_UserID = -1
                Exit Sub
            End If
            ' Single quotes are doubled so the value fits in a SQL string literal; for example,
            ' O'Neil becomes O''Neil.
            ls_username = Trim(txtLogin.Text.Replace("'", "''"))
            ls_password = Trim(txtPassword.Text.Replace("'", "''"))
            ls_Sql = "SELECT usrID,usrName,usrLoginID,usrPassword,usrSessionID FROM [User] WHERE usrLoginID ='" & ls_username & "' AND usrPassword ='" & ls_password & "'"
            clsDataStore.Access.FillStatement((ls_Sql), ld_dt)
            If ld_dt.Rows.Count > 0 Then
                gl_UserID = ld_dt.Rows(0).Item("usrID")
                gl_UsrID = ld_dt.Rows(0).Item("usrID")
                gl_UsrName = ld_dt.Rows(0).Item("usrName")
                ' A DBNull session column becomes "", which the callers read as no active session.
                log_SessionID = IIf(IsDBNull(ld_dt.Rows(0).Item("usrSessionID")), "", ld_dt.Rows(0).Item("usrSessionID"))
            Else
                gl_UserID = 0
            End If
            ' A stored session blocks the login. Yes deletes it and ends the process, so the user
            ' must start again; No returns with log_SessionID set, and wp_Login then treats the
            ' attempt as failed.
            If log_SessionID = "" Then
            Else
                ll_ReturnValue = MsgBox("Login Failed, possible cause" & vbNewLine & "- Your last session is still active" & vbNewLine & "- Last session was not terminated properly" & vbNewLine & "- Another User is logged in with the user id" & vbNewLine + vbNewLine + "Do you wish to terminate your login?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                If ll_ReturnValue = MsgBoxResult.Yes Then
                    wp_DeletesessionID()
                    MsgBox("Last session has been successfully terminated." & vbNewLine & "Please re-login.", MsgBoxStyle.Information, "Xplore")
                    End
                End If

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            ls_username = Nothing
            ls_password = Nothing
            ls_Sql = Nothing
            ld_dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs its checks in a fixed order: data version, terminal-server flag, registration for
    ''' online licenses, then per-type rules. Each failing check shows a message and returns, so at
    ''' most one problem is reported per attempt.
    ''' </summary>
    Private Sub wp_LicenseValidate()
        Dim il As Integer = 0
        Dim it As Integer = 0
        Dim ll_ReturnValue As Long
        Try
            If wf_IsValidDataVersion() = False Then
                MsgBox("Invalid Database file" & vbNewLine & "You may have restored backup that is not compatible with this version of Xplore." & vbNewLine & "For more information, kindly contact Galbetia.example", MsgBoxStyle.Critical, "Xplore")
                ' Application.Exit only queues the shutdown, so Exit Sub is needed to stop the
                ' later checks from running.
                Application.Exit()
                Exit Sub
            End If
            If ClsTerminalServices.IsTerminalServices Then
                picthinclient.Visible = True
            Else
                picthinclient.Visible = False
            End If
            If Not og_License.IsRegistered Then
                ' Only type 3 (online) is stopped here for being unregistered; other types go on
                ' to the per-type rules.
                If lg_LicenseType = 3 Then
                    ll_ReturnValue = MsgBox("Unregistered Product" & vbNewLine & "For more information, kindly contact Galbetia.example" + vbNewLine + vbNewLine + " Do you wish to register now?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                    ' 6 is the Yes result of MsgBox.
                    If ll_ReturnValue = 6 Then
                        frmRegister.Show()
                    End If
                    Exit Sub
                End If
            End If

            Select Case lg_LicenseType
                Case 0
                    ' A trial with edition value 4 is treated as unregistered and never reaches
                    ' the trial-limit check.
                    If lg_Edition = 4 Then
                        ll_ReturnValue = MsgBox("Unregistered Product" & vbNewLine & "For more information, kindly contact Galbetia.example" + vbNewLine + vbNewLine + " Do you wish to register now?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                        If ll_ReturnValue = 6 Then
                            frmRegister.Show()
                        End If
                        Exit Sub
                    End If
                    ' il and it are passed in and then shown against gi_ProductDataLock and
                    ' gi_CatDataLock in the limit message. The answer to that message is not used.
                    If wf_IsFreeTrialExpired(il, it) Then
                        ll_ReturnValue = MsgBox("You have reached the maximum limit of  trial entries." & vbNewLine + _
                                    "Product " & il & "/" & gi_ProductDataLock & vbNewLine + _
                                    "Category " & it & "/" & gi_CatDataLock & vbNewLine + _
                                    "If you wish to purchase kindly mail us at sales@galbetia.example", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                        Exit Sub
                    Else
                        frmTrialSplash.Show()
                        Me.Hide()
                    End If
                ' Non-trial licenses must match the name, version and edition strings built in
                ' Load exactly, and must then be active.
                Case Else
                    If og_License.Productname <> Product_Name Then
                        ll_ReturnValue = MsgBox("Product name does not match " & vbNewLine & "Current product name : " & Product_Name & vbNewLine & "Registered product name : " & og_License.Productname & vbNewLine + vbNewLine + "For more information, kindly contact Galbetia.example ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                        If ll_ReturnValue = 6 Then
                            ll_ReturnValue = MsgBox("Do you wish to take the update now?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                            If ll_ReturnValue = 6 Then
                                frmRegister.Show()
                                ' This message follows showing frmRegister and tells the user they
                                ' cannot update the license details.
                                MsgBox("You are not authorized to update License Details." & vbNewLine & "Kindly contact System Administrator " & vbNewLine & "For more details contact Fabrikam Systems", MsgBoxStyle.Critical, "Xplore")
                            End If
                        End If
                        Exit Sub
                    End If
                    If og_License.ProductVersion <> Product_Version Then
                        ll_ReturnValue = MsgBox("Version does not match " & vbNewLine & "Current version : " & Product_Version & vbNewLine & "Registered version : " & og_License.ProductVersion & vbNewLine + vbNewLine + "For more information, kindly contact Galbetia.example ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                        If ll_ReturnValue = 6 Then
                            ll_ReturnValue = MsgBox("Do you wish to take the update now?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                            If ll_ReturnValue = 6 Then
                                frmRegister.Show()
                            End If
                        End If
                        Exit Sub
                    End If
                    If og_License.ProductEdition <> Product_Edition Then
                        ll_ReturnValue = MsgBox("Edition does not match " & vbNewLine & "Current edition : " & Product_Edition & vbNewLine & "Registered edition : " & og_License.ProductEdition & vbNewLine + vbNewLine + "For more information, kindly contact Galbetia.example ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                        If ll_ReturnValue = 6 Then
                            ll_ReturnValue = MsgBox("Do you wish to take the update now?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                            If ll_ReturnValue = 6 Then
                                frmRegister.Show()
                            End If
                        End If
                        Exit Sub
                    End If
                    If Not og_License.IsActive Then
                        ll_ReturnValue = MsgBox("Your product license is " & og_License.Status & vbNewLine + "For more information, kindly contact Galbetia.example " + vbNewLine + vbNewLine + "Do you wish to update the License?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Xplore")
                        If ll_ReturnValue = 6 Then
                            frmRegister.Show()
                        End If
                        Exit Sub
                    End If
                    ' The boundary is inclusive: 30 days left shows frmAMCExpired, while 31
                    ' continues to the normal start-up.
                    If og_License.GetExpiryDays <= 30 Then
                        frmAMCExpired.Show()
                        Me.Hide()
                    Else
                        wp_SetMDIEdition(UserType.SystemUser)
                        wp_wizard()
                        wp_GetBackupPath()
                        wp_GetCurrency()
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the Product and Category row counts. Only when both are 0 is the setup wizard shown, as
    ''' a modal dialog; otherwise frmLoginAs opens.
    ''' </summary>
    Private Sub wp_wizard()
        Try
            Dim ll_count As Long
            Dim ls_sql As String
            ls_sql = "SELECT COUNT(proID) FROM Product "
            ll_count = clsDataStore.Access.GetSingleValue(ls_sql)
            ls_sql = "SELECT COUNT(catID) FROM Category "
            ll_count = ll_count + clsDataStore.Access.GetSingleValue(ls_sql)
            If ll_count = 0 Then
                Me.Hide()
                frmWizard.ShowDialog()
            Else
                Me.Hide()
                frmLoginAs.Show()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Screen coordinates are used because the form moves during the drag, which would make
        ' client coordinates drift.
        wo_StartXY = Control.MousePosition
        wb_MouseDown = True
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(e)
        If wb_MouseDown Then
            ' Moves the form by the cursor offset and then resets the start point, so each move
            ' applies only the change since the last event. For example, going from (100,200) to
            ' (105,198) shifts the form by +5 and -2.
            Dim lx As Integer = Control.MousePosition.X - wo_StartXY.X
            Dim ly As Integer = Control.MousePosition.Y - wo_StartXY.Y
            Me.Left = Me.Left + lx
            Me.Top = Me.Top + ly
            wo_StartXY = Control.MousePosition
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        wb_MouseDown = False
    End Sub

    ''' <summary>
    ''' Opens the product page with the source query string.
    ''' </summary>
    Private Sub lblYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        wp_ProcessInfo("http://www.galbetia.example/Xplore/Index.htm" & gs_ExitURL)
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

    ''' <summary>
    ''' The single entry point for a login attempt.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            wp_CheckLoginTry()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' Runs the shared exit routine.
    ''' </summary>
    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginExit.Click
        Try
            wp_Button_exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Trial and registered-trial copies (types 0 and 1) open the product page before the
    ''' application exits; other license types just exit.
    ''' </summary>
    Private Sub wp_Button_exit()
        Try
            If lg_LicenseType = 0 Or lg_LicenseType = 1 Then
                wp_ProcessInfo("http://www.galbetia.example/Xplore/index.htm" & gs_ExitURL)
            End If
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the home page with the source query string.
    ''' </summary>
    Private Sub lblspinso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblspinso.Click
        wp_ProcessInfo("http://www.galbetia.example/index.htm" & gs_ExitURL)
    End Sub
End Class
