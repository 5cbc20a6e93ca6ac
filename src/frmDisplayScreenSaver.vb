''' <summary>
''' Shows a full-screen slideshow that ends on a click or on Escape or Enter; each of these stops
''' the timer, shows frmUserSplash with LoginStatus set to True and closes this form. Load sizes the
''' form to the screen, reads image file names into odt_ScreenSaver, then shows the first image, and
''' each timer tick shows the next. wl_Count is the index of the next image and wl_SSID picks the
''' folder the names are resolved against; filling, showing and closing all share them. With no
''' names, three built-in resource images rotate instead.
''' </summary>
Public Class frmDisplayScreenSaver

    ''' <summary>
    ''' Single-column table of image file names filled by wp_Fill; whether it has rows decides
    ''' between file images and built-in ones.
    ''' </summary>
    Dim odt_ScreenSaver As New DataTable
    Dim wl_Count As Integer = 0
    Dim ws_FilePath As String = ""
    Dim wl_SSID As Integer = 0

    ''' <summary>
    ''' Handles clicks on the picture box as well as the form, since the picture box is sized to
    ''' cover the whole form.
    ''' </summary>
    Private Sub frmDisplayScreenSaver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, picScreenSaver.Click
        Try
            tmrDSS.Enabled = False
            frmUserSplash.LoginStatus = True
            frmUserSplash.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub frmDisplayScreenSaver_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Resets the index and SSID, releases the shown image and clears the form reference
            ' kept in ObjectForm.
            wl_Count = 0
            wl_SSID = 0
            picScreenSaver.Image = Nothing
            ObjectForm.ObjFrmdispScreenSaver = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub frmDisplayScreenSaver_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Any other key is ignored and the slideshow keeps running.
        If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Enter Then
            Try
                tmrDSS.Enabled = False
                frmUserSplash.Show()
                frmUserSplash.LoginStatus = True
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
            End Try
        End If
    End Sub

    Private Sub frmDisplayScreenSaver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Uses the primary screen's full bounds, and the picture box then takes the same size.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width
            picScreenSaver.Size = Me.Size

            ' Must run before the first wp_ShowImages, which reads odt_ScreenSaver and wl_SSID.
            wp_Fill()

            ' The timer drives the changes after the first picture, every 3000 ms. It is started
            ' before that picture is shown, so a picture that cannot be shown stops it.
            tmrDSS.Enabled = True

            wp_ShowImages()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub wp_Fill()
        Dim ls_SQL As String
        Dim odt_ImageList As New DataTable
        Try
            ls_SQL = " SELECT SSID,ssImage1,ssImage2,ssImage3,ssImage4,ssImage5 " & _
                            " FROM ScreenSaver " & _
                            " ORDER BY SSID asc"
            odt_ImageList = clsDataStore.Access.FillStatement(ls_SQL)
            If odt_ImageList.Rows.Count > 0 Then
                ' Only the first row, the one with the lowest SSID, is used; its SSID later
                ' selects the storage folder.
                wl_SSID = CInt(odt_ImageList.Rows(0)("SSID"))
                Dim ll_RowID As Integer
                ' The column is added only when a row exists, so with an empty ScreenSaver table
                ' odt_ScreenSaver stays empty and the built-in images are shown.
                odt_ScreenSaver.Columns.Add("SSImage")
                ' Indices 1 to 5 are ssImage1 to ssImage5, since index 0 is SSID. Null or empty
                ' entries are skipped: with only ssImage2 and ssImage4 set, the table holds two
                ' names, in that order.
                For ll_RowID = 1 To 5
                    Dim lvrow As DataRow
                    Dim ls_ImageName As String = CType(IIf(IsDBNull(odt_ImageList.Rows(0)(ll_RowID)), "", odt_ImageList.Rows(0)(ll_RowID)), String)
                    If ls_ImageName <> "" Then
                        lvrow = odt_ScreenSaver.NewRow()
                        lvrow(0) = ls_ImageName
                        odt_ScreenSaver.Rows.Add(lvrow)
                    End If
                Next

            End If
            
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub tmrDSS_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDSS.Tick
        Try
            wp_ShowImages()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        End Try
    End Sub

    Private Sub wp_ShowImages()
        Dim lobjCDMSFile As New ClsDMSFile
        Try

            If odt_ScreenSaver.Rows.Count > 0 Then
                ' The folder is fetched on every change; if it comes back empty, nothing is shown
                ' and wl_Count does not advance.
                ws_FilePath = lobjCDMSFile.FetchDMSPath("ScreenSaver", wl_SSID)
                If ws_FilePath <> "" Then
                    ' Folder and name are joined with a backslash, then every backslash becomes
                    ' the platform's separator.
                    picScreenSaver.Image = Image.FromFile((ws_FilePath + "\" + CType(odt_ScreenSaver.Rows(wl_Count).Item(0), String)).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    ' Wraps to the start after the last name, so with three names wl_Count runs 0,
                    ' 1, 2, 0.
                    If odt_ScreenSaver.Rows.Count - 1 = wl_Count Then
                        wl_Count = 0
                    Else
                        wl_Count += 1
                    End If
                End If
            Else
                ' With no names, wl_Count cycles 0, 1, 2 through the three resource images.
                If wl_Count = 0 Then
                    picScreenSaver.Image = My.Resources.ScreenSaver1
                    wl_Count = 1
                ElseIf wl_Count = 1 Then
                    picScreenSaver.Image = My.Resources.ScreenSaver2
                    wl_Count = 2
                Else
                    picScreenSaver.Image = My.Resources.ScreenSaver3
                    wl_Count = 0
                End If
            End If


        Catch ex As Exception
            ' The changes stop at a picture that cannot be shown, so its error is not shown again
            ' on every tick; Load starts them again the next time the screen saver opens.
            tmrDSS.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Xplore")
        Finally
            lobjCDMSFile = Nothing
        End Try
    End Sub

End Class
