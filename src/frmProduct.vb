' Provides a Windows form for keeping product records: a grid lists products, and the edit area
' holds a name, code, description, two prices, a category, two flags and up to three pictures. The
' id in lw_ProID drives the form. When it is 0, saving inserts a new row. A grid click or key
' loads a row and sets the id, and saving then updates that row. Each picture slot pairs a picture
' box with its own ClsDMSFile object, which receives the chosen file and is saved under the
' product id after the database write. After every add, edit or delete the grid is refilled and
' the form is cleared, which resets the id and replaces the three file objects.
Option Explicit On

Imports System.IO

Public Class frmProduct
    Implements IMaster

#Region "Variable Declaration"
    ''' <summary>
    ''' Id of the product being edited; 0 means nothing is loaded and a save will insert. Grid
    ''' clicks and key releases set it, as does the insert in wp_Add. wp_Clear and both closing
    ''' handlers reset it.
    ''' </summary>
    Dim lw_ProID As Long = 0
    ''' <summary>
    ''' One file object per picture slot, matched to picPromage1 to picPromage3. wp_Clear replaces
    ''' all three, so each carries only changes made since the last clear or load.
    ''' </summary>
    Dim ow_DMSFile1 As ClsDMSFile
    Dim ow_DMSFile2 As ClsDMSFile
    Dim ow_DMSFile3 As ClsDMSFile
    ''' <summary>
    ''' Placeholder shown in the search box, with two leading spaces. The box's Tag is 0 while this
    ''' text shows and 1 once the user has focused the box.
    ''' </summary>
    Private sw_SearchText As String = Space(2) & "Search Product Name"
#End Region

#Region "Controls Validation"

    ''' <summary>
    ''' Checks the edit area before a save and sets or clears the error icon on each checked
    ''' control. The result is True only if the name is not blank, a category is selected and no
    ''' other product has the same trimmed name. Every check runs even after one fails, so all
    ''' errors show at once and focus ends on the last failing control. If an exception is caught,
    ''' the message is shown and the function returns its default, False, so nothing is saved.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim lb_Allclear As Boolean
        Try
            lb_Allclear = True
            ' Trim makes a name of only spaces count as empty.
            If Trim(txtProName.Text) = "" Then
                lb_Allclear = False
                errProvider.SetError(txtProName, "Please enter a Product Name")
                txtProName.Focus()
            Else
                errProvider.SetError(txtProName, "")
            End If

            ' SelectedIndex is -1 after wp_Clear and wp_FillCategory, so the category counts as
            ' missing until the user picks one.
            If cboProCategory.SelectedIndex < 0 Then
                lb_Allclear = False
                errProvider.SetError(cboProCategory, "Please enter Category")
                cboProCategory.Focus()
            Else
                errProvider.SetError(cboProCategory, "")
            End If

            If txtProName.Text <> "" Then
                ' Skipped for an empty box. Otherwise wf_DuplicateName counts other rows with the
                ' same trimmed name, and any count above 0 fails validation.
                If wf_DuplicateName() <> 0 Then
                    lb_Allclear = False
                    errProvider.SetError(txtProName, "Product Name Already Exists")
                    txtProName.Focus()
                Else
                    errProvider.SetError(txtProName, "")
                End If
            End If

            ' The flag gathers every failed check, so the function answers only after all of them
            ' have run.
            If lb_Allclear = False Then
                wf_Isvalid = False
                Exit Function
            Else
                wf_Isvalid = True
            End If

        Catch ex As Exception
            ' Reached only on an error; the function then returns False because no result was
            ' assigned.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function

#End Region

#Region "Add/Edit/Delete Product Information"

    ''' <summary>
    ''' Inserts a new product from the edit area, then saves the three pictures under the new id.
    ''' Single quotes in text fields are doubled so they stay inside the quoted SQL literals. Empty
    ''' prices and a missing category become 0. Price text that is not a number makes CDbl throw, so
    ''' the message is shown and nothing is written. On success the grid is refilled and the form
    ''' cleared, which sets lw_ProID back to 0.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim sw_PictureFile1 As String = ""
        Dim sw_PictureFile2 As String = ""
        Dim sw_PictureFile3 As String = ""
        Dim sw_SImage1 As String = ""
        Dim sw_SImage2 As String = ""
        Dim sw_SImage3 As String = ""
        Dim sw_ProName As String = ""
        Dim sw_ProCode As String = ""
        Dim sw_ProDescription As String = ""
        Dim dc_Price As Decimal = 0
        Dim dc_SPrice As Decimal = 0
        Dim lw_CatID As Integer = 0
        Try

            If txtProName.Text <> "" Then
                ' For example, O'Brien becomes O''Brien, which the database stores as O'Brien.
                sw_ProName = Trim(txtProName.Text.Replace("'", "''"))
            End If

            If txtProCode.Text <> "" Then
                sw_ProCode = Trim(txtProCode.Text.Replace("'", "''"))
            End If

            If txtProDesc.Text <> "" Then
                sw_ProDescription = Trim(txtProDesc.Text.Replace("'", "''"))
            End If

            If txtProPrice.Text = "" Then
                dc_Price = 0.0
            Else
                ' The text is parsed as a Double and then held as a Decimal; text such as "abc"
                ' throws here and ends the add in the Catch.
                dc_Price = CDbl(txtProPrice.Text)
            End If

            If txtProSpPrice.Text = "" Then
                dc_SPrice = 0.0
            Else
                dc_SPrice = CDbl(txtProSpPrice.Text)
            End If

            ' SelectedValue is Nothing when no item is selected. wp_Save has already required a
            ' selection through wf_Isvalid before calling this.
            If IsNothing(cboProCategory.SelectedValue) Then
                lw_CatID = 0
            Else
                lw_CatID = CInt(cboProCategory.SelectedValue)
            End If

            ' Only the file name is stored in the row, not its folder: C:\Pics\front.png is stored
            ' as front.png. An empty ImageLocation, as after wp_Clear or a remove button, leaves
            ' the column empty.
            sw_PictureFile1 = picPromage1.ImageLocation
            If sw_PictureFile1 <> "" Then
                sw_SImage1 = Path.GetFileName(sw_PictureFile1).Replace("'", "''")
            End If

            sw_PictureFile2 = picPromage2.ImageLocation
            If sw_PictureFile2 <> "" Then
                sw_SImage2 = Path.GetFileName(sw_PictureFile2).Replace("'", "''")
            End If

            sw_PictureFile3 = picPromage3.ImageLocation
            If sw_PictureFile3 <> "" Then
                sw_SImage3 = Path.GetFileName(sw_PictureFile3).Replace("'", "''")
            End If

            ' InsertStatement returns the new row's id, which is kept in lw_ProID so the picture
            ' saves below can use it. The check states are written as their numeric values, 0 for
            ' unchecked and 1 for checked.
            lw_ProID = clsDataStore.Access.InsertStatement(" INSERT INTO Product(ProName,ProCode,proDescription,proPrice,proSpPrice,catID,proOutOfStock,proImage1,proImage2,proImage3,proIsActive)" & _
                                                           " VALUES('" & sw_ProName & "','" & sw_ProCode & "','" & sw_ProDescription & "'," & dc_Price & "," & dc_SPrice & "," & lw_CatID & ",'" & chkOutOfStock.CheckState & "','" & sw_SImage1 & "','" & sw_SImage2 & "','" & sw_SImage3 & "','" & chkIsActive.CheckState & "')")

            ' Must follow the insert, since each file object is saved against the id the insert
            ' produced.
            ow_DMSFile1.Save("Product", lw_ProID)
            ow_DMSFile2.Save("Product", lw_ProID)
            ow_DMSFile3.Save("Product", lw_ProID)

            MsgBox("Record Saved !", MsgBoxStyle.Information, "Xplore")
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' Resets the edit area for a new product: placeholder images, empty text boxes, no category,
    ''' Out of Stock off and Active on. It also returns the search box to its placeholder state and
    ''' sets lw_ProID to 0. It creates fresh file objects, which drops any picture changes not yet
    ''' saved. Every grid selection calls this before loading, so a loaded product never keeps
    ''' fields from the previous one.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            picPromage1.ImageLocation = ""
            picPromage1.Image = My.Resources.Resources.No_Image1
            picPromage2.ImageLocation = ""
            picPromage2.Image = My.Resources.Resources.No_Image1
            picPromage3.ImageLocation = ""
            picPromage3.Image = My.Resources.Resources.No_Image1
            lblDisplay.Text = ""
            txtProName.Text = ""
            txtProCode.Text = ""
            txtProDesc.Text = ""
            txtProPrice.Text = ""
            txtProSpPrice.Text = ""

            ' Selecting the first item and then -1 leaves the combo with no category selected. The
            ' first step is guarded because index 0 does not exist on an empty list.
            If cboProCategory.Items.Count > 0 Then cboProCategory.SelectedIndex = 0
            cboProCategory.SelectedIndex = -1
            chkOutOfStock.Checked = False
            chkIsActive.Checked = True

            txtSProName.Text = sw_SearchText
            ' Tag 0 marks the placeholder as showing; txtSearch_GotFocus and wp_Search read it.
            txtSProName.Tag = 0
            txtSProName.Font = New Font(txtSProName.Font, FontStyle.Italic)
            txtSProName.ForeColor = Color.Gray


            lw_ProID = 0
            errProvider.SetError(txtProName, "")
            txtProName.Focus()
            ' New objects here mean the next save acts only on files chosen after this point.
            ow_DMSFile1 = Nothing
            ow_DMSFile1 = New ClsDMSFile
            ow_DMSFile2 = Nothing
            ow_DMSFile2 = New ClsDMSFile
            ow_DMSFile3 = Nothing
            ow_DMSFile3 = New ClsDMSFile
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded product row; it is called only from btnDelete_Click when lw_ProID is
    ''' above 0. The picture steps run only when the delete removed at least one row, and they use
    ''' lw_ProID before wp_Clear resets it. For each file object, DeleteFile is called and then Save
    ''' under the deleted id. A failure anywhere shows the message and leaves the form as it was.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Try
            Dim lw_Cnt As Integer
            Dim strsql As String
            strsql = "DELETE FROM Product WHERE ProID=" & lw_ProID
            lw_Cnt = clsDataStore.Access.DeleteStatement(strsql)
            If lw_Cnt > 0 Then
                ow_DMSFile1.DeleteFile()
                ow_DMSFile1.Save("Product", lw_ProID)
                ow_DMSFile2.DeleteFile()
                ow_DMSFile2.Save("Product", lw_ProID)
                ow_DMSFile3.DeleteFile()
                ow_DMSFile3.Save("Product", lw_ProID)
                MsgBox("Record Deleted Succesfully.", MsgBoxStyle.Information)
                wp_Fill()
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' Updates the loaded product row with the same field handling as wp_Add: doubled quotes, empty
    ''' prices as 0, no category as 0, and only the picture file names. After the update the three
    ''' file objects are saved under the same id, then the grid is refilled and the form cleared. A
    ''' removed picture has an empty ImageLocation, so its column is written as empty here.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim sw_PictureFile1 As String = ""
        Dim sw_PictureFile2 As String = ""
        Dim sw_PictureFile3 As String = ""
        Dim sw_SImage1 As String = ""
        Dim sw_SImage2 As String = ""
        Dim sw_SImage3 As String = ""
        Dim sw_ProName As String = ""
        Dim sw_ProCode As String = ""
        Dim sw_ProDescription As String = ""

        Dim dc_Price As Decimal = 0
        Dim dc_SPrice As Decimal = 0
        Dim lw_CatID As Integer = 0

        Try
            If txtProName.Text <> "" Then
                sw_ProName = Trim(txtProName.Text.Replace("'", "''"))
            End If

            If txtProCode.Text <> "" Then
                sw_ProCode = Trim(txtProCode.Text.Replace("'", "''"))
            End If

            If txtProDesc.Text <> "" Then
                sw_ProDescription = Trim(txtProDesc.Text.Replace("'", "''"))
            End If

            If txtProPrice.Text = "" Then
                dc_Price = 0.0
            Else
                dc_Price = CDbl(txtProPrice.Text)
            End If

            If txtProSpPrice.Text = "" Then
                dc_SPrice = 0.0
            Else
                dc_SPrice = CDbl(txtProSpPrice.Text)
            End If

            If IsNothing(cboProCategory.SelectedValue) Then
                lw_CatID = 0
            Else
                lw_CatID = CInt(cboProCategory.SelectedValue)
            End If


            sw_PictureFile1 = picPromage1.ImageLocation
            If sw_PictureFile1 <> "" Then
                sw_SImage1 = Path.GetFileName(sw_PictureFile1).Replace("'", "''")
            End If

            sw_PictureFile2 = picPromage2.ImageLocation
            If sw_PictureFile2 <> "" Then
                sw_SImage2 = Path.GetFileName(sw_PictureFile2).Replace("'", "''")
            End If

            sw_PictureFile3 = picPromage3.ImageLocation
            If sw_PictureFile3 <> "" Then
                sw_SImage3 = Path.GetFileName(sw_PictureFile3).Replace("'", "''")
            End If

            ' The WHERE clause limits the update to the row whose id is in lw_ProID.
            clsDataStore.Access.UpdateStatement(" UPDATE Product SET " & _
                                                " ProName = '" & sw_ProName & "'," & _
                                                " ProCode = '" & sw_ProCode & "'," & _
                                                " proDescription = '" & sw_ProDescription & "'," & _
                                                " proPrice = '" & dc_Price & "'," & _
                                                " proSpPrice = '" & dc_SPrice & "'," & _
                                                " catID = '" & lw_CatID & "'," & _
                                                " proOutOfStock = '" & chkOutOfStock.CheckState & "'," & _
                                                " proImage1 ='" & sw_SImage1 & "'," & _
                                                " proImage2 ='" & sw_SImage2 & "'," & _
                                                " proImage3 ='" & sw_SImage3 & "'," & _
                                                " proIsActive = '" & chkIsActive.CheckState & "'" & _
                                                " WHERE ProID = " & lw_ProID)

            ' Saved after the row update, under the same id the update used.
            ow_DMSFile1.Save("Product", lw_ProID)
            ow_DMSFile2.Save("Product", lw_ProID)
            ow_DMSFile3.Save("Product", lw_ProID)

            MsgBox("Record Saved !", MsgBoxStyle.Information, "Xplore")
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

#End Region

#Region "Retrieve/Fill Product Information"
    ''' <summary>
    ''' Fills the grid with the id, name and price of every product, ordered by name.
    ''' wp_AddTableStyles relies on these three columns in this order.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            Dim sqlString As String
            sqlString = " SELECT proID as [Pro ID],proName as [Product],proPrice as [Price] FROM Product " & _
                        " ORDER BY ProName"
            ' Replacing the data source also replaces any search result shown in the grid.
            grdProduct.DataSource = clsDataStore.Access.FillStatement(sqlString)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the product in lw_ProID into the edit area, with a wait cursor while it runs. Null
    ''' values become empty text, a price of "0", an unchecked box or category 0. Each non-empty
    ''' picture column is passed to its file object's RetrieveFile, and the returned path is shown
    ''' in the matching picture box. If no row matches, the form stays as wp_Clear left it. The
    ''' Finally block always disposes the table and restores the cursor.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim sw_SQL As String
        Dim lb_Active As Boolean
        Dim lb_OutOfStock As Boolean
        Dim sw_Image As String
        Dim odt_Data As New DataTable

        Me.Cursor = Cursors.WaitCursor
        Try
            sw_SQL = " SELECT * FROM Product WHERE ProID=" & lw_ProID
            ' The id is a number from the grid's hidden column, so the query returns at most the
            ' one matching row, read as row 0 below.
            odt_Data = clsDataStore.Access.FillStatement(sw_SQL)
            If odt_Data.Rows.Count > 0 Then
                txtProName.Text = CStr(IIf(IsDBNull(odt_Data.Rows(0).Item("ProName")), "", odt_Data.Rows(0).Item("ProName")))
                ' Long names are cut for the label. A 25-character name shows its first 15
                ' characters plus "...", 18 in all; a 20-character name shows whole.
                If txtProName.Text.Length > 20 Then
                    lblDisplay.Text = Mid(CStr(odt_Data.Rows(0).Item("ProName")), 1, 15)
                    lblDisplay.Text = lblDisplay.Text & "..."
                Else
                    lblDisplay.Text = CStr(odt_Data.Rows(0).Item("ProName"))
                End If

                txtProCode.Text = CStr(IIf(IsDBNull(odt_Data.Rows(0).Item("ProCode")), "", odt_Data.Rows(0).Item("ProCode")))
                txtProDesc.Text = CStr(IIf(IsDBNull(odt_Data.Rows(0).Item("proDescription")), "", odt_Data.Rows(0).Item("proDescription")))

                If IsDBNull(odt_Data.Rows(0).Item("proPrice")) Then
                    txtProPrice.Text = CStr(0)
                Else
                    txtProPrice.Text = odt_Data.Rows(0).Item("proPrice").ToString
                End If

                If IsDBNull(odt_Data.Rows(0).Item("proSpPrice")) Then
                    txtProSpPrice.Text = CStr(0)
                Else
                    txtProSpPrice.Text = odt_Data.Rows(0).Item("proSpPrice").ToString
                End If

                ' A null flag counts as False; any other value goes through CBool.
                lb_OutOfStock = CBool(IIf(IsDBNull(odt_Data.Rows(0).Item("proOutOfStock")), False, odt_Data.Rows(0).Item("proOutOfStock")))

                If lb_OutOfStock = False Then
                    chkOutOfStock.CheckState = CheckState.Unchecked
                Else
                    chkOutOfStock.Checked = True
                End If

                lb_Active = CBool(IIf(IsDBNull(odt_Data.Rows(0).Item("proIsActive")), False, odt_Data.Rows(0).Item("proIsActive")))

                If lb_Active = False Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = True
                End If

                If IsDBNull(odt_Data.Rows(0).Item("CatID")) Then
                    ' Setting 0 selects no listed category unless one has id 0.
                    cboProCategory.SelectedValue = 0
                Else
                    cboProCategory.SelectedValue = odt_Data.Rows(0).Item("CatID")
                End If

                If Not IsDBNull(odt_Data.Rows(0).Item("proImage1")) Then
                    If odt_Data.Rows(0).Item("proImage1") <> "" Then
                        ' The returned path becomes ImageLocation, so a later save stores its file
                        ' name again through Path.GetFileName.
                        sw_Image = ow_DMSFile1.RetrieveFile(CStr(odt_Data.Rows(0).Item("proImage1")), "Product", lw_ProID)
                        picPromage1.ImageLocation = sw_Image
                    End If
                End If
                ' Cleared between slots; each slot assigns it before use.
                sw_Image = ""

                If Not IsDBNull(odt_Data.Rows(0).Item("proImage2")) Then
                    If odt_Data.Rows(0).Item("proImage2") <> "" Then
                        sw_Image = ow_DMSFile2.RetrieveFile(CStr(odt_Data.Rows(0).Item("proImage2")), "Product", lw_ProID)
                        picPromage2.ImageLocation = sw_Image
                    End If
                End If
                sw_Image = ""

                If Not IsDBNull(odt_Data.Rows(0).Item("proImage3")) Then
                    If odt_Data.Rows(0).Item("proImage3") <> "" Then
                        sw_Image = ow_DMSFile3.RetrieveFile(CStr(odt_Data.Rows(0).Item("proImage3")), "Product", lw_ProID)
                        picPromage3.ImageLocation = sw_Image
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            odt_Data.Dispose()
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "Other Operations"
    ''' <summary>
    ''' Counts products whose name equals the trimmed name box, excluding the row in lw_ProID so
    ''' that an edited product does not match itself. When adding, lw_ProID is 0, so rows with any
    ''' other id count. If the query fails, the message is shown and the function returns 0.
    ''' </summary>
    Private Function wf_DuplicateName() As Long
        Dim sw_SQL As String
        Try

            sw_SQL = "SELECT COUNT(1) FROM Product " & _
                     "WHERE  proName ='" & Trim(txtProName.Text.Replace("'", "''")) & "'" & _
                     "And ProID <> " & lw_ProID

            wf_DuplicateName = CLng(clsDataStore.Access.GetSingleValue(sw_SQL))
            Return wf_DuplicateName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wf_DuplicateName()")
        Finally
            sw_SQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets headers, widths and alignment on the grid's three columns. The column indexes need
    ''' wp_Fill to have set the data source first, which frmProduct_Load does. Column 0 holds the id
    ''' and is hidden, but the grid handlers still read it.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            With grdProduct
                ' The grid is kept 150 pixels narrower than the form, for example 850 wide on a
                ' 1000-pixel form.
                .Width = Me.Width - 150
                .Columns(0).HeaderText = "Pro ID"
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Product"
                .Columns(1).Width = 300
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Product Price"
                .Columns(2).Width = 180
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Runs from the Save button. It first checks the trial limit for new records, then validates
    ''' and chooses insert or update by lw_ProID.
    ''' </summary>
    Private Sub wp_Save()
        Dim ll_Cnt As Long
        Dim lw_Ans As Long
        Dim sw_Result As String
        Dim sw_Message As String

        Try

            ' Trial Periods, only these many transcations can be made.
            If lg_LicenseType = 0 And lw_ProID = 0 Then

                ' Only new records count against the limit. When there are already at least
                ' gi_ProductDataLock products, for example 25 rows with a limit of 25, the add is
                ' refused; edits are never blocked here.
                sw_Message = "SELECT COUNT(1) FROM Product"
                ll_Cnt = CLng(clsDataStore.Access.GetSingleValue(sw_Message))
                If ll_Cnt >= gi_ProductDataLock Then
                    lw_Ans = CInt(MsgBox("You have reached the maximum limit of " & gi_ProductDataLock & " trial entries." & vbCrLf & _
                                         "If you wish to purchase Xplore kindly mail us at sales@vendor.example" & vbCrLf & vbCrLf & _
                                         "Do you wish to mail now", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Xplore"))
                    ' Yes opens a mailto link through the shell; either answer ends the save
                    ' without inserting.
                    If lw_Ans = vbYes Then
                        sw_Result = "mailto:sales@vendor.example?subject=Intersted to buyXplore" & Product_Edition & " Edition"
                        Me.Cursor = Cursors.WaitCursor
                        wp_ProcessInfo(sw_Result)
                        Me.Cursor = Cursors.Arrow
                    End If
                    Exit Sub
                End If
            End If

            If wf_Isvalid() Then
                ' lw_ProID 0 means no product is loaded, so the record is inserted; any other id
                ' updates that row.
                If lw_ProID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the given name through the shell, so a file, URL or mailto link opens with whatever
    ''' the system associates with it. Process.Start can return Nothing when no new process is
    ''' started, and ?. then skips Dispose.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim oStartInfo As New ProcessStartInfo
            oStartInfo.FileName = ProcessName
            oStartInfo.UseShellExecute = True
            oStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(oStartInfo)?.Dispose()
            oStartInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Runs a search query and binds the filled table to the grid, replacing the full list. The
    ''' query's column aliases match wp_Fill, so the grid keeps the same three columns.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal SQL As String)
        Dim dt_Data As New DataTable
        Try
            clsDataStore.Access.FillStatement(SQL, dt_Data)
            grdProduct.DataSource = dt_Data
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            dt_Data = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared background color gc_BackColor to the form and its toolstrip.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the shared form reference so the next open creates a new product form rather than
    ''' focusing this one. btnAddCategory_Click makes the same Nothing check for the category form.
    ''' </summary>
    Private Sub frmProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            lw_ProID = 0
            ObjectForm.ObjFrmProduct = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. wp_Clear creates the three file objects before anything uses them, and
    ''' wp_Fill binds the grid before wp_AddTableStyles indexes its columns. The categories then
    ''' load with nothing selected. ClearSelection leaves no grid row highlighted, matching the
    ''' empty edit area.
    ''' </summary>
    Private Sub frmProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_Clear()
            wp_Fill()
            wp_AddTableStyles()
            wp_FillCategory()
            grdProduct.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Loads only active categories, ordered by name, into the combo. CatName is shown and CatID is
    ''' the value stored with the product. The value compared with catIsActive comes from
    ''' ClsValueParser.BooleanValue(True).
    ''' </summary>
    Private Sub wp_FillCategory()
        Try
            Dim sw_SQL As String = " SELECT CatID,CatName FROM Category WHERE catIsActive=" & _
                                   ClsValueParser.BooleanValue(True) & " ORDER BY CatName"

            cboProCategory.DataSource = clsDataStore.Access.FillStatement(sw_SQL)
            cboProCategory.DisplayMember = "CatName"
            cboProCategory.ValueMember = "CatID"

            ' Ends with no selection, so the user must choose a category; this is the same
            ' first-then-none step wp_Clear uses.
            If cboProCategory.Items.Count > 0 Then
                cboProCategory.SelectedIndex = 0
                cboProCategory.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

#End Region

#Region "Event Control"

    ''' <summary>
    ''' Starts a new record by clearing the form, which resets lw_ProID to 0.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded product; with lw_ProID at 0 only a warning is shown.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If lw_ProID > 0 Then
                wp_Delete()
            Else
                MsgBox("Select the Record to Delete!!!", MsgBoxStyle.Exclamation, "Xplore")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Any cell click reloads from the current row. The form is cleared first so stale fields and
    ''' file objects are dropped, then the id is read from column 0 and the product loaded.
    ''' </summary>
    Private Sub grdProduct_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProduct.CellClick
        Try
            If grdProduct.RowCount > 0 Then
                wp_Clear()
                ' Column 0 is the hidden Pro ID column set up by wp_Fill and wp_AddTableStyles.
                lw_ProID = CInt(grdProduct.Item(0, grdProduct.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Same reset as frmProduct_FormClosing; repeating the two assignments changes nothing further.
    ''' </summary>
    Private Sub frmProduct_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            lw_ProID = 0
            ObjectForm.ObjFrmProduct = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the full product list with the same query as wp_Fill. It resets the search box to
    ''' its placeholder with Tag 0, so a later search does nothing until the box is focused again.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Dim sw_SQL As String
        Try
            Me.Cursor = Cursors.WaitCursor
            sw_SQL = " SELECT ProID as [Pro ID],ProName as [Product],ProPrice as [Price] FROM Product " & _
                     " ORDER BY ProName"
            grdProduct.DataSource = clsDataStore.Access.FillStatement(sw_SQL)

            txtSProName.Text = sw_SearchText
            txtSProName.Tag = 0
            txtSProName.Font = New Font(txtSProName.Font, FontStyle.Italic)
            txtSProName.ForeColor = Color.Gray

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            sw_SQL = Nothing
        End Try
    End Sub

    Private Sub grdProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdProduct.KeyUp
        Try
            If grdProduct.RowCount > 0 Then
                ' Any key released in the grid clears the previous product, keeping the focus on
                ' the grid, and reloads the product on the current row, so arrow keys move through
                ' records.
                wp_Clear()
                grdProduct.Focus()
                ' Column 0 holds the hidden product id of the current row.
                lw_ProID = CInt(grdProduct.Item(0, grdProduct.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Accepts a path by its extension alone, compared in lower case: photo.JPG gives .jpg and
    ''' passes, while photo.gif and a name with no extension fail. The file's content is not read.
    ''' If an exception is caught, the message is shown and the result is False.
    ''' </summary>
    Public Function wf_IsImageFile(ByVal filename As String) As Boolean
        Try
            Dim extension As String =
                System.IO.Path.GetExtension(filename).ToLowerInvariant()

            Select Case extension
                Case ".jpg", ".jpeg", ".png", ".bmp"
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function

    ''' <summary>
    ''' Lets the user pick the first picture. A valid image is shown in the first picture box and
    ''' handed to the first file object with ChangeFile, to be saved with the next add or edit. A
    ''' cancelled dialog leaves FileName empty, so nothing changes. The cursor is restored after the
    ''' Try block, so it resets whether or not an error was caught.
    ''' </summary>
    Private Sub btnAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd1.Click
        Dim sw_File As String
        Dim obj_OpenFile As OpenFileDialog
        Try
            Me.Cursor = Cursors.WaitCursor
            obj_OpenFile = New OpenFileDialog()
            ' This filter lists only image types, while the second and third slots also offer All
            ' Files; there wf_IsImageFile keeps other types out.
            obj_OpenFile.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            obj_OpenFile.ShowDialog()
            If obj_OpenFile.FileName <> "" Then
                sw_File = obj_OpenFile.FileName
                If wf_IsImageFile(sw_File) = True Then
                    picPromage1.ImageLocation = sw_File
                    ' Only the file object learns of the new file here; the row's picture column
                    ' changes when the product is next saved.
                    ow_DMSFile1.ChangeFile(sw_File)
                Else
                    MsgBox("Invalid File Format" & vbCrLf & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Removes the first picture from the form and calls DeleteFile on its file object. The picture
    ''' column in the row is emptied only on the next save, when wp_Add or wp_Edit reads the empty
    ''' ImageLocation. An empty slot just shows a warning.
    ''' </summary>
    Private Sub btnRemove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove1.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picPromage1.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picPromage1.ImageLocation = ""
                ow_DMSFile1.DeleteFile()
                ' Set after ImageLocation is cleared, so the placeholder shows while ImageLocation
                ' stays empty, which is how the save methods treat the slot as having no picture.
                picPromage1.Image = My.Resources.Resources.No_Image1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The first focus while the placeholder shows (Tag 0) empties the box, sets Tag to 1 and
    ''' switches to regular black text. Later focus events keep what the user typed.
    ''' </summary>
    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSProName.GotFocus
        Try
            If txtSProName.Tag = 0 Then
                txtSProName.Text = ""
                txtSProName.Tag = 1
                txtSProName.Font = New Font(txtSProName.Font, FontStyle.Regular)
                txtSProName.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Searches product names and binds the result to the grid, but only when the box holds user
    ''' text (Tag 1); while the placeholder shows, nothing happens. An empty box gives the base
    ''' query with no condition, listing every product. Text that HasSpecialChr flags is refused,
    ''' with an error shown on the toolstrip.
    ''' </summary>
    Private Sub wp_Search()
        Dim obj_Search As New ClsConditionBuilder
        Dim sw_SQL As String
        Try
            Me.Cursor = Cursors.WaitCursor

            If txtSProName.Tag = 1 Then
                sw_SQL = "SELECT ProID as [Pro ID],ProName as [Product],ProPrice as [Price] FROM Product "
                obj_Search.BaseQuery = sw_SQL

                If txtSProName.Text <> "" Then
                    If HasSpecialChr(txtSProName.Text) Then
                        ' The search stops here with the grid unchanged; the Finally block still
                        ' restores the cursor.
                        errProvider.SetError(TlStrip, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Exit Sub
                    Else
                        errProvider.SetError(TlStrip, "")
                    End If
                    ' Adds a Contains condition on ProName through ClsConditionBuilder, with
                    ' quotes in the value doubled. GetQuery below combines this condition with
                    ' BaseQuery.
                    obj_Search.Add("ProName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSProName.Text.Replace("'", "''"), Nothing, True)
                Else
                    errProvider.SetError(TlStrip, "")
                End If

                sw_SQL = obj_Search.GetQuery

                ' The ordering is appended after GetQuery so it follows any WHERE condition.
                sw_SQL += " ORDER BY ProName "
                wp_FillSearchData(sw_SQL)
            End If

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            sw_SQL = Nothing
            obj_Search = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtSProName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSProName.KeyDown
        If e.KeyCode = Keys.Return Then
            wp_Search()
        End If
    End Sub

    ''' <summary>
    ''' Same as btnAdd1_Click for the second slot. Its filter also offers All Files, so
    ''' wf_IsImageFile is the check that rejects other file types.
    ''' </summary>
    Private Sub btnAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd2.Click
        Dim sw_File As String
        Dim obj_OpenFile As OpenFileDialog
        Try
            Me.Cursor = Cursors.WaitCursor
            obj_OpenFile = New OpenFileDialog()
            obj_OpenFile.Filter = "Image Files (*.png *.jpg *.bmp) |*.png; *.jpg; *.bmp|All Files(*.*) |*.*"
            obj_OpenFile.ShowDialog()
            If obj_OpenFile.FileName <> "" Then
                sw_File = obj_OpenFile.FileName
                If wf_IsImageFile(sw_File) = True Then
                    picPromage2.ImageLocation = sw_File
                    ow_DMSFile2.ChangeFile(sw_File)
                Else
                    MsgBox("Invalid File Format" & vbCrLf & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same as btnAdd2_Click for the third slot and picPromage3.
    ''' </summary>
    Private Sub btnAdd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd3.Click
        Dim sw_File As String
        Dim obj_OpenFile As OpenFileDialog
        Try
            Me.Cursor = Cursors.WaitCursor
            obj_OpenFile = New OpenFileDialog()
            obj_OpenFile.Filter = "Image Files (*.png *.jpg *.bmp) |*.png; *.jpg; *.bmp|All Files(*.*) |*.*"
            obj_OpenFile.ShowDialog()
            If obj_OpenFile.FileName <> "" Then
                sw_File = obj_OpenFile.FileName
                If wf_IsImageFile(sw_File) = True Then
                    picPromage3.ImageLocation = sw_File
                    ow_DMSFile3.ChangeFile(sw_File)
                Else
                    MsgBox("Invalid File Format" & vbCrLf & "Please Select Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same as btnRemove1_Click for the second slot; the stored file name is cleared on the next
    ''' save.
    ''' </summary>
    Private Sub btnRemove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove2.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picPromage2.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picPromage2.ImageLocation = ""
                ow_DMSFile2.DeleteFile()
                picPromage2.Image = My.Resources.Resources.No_Image1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same as btnRemove1_Click for the third slot and picPromage3.
    ''' </summary>
    Private Sub btnRemove3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove3.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If picPromage3.ImageLocation = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picPromage3.ImageLocation = ""
                ow_DMSFile3.DeleteFile()
                picPromage3.Image = My.Resources.Resources.No_Image1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the category form inside the main MDI window, or focuses it when the shared reference
    ''' shows it is already open.
    ''' </summary>
    Private Sub btnAddCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCategory.Click
        Try
            If IsNothing(ObjectForm.ObjFrmCategory) Then
                ObjectForm.ObjFrmCategory = New frmCategory
                ObjectForm.ObjFrmCategory.MdiParent = ow_Main
                ObjectForm.ObjFrmCategory.Show()
            Else
                ObjectForm.ObjFrmCategory.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the category list, for example after categories were added in the category form.
    ''' wp_FillCategory leaves no category selected afterwards.
    ''' </summary>
    Private Sub btnRefreshCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCat.Click
        Try
            wp_FillCategory()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' Left empty; grid clicks are handled in grdProduct_CellClick.
    ''' </summary>
    Private Sub grdProduct_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProduct.CellContentClick

    End Sub

#End Region
End Class
