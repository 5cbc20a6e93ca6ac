' Shows a full-screen splash with a "please wait" message while the user logs on or off, and then
' opens the next screen. Load sizes the form to the screen and sets its background through
' wp_Fill. Activated shows the message for the current LoginStatus and starts tmrSS. The first
' tick opens the main browse form on logon, or the screen saver on logoff, and then closes the
' splash. LoginStatus must be set before the form is activated, because Activated and the tick
' both read it.
Option Strict Off
Option Explicit On

Imports System.IO
Public Class frmUserSplash
    Dim wb_LogIn As Boolean = False
    ''' <summary>
    ''' True selects the logon path and False selects the logoff path. The default is False.
    ''' </summary>
    Public Property LoginStatus() As Boolean
        Get
            Return wb_LogIn
        End Get
        Set(ByVal value As Boolean)
            wb_LogIn = value
        End Set
    End Property
    Private Sub frmUserSplash_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If wb_LogIn = True Then
                lblmsg.Text = "Logging please wait ..."
            Else
                lblmsg.Text = "Logging off please wait ..."
            End If
            lblmsg.TextAlign = ContentAlignment.TopCenter
            ' The switch to the next form waits for the timer tick, so the message can be seen
            ' before any other form is opened.
            tmrSS.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub frmUserSplash_AutoValidateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.AutoValidateChanged

    End Sub

    Private Sub frmuserSplash_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub tmrSS_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSS.Tick
        Try

            If wb_LogIn = True Then
                ' The main form kept in BasCommon.ow_Main is reused. Only a newly created instance
                ' is maximized; an existing one is shown again as it was.
                If IsNothing(BasCommon.ow_Main) Then
                    BasCommon.ow_Main = New frmBrowseCategory
                    BasCommon.ow_Main.Show()
                    BasCommon.ow_Main.WindowState = FormWindowState.Maximized
                Else
                    BasCommon.ow_Main.Show()
                End If
            Else
                'Load Screensave
                If IsNothing(ObjectForm.ObjFrmdispScreenSaver) = True Then
                    ' A screen saver form is created only when none exists. An existing one is
                    ' left as it is.
                    ObjectForm.ObjFrmdispScreenSaver = New frmDisplayScreenSaver
                    ObjectForm.ObjFrmdispScreenSaver.Show()
                    ObjectForm.ObjFrmdispScreenSaver.WindowState = FormWindowState.Maximized
                End If
            End If
            ' The timer is turned off before Close, so this handler does its work once.
            tmrSS.Enabled = False
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub frmUserSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form covers the bounds of the primary screen.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Public Sub wp_Fill()
        Dim lcls_DMS As ClsDMSFile = New ClsDMSFile
        Dim lspPath As String
        Dim ls_sql As String
        Dim strImagFilePath As String

        Try
            ' License type 0 always uses the built-in image. The settings table is not read.
            If lg_LicenseType = 0 Then
                Me.BackgroundImage = My.Resources.User_Splash
            Else
                'There is no mechanism to alter the logon splash in Xplore machine so we must 
                'retrieve the path from the standard settings table 
                ls_sql = "SELECT " & ClsFieldParser.FieldIsNull("sscText1", "") & "  FROM SystemSettingsChild WHERE sspID = " & 4
                ' FieldIsNull turns a null sscText1 into "", so an unset path comes back as an
                ' empty string.
                strImagFilePath = clsDataStore.Access.GetSingleValue(ls_sql)

                lspPath = lcls_DMS.RetrieveFile(strImagFilePath, "Branding", 4) 'an update should alter the location so we just return the file and replace existing files in the main folder.

                If IsDBNull(strImagFilePath) Or strImagFilePath = "" Then
                    Me.BackgroundImage = My.Resources.User_Splash
                Else
                    ' A copy is shown, so the file is not kept locked while the image is in use.
                    Using lo_Image As Image = System.Drawing.Image.FromFile(lspPath.Replace("\"c, IO.Path.DirectorySeparatorChar))
                        Me.BackgroundImage = New Bitmap(lo_Image)
                    End Using
                End If

            End If


        Catch ex As Exception
            ' Any failure here is shown in a message, and the splash is still shown with whatever
            ' background it already had.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub


End Class
