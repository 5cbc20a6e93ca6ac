''' <summary>
''' Shows the active products of one category full screen, one product at a time, with arrows to
''' step forward and back. Load sizes the form to the screen, then wp_Clear resets every field to
''' its placeholder, wp_Fill loads the rows into odt_Product, and wp_FillImageNext shows row 0. Each
''' arrow click moves wl_ProCounter by one and calls wp_Clear before wp_FillImageNext or
''' wp_FillImagePrevious. Both draw the row through wp_Retrieve and set arrow visibility, which
''' keeps the counter between 0 and wl_TotalRows. Clicking a thumbnail copies its path into the
''' large picture, and the back, log-off and exit pictures leave the form.
''' </summary>
Public Class frmBrowseProduct

    ''' <summary>
    ''' Rows of the current category in proID order; wl_ProCounter is the index of the row on
    ''' screen.
    ''' </summary>
    Dim odt_Product As New DataTable
    Dim wl_ProCounter As Long = 0
    ''' <summary>
    ''' Index of the last row, Count - 1, so it is -1 when the category has no active products and 2
    ''' when it has three.
    ''' </summary>
    Dim wl_TotalRows As Long = 0


    Dim wl_CatID As Long = 0

    ''' <summary>
    ''' Exposed as a String but stored in a Long, so the setter converts the text and a non-numeric
    ''' value throws. It must be set before the form loads, because wp_Fill reads it only during
    ''' Load.
    ''' </summary>
    Public Property CategoryID() As String

        Get
            Return wl_CatID
        End Get
        Set(ByVal Value As String)
            wl_CatID = Value
        End Set

    End Property

    Private Sub frmBrowseProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' These resets run on every close, including the closes started by picBack_Click and
            ' picLogOff_Click.
            wl_CatID = 0
            ObjFrmBrwProduct = Nothing

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try

    End Sub

    Private Sub frmBrowseProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Both arrows stay hidden until wp_Retrieve and the FillImage methods decide from the
            ' counter which ones apply.
            picPrevious.Visible = False
            picNext.Visible = False
            ' Sizes the form to the full screen and puts the arrows at half its height. On a
            ' 1920x1080 screen, picNext goes to (1820, 540) and picPrevious to (20, 540).
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width
            picNext.Location = New Point((Me.Width - 100), (Me.Height / 2))
            picPrevious.Location = New Point(20, (Me.Height / 2))
            ' Puts the struck-out old price 10 pixels to the right of the price label; wp_Retrieve
            ' repeats this after setting the texts.
            lblProStrkoutPrice.Left = lblProPrice.Left + lblProPrice.Width + 10

            lblProDescription.Width = Me.Width - lblProDescription.Left - 100
            wp_Clear()
            wp_Fill()

            ' With no rows nothing is retrieved, so the cleared placeholder layout stays and both
            ' arrows stay hidden.
            If odt_Product.Rows.Count > 0 Then

                wp_FillImageNext()

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try

    End Sub

    ''' <summary>
    ''' Returns every picture to the No_Image1 placeholder with no path, empties the text labels and
    ''' hides the out-of-stock label. This way nothing from the previous product remains while the
    ''' next row loads.
    ''' </summary>
    Private Sub wp_Clear()

        Try

            picProImage1.ImageLocation = ""
            picProImage1.Image = My.Resources.No_Image1

            lblProName.Text = ""

            picProImage2.ImageLocation = ""
            picProImage2.Image = My.Resources.No_Image1

            picProImage3.ImageLocation = ""
            picProImage3.Image = My.Resources.No_Image1

            picProImage4.ImageLocation = ""
            picProImage4.Image = My.Resources.No_Image1

            lblProDescription.Text = ""


            lblProCode.Text = ""

            lblProStrkoutPrice.Text = ""
            lblProPrice.Text = ""

            lblProductName.Text = ""

            lblOutofStock.Visible = False

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try


    End Sub

    Private Sub wp_Fill()
        Try
            ' The category ID is a Long, so it enters the SQL as a number. Only active rows are
            ' read, in ascending proID order, which fixes the order the arrows step through.
            Dim ls_Sql As String = " SELECT proID,proName,proCode,proDescription,proPrice,proSpPrice,catID,proOutOfStock," & _
                                   " proImage1,proImage2,proImage3 FROM Product WHERE CatID=" & wl_CatID & _
                                   " and proIsActive=" & ClsValueParser.BooleanValue(True) & _
                                   " ORDER BY proID asc"

            odt_Product = clsDataStore.Access.FillStatement(ls_Sql)
            ' If the query throws, odt_Product and wl_TotalRows keep their earlier values. On the
            ' first load that means the empty table, so Load skips the display.
            wl_TotalRows = odt_Product.Rows.Count - 1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try


    End Sub

    Private Sub wp_FillImageNext()

        Try

            ' Draws the row only while the counter is within the last index. picNext is hidden at
            ' the last row, so a click never pushes the counter further.
            If wl_ProCounter <= wl_TotalRows Then

                wp_Retrieve()

            End If

            ' The previous arrow shows on every row but the first.
            If wl_ProCounter > 0 Then

                picPrevious.Visible = True

            Else

                picPrevious.Visible = False

            End If


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try
    End Sub


    ''' <summary>
    ''' Reads row wl_ProCounter of odt_Product into the labels and pictures, reading a DBNull column
    ''' as an empty string, 0 or False. An index outside the table makes Rows throw, which the Catch
    ''' reports in a message box.
    ''' </summary>
    Private Sub wp_Retrieve()

        Dim ls_ProImage1 As String = ""
        Dim ls_ProImage2 As String = ""
        Dim ls_ProImage3 As String = ""
        Dim ls_ProName As String = ""
        Dim ls_FolderPath As String = ""
        Dim wd_ProPrice As Double
        Dim wd_ProDiscount As Double

        Dim wl_ProID As Long = 0

        Dim wo_DMSFile As New ClsDMSFile

        Dim wl_Pos As Long = wl_ProCounter

        Dim lb_OutOfStock As Boolean = False

        Try

            ls_ProName = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("ProName")), "", odt_Product.Rows(wl_Pos)("ProName"))


            ' With an empty name, the price, stock, folder and first-image steps are skipped.
            ' ls_FolderPath then stays empty, so images 2 and 3 get only placeholders and the
            ' large picture falls back too.
            If ls_ProName <> "" Then

                lblProName.Text = ls_ProName
                lblProductName.Text = ls_ProName

                wl_ProID = CType(odt_Product.Rows(wl_Pos)("proID"), Long)
                lblProCode.Text = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("ProCode")), "", odt_Product.Rows(wl_Pos)("ProCode"))
                lblProDescription.Text = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proDescription")), "", odt_Product.Rows(wl_Pos)("proDescription"))
                wd_ProPrice = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proPrice")), 0, odt_Product.Rows(wl_Pos)("proPrice"))

                wd_ProDiscount = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proSpPrice")), 0, odt_Product.Rows(wl_Pos)("proSpPrice"))

                lblProStrkoutPrice.Text = ""
                lblProPrice.Text = ""

                ' A price of 100 with special price 0 shows Currency 100. A price of 100 with
                ' special price 80 shows Currency 80 beside a struck-out Currency 100. A price of
                ' 0 leaves both labels empty, whatever the special price.
                If wd_ProPrice > 0 And wd_ProDiscount = 0 Then

                    lblProPrice.Text = Currency & " " & wd_ProPrice.ToString()
                    lblProPrice.Font = New Font(lblProPrice.Font, FontStyle.Regular)

                ElseIf wd_ProPrice > 0 And wd_ProDiscount > 0 Then

                    lblProPrice.Text = Currency & " " & wd_ProDiscount.ToString()
                    lblProPrice.Font = New Font(lblProPrice.Font, FontStyle.Regular)

                    lblProStrkoutPrice.Text = Currency & " " & wd_ProPrice.ToString()
                    lblProStrkoutPrice.Font = New Font(lblProStrkoutPrice.Font, FontStyle.Strikeout)

                End If

                ' Repeated because the price text has just changed, which may change the label's
                ' width.
                lblProStrkoutPrice.Left = lblProPrice.Left + lblProPrice.Width + 10

                lb_OutOfStock = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proOutOfStock")), False, odt_Product.Rows(wl_Pos)("proOutOfStock"))

                If lb_OutOfStock = False Then

                    lblOutofStock.Visible = False

                Else

                    lblOutofStock.Visible = True


                End If

                ' The folder is looked up by the product's proID and holds all three image files.
                ' Each picture path is this folder joined to the file name with a backslash.
                ls_FolderPath = wo_DMSFile.FetchDMSPath("Product", wl_ProID)

                ls_ProImage1 = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proImage1")), "", odt_Product.Rows(wl_Pos)("proImage1"))

                ' proImage1 feeds the picProImage2 thumbnail, proImage2 feeds picProImage3 and
                ' proImage3 feeds picProImage4. Each thumbnail keeps the placeholder when no
                ' folder was found, and is hidden when its file name is empty.
                If ls_ProImage1 <> "" Then

                    picProImage1.Visible = True
                    picProImage1.Image = My.Resources.No_Image1

                    picProImage2.Visible = True
                    picProImage2.Image = My.Resources.No_Image1

                    If ls_FolderPath <> "" Then

                        picProImage2.ImageLocation = ls_FolderPath & "\" & ls_ProImage1
                    End If
                Else


                    picProImage2.Visible = False

                End If

            End If


            ls_ProImage2 = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proImage2")), "", odt_Product.Rows(wl_Pos)("proImage2"))

            If ls_ProImage2 <> "" Then

                picProImage3.Visible = True
                picProImage3.Image = My.Resources.No_Image1

                If ls_FolderPath <> "" Then

                    picProImage3.ImageLocation = ls_FolderPath & "\" & ls_ProImage2
                End If
            Else

                picProImage3.Visible = False

            End If


            ls_ProImage3 = IIf(IsDBNull(odt_Product.Rows(wl_Pos)("proImage3")), "", odt_Product.Rows(wl_Pos)("proImage3"))

            If ls_ProImage3 <> "" Then

                picProImage4.Visible = True
                picProImage4.Image = My.Resources.No_Image1

                If ls_FolderPath <> "" Then

                    picProImage4.ImageLocation = ls_FolderPath & "\" & ls_ProImage3

                End If

            Else

                picProImage4.Visible = False

            End If


            ' The 460x460 main image uses the first non-empty of proImage1, proImage2 and
            ' proImage3. When all are empty, or no folder was found, it falls back to the
            ' placeholder.
            If ls_ProImage1 <> "" And ls_FolderPath <> "" Then

                picProImage1.ImageLocation = ls_FolderPath & "\" & ls_ProImage1

            ElseIf ls_ProImage1 = "" And ls_ProImage2 <> "" And ls_FolderPath <> "" Then

                picProImage1.ImageLocation = ls_FolderPath & "\" & ls_ProImage2

            ElseIf ls_ProImage1 = "" And ls_ProImage2 = "" And ls_ProImage3 <> "" And ls_FolderPath <> "" Then

                picProImage1.ImageLocation = ls_FolderPath & "\" & ls_ProImage3
            Else
                picProImage1.ImageLocation = ""
                picProImage1.Image = My.Resources.No_Image1

            End If

            ' With three rows, wl_TotalRows is 2, so the next arrow shows at positions 0 and 1 and
            ' is hidden at 2.
            If wl_Pos < wl_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        Finally

            ls_ProName = ""
            ls_ProImage1 = ""
            ls_ProImage2 = ""
            ls_ProImage3 = ""
            ls_FolderPath = ""
            wl_ProID = 0


        End Try

    End Sub

    Private Sub wp_FillImagePrevious()

        Try

            ' The counter is decremented only from picPrevious, which is visible only when the
            ' counter is above 0, so it is 0 or more here.
            If wl_ProCounter >= 0 Then

                wp_Retrieve()
            End If

            If wl_ProCounter <= 0 Then

                picPrevious.Visible = False

            Else

                picPrevious.Visible = True

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try
    End Sub
    Private Sub picPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub lblLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExit.Click

        Try

            ' Ends the whole application, not just this form.
            Application.Exit()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try

    End Sub

    Private Sub lblLogOff_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblLogOff_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblLogOff_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub ConMenuExit_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ConMenuExit.Opening

    End Sub

    Private Sub lblBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub picProImage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picProImage2.Click

        ' Shows the clicked thumbnail's file in the large picture; the thumbnails themselves stay
        ' unchanged.
        picProImage1.ImageLocation = picProImage2.ImageLocation


    End Sub

    Private Sub picProImage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picProImage3.Click

        picProImage1.ImageLocation = picProImage3.ImageLocation


    End Sub

    Private Sub picProImage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picProImage4.Click

        picProImage1.ImageLocation = picProImage4.ImageLocation

    End Sub

    Private Sub lblProDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProDescription.Click

    End Sub


    Private Sub picNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.Click

        Try
            ' Clearing first means a row with empty columns does not inherit the previous
            ' product's labels, stock flag or pictures.
            wp_Clear()
            wl_ProCounter += 1
            wp_FillImageNext()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try

    End Sub

    Private Sub picPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.Click

        Try
            wp_Clear()
            ' Runs only while picPrevious is visible, which wp_Retrieve and the FillImage methods
            ' allow only above row 0.
            wl_ProCounter -= 1
            wp_FillImagePrevious()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try

    End Sub


    Private Sub picLogOff_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub picLogOff_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub picBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack.Click

        Try

            ' Reuses ow_Main when it exists and creates a frmBrowseCategory only when it is
            ' Nothing.
            If IsNothing(ow_Main) Then

                ow_Main = New frmBrowseCategory

            End If

            ow_Main.Focus()
            ow_Main.WindowState = FormWindowState.Maximized
            ow_Main.Show()
            ' Closing raises FormClosing, which resets the category and clears ObjFrmBrwProduct.
            Me.Close()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try

    End Sub


    Private Sub picPrevious_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.MouseHover

        ' Hover and leave swap the arrow image while the pointer is over it; picNext does the same
        ' with its own pair.
        picPrevious.Image = My.Resources.Previous

    End Sub

    Private Sub picPrevious_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.MouseLeave

        picPrevious.Image = My.Resources.Previous3

    End Sub

    Private Sub picNext_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.MouseHover

        picNext.Image = My.Resources.next2


    End Sub

    Private Sub picNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.MouseLeave

        picNext.Image = My.Resources.next3

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub lblProStrkoutPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProStrkoutPrice.Click


    End Sub

    Private Sub picLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogOff.Click

        Try

            ' Marks the splash form as logged out before showing it, then closes this form, which
            ' runs the FormClosing resets.
            My.Forms.frmUserSplash.LoginStatus = False
            My.Forms.frmUserSplash.Show()
            Me.Close()


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click

        Dim p As New Point

        p.X = 15
        p.Y = 15

        Try

            ' The point is in picExit's own coordinates, so the exit menu opens 15 pixels right of
            ' and below the picture's top-left corner.
            ConMenuExit.Show(picExit, p)

            p = Nothing

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try
    End Sub

End Class
