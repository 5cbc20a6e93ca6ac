''' <summary>
''' Shows the active categories as a grid of six picture-and-label slots and lets the user page
''' through them. wp_Fill loads the categories into odt_Category once, on Load. ll_ImgCounter holds
''' the row index of the first slot, and picNext or picPrevious move it by six. Each
''' wp_RetrieveImageN fills slot N from row ll_ImgCounter + N - 1 and stores the category ID in that
''' slot's Tag, which the click handlers use to open the product browser. On activation the form
''' checks the session ID, and on closing wp_Exit clears the session and ends the application; the
''' wb_Exiting flag keeps that from running twice.
''' </summary>
Public Class frmBrowseCategory
    ''' <summary>
    ''' Holds the active categories in CatID order, so a row index is the same as a position in the
    ''' grid. wp_Fill replaces it; the retrieve methods only read from it.
    ''' </summary>
    Dim odt_Category As New DataTable
    ''' <summary>
    ''' Row index of the category in slot 1. It moves in steps of six, so its values are 0, 6, 12
    ''' and so on, and slot N shows row ll_ImgCounter + N - 1.
    ''' </summary>
    Dim ll_ImgCounter As Long = 0
    ''' <summary>
    ''' Index of the last row, which is the row count minus one. With no rows it is -1, which makes
    ''' every "&lt;= ll_TotalRows" test fail.
    ''' </summary>
    Dim ll_TotalRows As Long = 0
    ''' <summary>
    ''' Set once wp_Exit has begun: the Application.Exit it calls closes this form again, and Mono's
    ''' Application.Exit, unlike .NET's, does not ignore that second call. A forced logout sets it
    ''' too, so that the stored session, which belongs to the newer login, is not cleared.
    ''' </summary>
    Dim wb_Exiting As Boolean = False
    ''' <summary>
    ''' Activated runs each time the form regains focus, for example after the product dialog closes
    ''' or a message box is dismissed. The session is therefore checked again on each return to this
    ''' form. A user ID of -1 skips the check.
    ''' </summary>
    Private Sub frmBrowseCategory_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            'Validate SessionID
            If gl_UserID <> -1 Then
                wp_SessionID()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Both the window's own close and the Application.Exit calls elsewhere in this form arrive
    ''' here. wp_Exit's guard makes the cleanup run at most once.
    ''' </summary>
    Private Sub frmBrowseCategory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub frmBrowseCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

    End Sub
    ''' <summary>
    ''' Ends the session and the application. It sets the guard flag before any work, so the
    ''' FormClosing that Application.Exit raises on this same form returns at once.
    ''' </summary>
    Private Sub wp_Exit()
        Dim li_WebsiteAdr As Integer
        Dim lo_Random As New Random

        Try
            If wb_Exiting Then Exit Sub
            wb_Exiting = True
            ' Shows a wait cursor while the session is deleted and the browser is launched. The
            ' line that restores it runs only if Application.Exit returns.
            Me.Cursor = Cursors.WaitCursor
            ' The stored session is removed before the application closes. A forced logout in
            ' wp_SessionID sets wb_Exiting first, so it never reaches this line.
            wp_DeletesessionID()
            ' Only trial and demo licenses open a web page on exit. Other license types go
            ' straight to Application.Exit.
            If lg_LicenseType = LicenseTypeValues.Trial Or lg_LicenseType = LicenseTypeValues.Demo Then
                ' Random.Next treats its upper bound as exclusive, so the result picks one of the
                ' page addresses below. gs_ExitURL is added to the end of whichever address is
                ' chosen.
                li_WebsiteAdr = lo_Random.Next(1, 4)
                Select Case li_WebsiteAdr
                    Case 1
                        wp_ProcessInfo("http://www.vendor.example/index.htm" + gs_ExitURL)
                    Case 2
                        wp_ProcessInfo("http://www.vendor.example/Xplore/index.htm" + gs_ExitURL)
                    Case 3
                        wp_ProcessInfo("http://www.vendor.example/software_products/index.htm" + gs_ExitURL)
                    Case 4
                        wp_ProcessInfo("http://www.vendor.example/Offer.htm" + gs_ExitURL)
                End Select
            End If
            ' Application.Exit closes every open form, and that raises FormClosing here again. The
            ' flag set above makes that second call a no-op.
            Application.Exit()
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Starts the given string through the shell, so a web address opens in the user's default
    ''' handler rather than being run as a program.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Dim lProcessStartInfo As System.Diagnostics.ProcessStartInfo
        Try
            lProcessStartInfo = New System.Diagnostics.ProcessStartInfo
            lProcessStartInfo.FileName = ProcessName
            ' UseShellExecute must be True for a URL or document to be opened by its associated
            ' application. With False, Process.Start would look for an executable file with that
            ' name.
            lProcessStartInfo.UseShellExecute = True
            lProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            ' Process.Start may return Nothing when the shell hands the target to an application
            ' that is already running, so the null-conditional call is needed. Dispose only
            ' releases this handle; the launched browser keeps running.
            Process.Start(lProcessStartInfo)?.Dispose()
            lProcessStartInfo = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Sizes the form to the screen, places the arrow buttons, loads the categories and shows the
    ''' first page. Both arrows start hidden, and the first page's retrieve calls decide whether
    ''' picNext appears.
    ''' </summary>
    Private Sub frmBrowseCategory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            picPrevious.Visible = False
            picNext.Visible = False
            ' The form takes the primary screen's full bounds, not just the working area.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width
            ' The arrows sit at mid-height, with picNext 100 pixels from the right edge. For
            ' example, on a 1920 by 1080 screen, picNext goes to (1820, 540) and picPrevious to
            ' (20, 540).
            picNext.Location = New Point(Me.Width - 100, CInt(Me.Height / 2))
            picPrevious.Location = New Point(20, CInt(Me.Height / 2))
            wp_Clear()
            wp_Fill()
            ' With no active categories the counter stays at 0 and no row is read. The six slots
            ' keep the placeholder that wp_Clear set.
            If odt_Category.Rows.Count > 0 Then
                wp_FillImageNext()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Compares the session ID held in the store with the one this client logged in with. If they
    ''' differ, another login has taken over, so the user is told and the application exits.
    ''' </summary>
    Private Sub wp_SessionID()
        Dim ls_SessionID As String
        Try

            ls_SessionID = GetsessionID()
            If ls_SessionID <> gs_SessionID Then
                MsgBox("Your session has been forcefully logged out by administrator." & vbCrLf & _
                  "Kindly contact administrator for more details", MsgBoxStyle.Critical, "Xplore")
                wb_Exiting = True
                ' This Application.Exit triggers FormClosing, but the flag set just before it
                ' makes wp_Exit return without deleting the session.
                Application.Exit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the six slots to the placeholder image, clears their labels and empties
    ''' ImageLocation, so an image path from the previous page is not loaded again. Tag and Visible
    ''' are left as they are; wp_FillImageNext and wp_FillImagePrevious set visibility.
    ''' </summary>
    Private Sub wp_Clear()
        Try

            picCatImage1.ImageLocation = ""
            picCatImage1.Image = My.Resources.No_Image1
            lblCat1.Text = ""
            picCatImage2.ImageLocation = ""
            picCatImage2.Image = My.Resources.No_Image1

            lblCat2.Text = ""
            picCatImage3.ImageLocation = ""
            picCatImage3.Image = My.Resources.No_Image1
            lblCat3.Text = ""
            picCatImage4.ImageLocation = ""
            picCatImage4.Image = My.Resources.No_Image1
            lblCat4.Text = ""
            picCatImage5.ImageLocation = ""
            picCatImage5.Image = My.Resources.No_Image1
            lblCat5.Text = ""
            picCatImage6.ImageLocation = ""
            picCatImage6.Image = My.Resources.No_Image1
            lblCat6.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Loads all active categories in ascending CatID order and records the last row index. The
    ''' stable order is what lets the paging arithmetic treat row indexes as grid positions.
    ''' </summary>
    Private Sub wp_Fill()
        Dim ls_SQL As String
        Try
            ' The active flag is written into the SQL through ClsValueParser.BooleanValue, so the
            ' literal matches whatever boolean form the database expects.
            ls_SQL = " SELECT CatID,catName,catImagePath FROM Category " & _
                     " WHERE catIsActive=" & ClsValueParser.BooleanValue(True) & _
                     " ORDER BY CatID asc"
            odt_Category = clsDataStore.Access.FillStatement(ls_SQL)
            ' This is the last valid index, not a count. For example, 14 categories give 13, and
            ' an empty result gives -1.
            ll_TotalRows = odt_Category.Rows.Count - 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the page that starts at ll_ImgCounter. A slot is shown and filled only when its row
    ''' exists; otherwise the slot and its label are hidden. For example, with ll_TotalRows = 13 and
    ''' ll_ImgCounter = 12, slots 1 and 2 show rows 12 and 13, and slots 3 to 6 are hidden.
    ''' </summary>
    Private Sub wp_FillImageNext()
        'Fill Images
        Try
            ' Each slot's test uses the same offset that its retrieve method adds to
            ' ll_ImgCounter, so no retrieve method is called for a row that does not exist.
            If ll_ImgCounter <= ll_TotalRows Then
                picCatImage1.Visible = True
                picCatImage1.Image = My.Resources.No_Image1
                ' Each retrieve call also sets picNext. Because the slots are filled in order, the
                ' last slot that is filled decides whether picNext is visible: it shows only if
                ' rows remain after that slot's row.
                wp_RetrieveImage1()
            Else
                picCatImage1.Visible = False
                lblCat1.Visible = False
            End If
            If ll_ImgCounter + 1 <= ll_TotalRows Then
                picCatImage2.Visible = True
                picCatImage2.Image = My.Resources.No_Image1
                wp_RetrieveImage2()
            Else
                picCatImage2.Visible = False
                lblCat2.Visible = False
            End If
            If ll_ImgCounter + 2 <= ll_TotalRows Then
                picCatImage3.Visible = True
                picCatImage3.Image = My.Resources.No_Image1
                wp_RetrieveImage3()
            Else
                picCatImage3.Visible = False
                lblCat3.Visible = False
            End If
            If ll_ImgCounter + 3 <= ll_TotalRows Then
                picCatImage4.Visible = True
                picCatImage4.Image = My.Resources.No_Image1
                wp_RetrieveImage4()
            Else
                picCatImage4.Visible = False
                lblCat4.Visible = False
            End If
            If ll_ImgCounter + 4 <= ll_TotalRows Then
                picCatImage5.Visible = True
                picCatImage5.Image = My.Resources.No_Image1
                wp_RetrieveImage5()
            Else
                picCatImage5.Visible = False
                lblCat5.Visible = False
            End If
            If ll_ImgCounter + 5 <= ll_TotalRows Then
                picCatImage6.Visible = True
                picCatImage6.Image = My.Resources.No_Image1
                wp_RetrieveImage6()
            Else
                picCatImage6.Visible = False
                lblCat6.Visible = False
            End If
            ' Previous is offered from the second page on, when the counter is 6, 12 and so on. On
            ' the first page the counter is 0.
            If ll_ImgCounter > 5 Then
                picPrevious.Visible = True
            Else
                picPrevious.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Fills slot 1 from row ll_ImgCounter. It sets the label, stores the CatID in Tag for the
    ''' click handler, and points the picture at the category's image in the DMS folder when both
    ''' the file name and the folder are known.
    ''' </summary>
    Private Sub wp_RetrieveImage1()

        Dim ll_CurrentRow As Long

        Dim ls_ImageDMSPath As String = ""

        Dim ls_FileName As String = ""

        Dim ls_catName As String = ""
        Dim ll_Category As Long = 0
        Dim lcls_DMS As New ClsDMSFile()

        ll_CurrentRow = ll_ImgCounter

        Try

            ' A null catName becomes an empty string. An empty name leaves the slot with its
            ' placeholder image, an empty label and its Tag unchanged.
            ls_catName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catName")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catName"))

            If ls_catName <> "" Then
                lblCat1.Text = ls_catName
                ' The column name's letter case differs from the SELECT, but DataRow lookup by
                ' name ignores case when no exact match exists, so this finds CatID.
                ll_Category = CLng(odt_Category.Rows(CInt(ll_CurrentRow))("catID"))
                picCatImage1.Tag = ll_Category
                ls_FileName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath"))

                If ls_FileName <> "" Then

                    'fetch image path from DMS file store

                    ls_ImageDMSPath = lcls_DMS.FetchDMSPath("Category", ll_Category)

                    If ls_ImageDMSPath <> "" Then

                        ' Setting ImageLocation makes the PictureBox load the file from that path.
                        ' The folder and the stored file name are joined with a backslash.
                        picCatImage1.ImageLocation = ls_ImageDMSPath & "\" & ls_FileName

                    End If

                End If

            End If
            ' picNext shows only when rows remain after this one. For example, with ll_TotalRows =
            ' 13, row 12 shows the arrow and row 13 hides it.
            If ll_CurrentRow < ll_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally

            ls_catName = ""

            ls_FileName = ""

            ls_ImageDMSPath = ""

            ll_Category = 0
        End Try

    End Sub
    ''' <summary>
    ''' Same as wp_RetrieveImage1, for slot 2 and row ll_ImgCounter + 1.
    ''' </summary>
    Private Sub wp_RetrieveImage2()

        Dim ll_CurrentRow As Long

        Dim ls_ImageDMSPath As String = ""

        Dim ls_FileName As String = ""

        Dim ls_catName As String = ""
        Dim ll_Category As Long = 0
        Dim lcls_DMS As New ClsDMSFile()
        ' Offset 1 matches the "ll_ImgCounter + 1 <= ll_TotalRows" test that guards this call in
        ' wp_FillImageNext.
        ll_CurrentRow = ll_ImgCounter + 1
        Try

            ls_catName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catName")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catName"))

            If ls_catName <> "" Then
                lblCat2.Text = ls_catName
                ll_Category = CLng(odt_Category.Rows(CInt(ll_CurrentRow))("catID"))
                picCatImage2.Tag = ll_Category
                ls_FileName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath"))

                If ls_FileName <> "" Then

                    'fetch image path from DMS file store

                    ls_ImageDMSPath = lcls_DMS.FetchDMSPath("Category", ll_Category)

                    If ls_ImageDMSPath <> "" Then

                        picCatImage2.ImageLocation = ls_ImageDMSPath & "\" & ls_FileName

                    End If

                End If
            End If
            ' Overrides the picNext setting made for slot 1. When this slot's row is the last one,
            ' for example 13 of 13, the arrow is hidden.
            If ll_CurrentRow < ll_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally

            ls_catName = ""

            ls_FileName = ""

            ls_ImageDMSPath = ""

            ll_Category = 0
        End Try

    End Sub
    ''' <summary>
    ''' Same as wp_RetrieveImage1, for slot 3 and row ll_ImgCounter + 2.
    ''' </summary>
    Private Sub wp_RetrieveImage3()

        Dim ll_CurrentRow As Long

        Dim ls_ImageDMSPath As String = ""

        Dim ls_FileName As String = ""

        Dim ls_catName As String = ""
        Dim ll_Category As Long = 0
        Dim lcls_DMS As New ClsDMSFile()

        ll_CurrentRow = ll_ImgCounter + 2
        Try

            ls_catName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catName")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catName"))

            If ls_catName <> "" Then
                lblCat3.Text = ls_catName
                ll_Category = CLng(odt_Category.Rows(CInt(ll_CurrentRow))("catID"))
                picCatImage3.Tag = ll_Category
                ls_FileName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath"))

                If ls_FileName <> "" Then

                    'fetch image path from DMS file store

                    ls_ImageDMSPath = lcls_DMS.FetchDMSPath("Category", ll_Category)

                    If ls_ImageDMSPath <> "" Then

                        picCatImage3.ImageLocation = ls_ImageDMSPath & "\" & ls_FileName

                    End If

                End If
            End If
            ' If the page ends at this slot, this is the last picNext decision before the hidden
            ' slots that follow.
            If ll_CurrentRow < ll_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally

            ls_catName = ""

            ls_FileName = ""

            ls_ImageDMSPath = ""

            ll_Category = 0
        End Try

    End Sub
    ''' <summary>
    ''' Same as wp_RetrieveImage1, for slot 4 and row ll_ImgCounter + 3.
    ''' </summary>
    Private Sub wp_RetrieveImage4()

        Dim ll_CurrentRow As Long

        Dim ls_ImageDMSPath As String = ""

        Dim ls_FileName As String = ""

        Dim ls_catName As String = ""
        Dim ll_Category As Long = 0
        Dim lcls_DMS As New ClsDMSFile()

        ll_CurrentRow = ll_ImgCounter + 3

        Try

            ls_catName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catName")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catName"))

            If ls_catName <> "" Then
                lblCat4.Text = ls_catName
                ll_Category = CLng(odt_Category.Rows(CInt(ll_CurrentRow))("catID"))
                picCatImage4.Tag = ll_Category
                ls_FileName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath"))

                If ls_FileName <> "" Then

                    'fetch image path from DMS file store

                    ls_ImageDMSPath = lcls_DMS.FetchDMSPath("Category", ll_Category)

                    If ls_ImageDMSPath <> "" Then

                        picCatImage4.ImageLocation = ls_ImageDMSPath & "\" & ls_FileName

                    End If

                End If
            End If
            If ll_CurrentRow < ll_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally

            ls_catName = ""

            ls_FileName = ""

            ls_ImageDMSPath = ""

            ll_Category = 0
        End Try

    End Sub

    ''' <summary>
    ''' Same as wp_RetrieveImage1, for slot 5 and row ll_ImgCounter + 4.
    ''' </summary>
    Private Sub wp_RetrieveImage5()

        Dim ll_CurrentRow As Long

        Dim ls_ImageDMSPath As String = ""

        Dim ls_FileName As String = ""

        Dim ls_catName As String = ""
        Dim ll_Category As Long = 0
        Dim lcls_DMS As New ClsDMSFile()

        ll_CurrentRow = ll_ImgCounter + 4
        Try

            ls_catName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catName")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catName"))

            If ls_catName <> "" Then
                lblCat5.Text = ls_catName
                ll_Category = CLng(odt_Category.Rows(CInt(ll_CurrentRow))("catID"))
                picCatImage5.Tag = ll_Category
                ls_FileName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath"))

                If ls_FileName <> "" Then

                    'fetch image path from DMS file store

                    ls_ImageDMSPath = lcls_DMS.FetchDMSPath("Category", ll_Category)

                    If ls_ImageDMSPath <> "" Then

                        picCatImage5.ImageLocation = ls_ImageDMSPath & "\" & ls_FileName

                    End If

                End If
            End If
            If ll_CurrentRow < ll_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally

            ls_catName = ""

            ls_FileName = ""

            ls_ImageDMSPath = ""

            ll_Category = 0
        End Try

    End Sub
    ''' <summary>
    ''' Same as wp_RetrieveImage1, for slot 6 and row ll_ImgCounter + 5. On a full page,
    ''' wp_FillImageNext calls this last, so it sets the final picNext state.
    ''' </summary>
    Private Sub wp_RetrieveImage6()

        Dim ll_CurrentRow As Long

        Dim ls_ImageDMSPath As String = ""

        Dim ls_FileName As String = ""

        Dim ls_catName As String = ""
        Dim ll_Category As Long = 0
        Dim lcls_DMS As New ClsDMSFile()

        ll_CurrentRow = ll_ImgCounter + 5
        Try

            ls_catName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catName")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catName"))

            If ls_catName <> "" Then
                lblCat6.Text = ls_catName
                ll_Category = CLng(odt_Category.Rows(CInt(ll_CurrentRow))("catID"))
                picCatImage6.Tag = ll_Category
                ls_FileName = IIf(IsDBNull(odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath")) = True, "", odt_Category.Rows(CInt(ll_CurrentRow))("catImagePath"))

                If ls_FileName <> "" Then

                    'fetch image path from DMS file store

                    ls_ImageDMSPath = lcls_DMS.FetchDMSPath("Category", ll_Category)

                    If ls_ImageDMSPath <> "" Then

                        picCatImage6.ImageLocation = ls_ImageDMSPath & "\" & ls_FileName

                    End If

                End If
            End If
            ' For example, with ll_TotalRows = 11 and ll_ImgCounter = 6, this row is 11, so there
            ' is no next page and the arrow is hidden.
            If ll_CurrentRow < ll_TotalRows Then
                picNext.Visible = True
            Else
                picNext.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally

            ls_catName = ""

            ls_FileName = ""

            ls_ImageDMSPath = ""

            ll_Category = 0
        End Try

    End Sub
    ''' <summary>
    ''' Refills the page after the counter has moved back six. An earlier page is always full, so
    ''' all six slots are shown again. This also makes visible the labels that a short last page had
    ''' hidden.
    ''' </summary>
    Private Sub wp_FillImagePrevious()
        Try
            ' The counter is the same in all six tests. Each test passes whenever the counter is
            ' not negative, which holds after a step back from a page at 6 or more.
            If ll_ImgCounter >= 0 Then
                picCatImage6.Visible = True
                lblCat6.Visible = True
                picCatImage6.Image = My.Resources.No_Image1

                ' Slots are filled from 6 down to 1, so slot 1 makes the last picNext decision.
                ' Its row is ll_ImgCounter, which is lower than the last index, so the arrow
                ' reappears.
                wp_RetrieveImage6()
            End If

            If ll_ImgCounter >= 0 Then
                picCatImage5.Visible = True
                lblCat5.Visible = True
                picCatImage5.Image = My.Resources.No_Image1

                wp_RetrieveImage5()
            End If

            If ll_ImgCounter >= 0 Then
                picCatImage4.Visible = True
                lblCat4.Visible = True
                picCatImage4.Image = My.Resources.No_Image1

                wp_RetrieveImage4()
            End If

            If ll_ImgCounter >= 0 Then
                picCatImage3.Visible = True
                lblCat3.Visible = True
                picCatImage3.Image = My.Resources.No_Image1

                wp_RetrieveImage3()
            End If

            If ll_ImgCounter >= 0 Then
                picCatImage2.Visible = True
                lblCat2.Visible = True
                picCatImage2.Image = My.Resources.No_Image1

                wp_RetrieveImage2()
            End If

            If ll_ImgCounter >= 0 Then
                picCatImage1.Visible = True
                lblCat1.Visible = True
                picCatImage1.Image = My.Resources.No_Image1

                wp_RetrieveImage1()
            End If
            ' This matches the rule in wp_FillImageNext: back on the first page (counter 0) the
            ' Previous arrow is hidden, and from counter 6 on it stays visible.
            If ll_ImgCounter < 6 Then
                picPrevious.Visible = False
            Else
                picPrevious.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub
    ''' <summary>
    ''' The label click shares this handler, so clicking the name acts the same as clicking the
    ''' picture. The category ID comes from the Tag that wp_RetrieveImage1 set.
    ''' </summary>
    Private Sub picCatImage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage1.Click, lblCat1.Click
        Try
            If wf_CheckProductCount(CLng(picCatImage1.Tag)) > 0 Then
                wp_BrowseProduct(CLng(picCatImage1.Tag))
            Else
                MsgBox("No Product Is Available For Selected Category", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Counts the active products in a category. If the query fails, the error is shown and 0 is
    ''' returned, because ll_ProductCount still holds its default value; the caller then reports
    ''' that no products exist.
    ''' </summary>
    Private Function wf_CheckProductCount(ByVal CatID As Long) As Long
        Dim ls_SQL As String
        Dim ll_ProductCount As Long
        Try
            ' to check if product is available under selected category
            ls_SQL = " SELECT COUNT(1) " & _
                     " FROM Product WHERE CatID=" & CatID & _
                     " and proIsActive=" & ClsValueParser.BooleanValue(True)
            ' GetSingleValue returns the single COUNT value, which CLng converts to a Long.
            ll_ProductCount = CLng(clsDataStore.Access.GetSingleValue(ls_SQL))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Return ll_ProductCount
    End Function
    ''' <summary>
    ''' Hides this form and opens the product browser for the category. On first use the browser is
    ''' created and stored in ObjectForm.ObjFrmBrwProduct, and ShowDialog blocks here until it
    ''' closes.
    ''' </summary>
    Private Sub wp_BrowseProduct(ByVal CategoryID As Long)
        Try
            Me.Hide()

            If IsNothing(ObjectForm.ObjFrmBrwProduct) = True Then

                ObjectForm.ObjFrmBrwProduct = New frmBrowseProduct
                ' The product form receives the ID as a string, so CStr converts it here.
                ObjectForm.ObjFrmBrwProduct.CategoryID = CStr(CategoryID)
                ObjectForm.ObjFrmBrwProduct.ShowDialog()
            Else
                ' When a product browser already exists it is brought forward and maximized, and
                ' the requested category is not passed to it.
                ObjectForm.ObjFrmBrwProduct.Focus()
                ObjectForm.ObjFrmBrwProduct.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as slot 1, with the ID from picCatImage2.Tag.
    ''' </summary>
    Private Sub picCatImage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage2.Click, lblCat2.Click
        Try
            If wf_CheckProductCount(CLng(picCatImage2.Tag)) > 0 Then
                wp_BrowseProduct(CLng(picCatImage2.Tag))
            Else
                MsgBox("No Products Found", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as slot 1, with the ID from picCatImage3.Tag.
    ''' </summary>
    Private Sub picCatImage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage3.Click, lblCat3.Click
        Try
            If wf_CheckProductCount(CLng(picCatImage3.Tag)) > 0 Then
                wp_BrowseProduct(CLng(picCatImage3.Tag))
            Else
                MsgBox("No Products Found", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as slot 1, with the ID from picCatImage4.Tag.
    ''' </summary>
    Private Sub picCatImage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage4.Click, lblCat4.Click
        Try
            If wf_CheckProductCount(CLng(picCatImage4.Tag)) > 0 Then
                wp_BrowseProduct(CLng(picCatImage4.Tag))
            Else
                MsgBox("No Products Found", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as slot 1, with the ID from picCatImage5.Tag.
    ''' </summary>
    Private Sub picCatImage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage5.Click, lblCat5.Click
        Try
            If wf_CheckProductCount(CLng(picCatImage5.Tag)) > 0 Then
                wp_BrowseProduct(CLng(picCatImage5.Tag))
            Else
                MsgBox("No Products Found", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as slot 1, with the ID from picCatImage6.Tag.
    ''' </summary>
    Private Sub picCatImage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage6.Click, lblCat6.Click
        Try
            If wf_CheckProductCount(CLng(picCatImage6.Tag)) > 0 Then
                wp_BrowseProduct(CLng(picCatImage6.Tag))
            Else
                MsgBox("No Products Found", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub lblExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Deletes the session and exits without setting wb_Exiting. The FormClosing that
    ''' Application.Exit raises still runs wp_Exit, which deletes the session again and may open the
    ''' trial web page.
    ''' </summary>
    Private Sub tsmiExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        wp_DeletesessionID()
        Application.Exit()
    End Sub
    Private Sub lblLogOff_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub lblLogOff_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub lblLogOff_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub lblLogOff_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub ConMenuExit_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ConMenuExit.Opening

    End Sub

    ''' <summary>
    ''' Logging off shows the splash form with LoginStatus set to False, then hides this form.
    ''' Hiding does not raise FormClosing, so the session is not deleted here.
    ''' </summary>
    Private Sub picLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogOff.Click, lblLogOff.Click
        Try
            frmUserSplash.Show()
            frmUserSplash.LoginStatus = False
            Me.Hide()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub picLogOff_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogOff.MouseHover
    End Sub

    Private Sub picLogOff_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogOff.MouseLeave
    End Sub

    ''' <summary>
    ''' Moves forward one page. For example, the counter goes from 0 to 6, so the slots show rows 6
    ''' to 11. Clearing first means no image from the old page stays visible while the new one
    ''' loads.
    ''' </summary>
    Private Sub picNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.Click
        Try
            wp_Clear()
            ll_ImgCounter = ll_ImgCounter + 6

            wp_FillImageNext()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Moves back one page, for example from 12 to 6. wp_FillImagePrevious is used instead of
    ''' wp_FillImageNext because it also makes visible again the labels a short page had hidden.
    ''' </summary>
    Private Sub picPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.Click
        Try
            wp_Clear()
            ll_ImgCounter = ll_ImgCounter - 6

            wp_FillImagePrevious()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the arrow to its highlighted image while the pointer is over it. The MouseLeave
    ''' handler below restores the normal image.
    ''' </summary>
    Private Sub picPrevious_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.MouseHover
        picPrevious.Image = My.Resources.Previous
    End Sub

    Private Sub picPrevious_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.MouseLeave
        picPrevious.Image = My.Resources.Previous3
    End Sub

    ''' <summary>
    ''' Same highlight swap for the Next arrow. The MouseLeave handler below restores the normal
    ''' image.
    ''' </summary>
    Private Sub picNext_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.MouseHover
        picNext.Image = My.Resources.next2
    End Sub

    Private Sub picNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.MouseLeave
        picNext.Image = My.Resources.next3
    End Sub

    ''' <summary>
    ''' A thin border marks the slot under the pointer. Hovering the label also borders the picture,
    ''' because both controls share these handlers.
    ''' </summary>
    Private Sub picCatImage1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage1.MouseHover, lblCat1.MouseHover
        picCatImage1.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' Removes the hover border when the pointer leaves the slot's picture or label.
    ''' </summary>
    Private Sub picCatImage1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage1.MouseLeave, lblCat1.MouseLeave
        picCatImage1.BorderStyle = BorderStyle.None
    End Sub

    Private Sub picCatImage2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage2.MouseHover, lblCat2.MouseHover
        picCatImage2.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub picCatImage2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage2.MouseLeave, lblCat2.MouseLeave
        picCatImage2.BorderStyle = BorderStyle.None
    End Sub

    Private Sub picCatImage3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage3.MouseHover, lblCat3.MouseHover
        picCatImage3.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub picCatImage3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage3.MouseLeave, lblCat3.MouseLeave
        picCatImage3.BorderStyle = BorderStyle.None
    End Sub

    Private Sub picCatImage4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage4.MouseHover, lblCat4.MouseHover
        picCatImage4.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub picCatImage4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage4.MouseLeave, lblCat4.MouseLeave
        picCatImage4.BorderStyle = BorderStyle.None
    End Sub

    Private Sub picCatImage5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage5.MouseHover, lblCat5.MouseHover
        picCatImage5.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub picCatImage5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage5.MouseLeave, lblCat5.MouseLeave
        picCatImage5.BorderStyle = BorderStyle.None
    End Sub

    Private Sub picCatImage6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage6.MouseHover, lblCat6.MouseHover
        picCatImage6.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub picCatImage6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCatImage6.MouseLeave, lblCat6.MouseLeave
        picCatImage6.BorderStyle = BorderStyle.None
    End Sub

    ''' <summary>
    ''' Opens the exit menu just below and to the right of the exit picture. The point (15, 30) is
    ''' measured from picExit's top-left corner, because the control is passed to Show.
    ''' </summary>
    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Dim Point As New Point
        Point.X = 15
        Point.Y = 30
        Try
            ConMenuExit.Show(picExit, Point)
            Point = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

    End Sub

End Class
