' Runs the startup checks after the welcome splash is shown and then opens the login form. Load
' only starts tmrLogin. The first tick does the work: it sets the edition, stops if the local
' database file is missing, records the version numbers, sets up the license object and shows
' frmLogin.
Option Strict Off
Option Explicit On
Public Class frmWelcomeSplash

    Private Sub frmWelcomeSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tmrLogin.Enabled = True

    End Sub

    Private Sub tmrLogin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogin.Tick
        ' The timer is turned off first, so the startup sequence runs once even when a message box
        ' is left open.
        tmrLogin.Enabled = False
        Try
            lg_Edition = enumEdition.Corporate

            ' Without the local database, startup stops here with a message, and the program ends.
            If System.IO.File.Exists(ws_ApplicationPath & "\DB\Xplore.mdb") = False Then
                MsgBox("Database connection failed" & vbNewLine & "Database File Not Found!!", MsgBoxStyle.Critical, "Xplore")
                Application.Exit()
                Exit Sub
            End If
            Dim ADR_Version As New System.Version(Application.ProductVersion)
            BasCommon.gs_MajorVer = CStr(ADR_Version.Major)
            BasCommon.gs_MinorVer = CStr(ADR_Version.Minor)
            BasCommon.gs_BuildVer = CStr(ADR_Version.Build)
            gp_SetLicenseObject()
            ' License type 0 skips the validity check.
            If lg_LicenseType <> 0 Then
                'Here we establish If the properties are valid
                og_License.IsValid()
            End If
            ObjectForm.ObjFrmLogin = New frmLogin
            ObjectForm.ObjFrmLogin.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try

    End Sub

    Private Sub tmrLogin_Disposed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
