' Maintains category records: a grid lists every category, picking a row loads it into the edit
' fields, and Save either inserts or updates depending on lw_CatID. lw_CatID is the state the
' methods share. The grid's click and key-up handlers set it from column 0, and wp_Clear and the
' closing handlers reset it to 0, which means a new record. ow_DMSFile carries the image picked or
' removed for the current record, is replaced in wp_Clear, and receives the record ID through Save
' after an insert, update or delete. Deleting a category also deletes its products inside one
' transaction and then handles each product's three image files. The search box shows gray italic
' placeholder text and builds a filtered query through ClsConditionBuilder.
Option Explicit On

Imports System.IO

Public Class frmCategory
    Implements IMaster

#Region "Variables Declaration"
    ''' <summary>
    ''' ID of the record loaded in the edit fields, with 0 meaning a new record. wp_Save sends 0 to
    ''' wp_Add and any other value to wp_Edit. wf_DuplicateName leaves out this ID, so saving a
    ''' record under its own unchanged name is not counted as a duplicate.
    ''' </summary>
    Private lw_CatID As Long = 0
    ''' <summary>
    ''' Image handler for the current record. wp_Clear creates a fresh instance, so Load calls
    ''' wp_Clear before btnAdd, btnRemove, wp_Retrieve or the save methods can use it.
    ''' </summary>
    Private ow_DMSFile As ClsDMSFile
    ''' <summary>
    ''' Placeholder text for the search box, with two leading spaces. While it is shown,
    ''' txtSCatName.Tag is 0. Once the user has focused the box, Tag is 1, and only then does
    ''' wp_Search run a query.
    ''' </summary>
    Private sw_SearchText As String = Space(2) & "Search Category Name"
    ''' <summary>
    ''' Returns False when the trimmed name is empty or when wf_DuplicateName finds another row with
    ''' the same name. In either case it sets the error icon on txtCatName and moves focus there.
    ''' The Long count from wf_DuplicateName is read as a Boolean, so any non-zero count means a
    ''' duplicate. If an exception occurs, the message is shown and the function returns whatever
    ''' value was set before the failure.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to check field validations
        '   Parameters      :   Nil
        '   Returns         :   True if Input fields are proper else false
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            Dim ls_CatName As String
            wf_Isvalid = True
            ' The text is trimmed so that a name of only spaces counts as empty here.
            ls_CatName = Trim(txtCatName.Text)
            If ls_CatName = "" Then
                wf_Isvalid = False
                errProvider.SetError(txtCatName, "Please enter a Category Name")
                txtCatName.Focus()
            Else
                errProvider.SetError(txtCatName, "")
            End If
            ' The untrimmed text is tested here, but the duplicate query trims the name itself
            ' before comparing.
            If txtCatName.Text <> "" Then
                If wf_DuplicateName() Then
                    wf_Isvalid = False
                    errProvider.SetError(txtCatName, "Category Name Already Exists")
                    txtCatName.Focus()
                Else
                    errProvider.SetError(txtCatName, "")
                End If
            End If
            ' If either check failed, Exit Try leaves the result at False. Otherwise the function
            ' ends with True.
            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Try
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Function

    ''' <summary>
    ''' Inserts a row with the name, the image file name without its folder, and the active flag.
    ''' The value returned by InsertStatement becomes lw_CatID, and ow_DMSFile.Save needs that ID,
    ''' so Save must run after the insert. The grid is then refreshed, and wp_Clear returns the form
    ''' to new-record mode with lw_CatID at 0.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to add Category record to database
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   05-Apr-2017
        '-----------------------------------------------------------------------
        Dim ls_PicPath As String = ""
        Dim ls_CatName As String = ""
        Dim ls_ImagePath As String = ""
        Try
            If txtCatName.Text = "" Then
                ls_CatName = ""
            Else
                ' Single quotes are doubled so the name can sit inside a SQL string literal. For
                ' example, O'Neil becomes O''Neil.
                ls_CatName = Trim(txtCatName.Text.Replace("'", "''"))
            End If
            ls_ImagePath = picCatImage.ImageLocation
            ' Only the file name is stored. For example, C:\pics\fruit.png is stored as fruit.png.
            ' When no image is set, wp_Clear or btnRemove has left ImageLocation as "", so the
            ' stored path stays "".
            If ls_ImagePath <> "" Then ls_PicPath = Path.GetFileName(ls_ImagePath)
            ' CInt of the CheckState gives 1 for Checked and 0 for Unchecked, and that number is
            ' written as a quoted value.
            lw_CatID = clsDataStore.Access.InsertStatement(" INSERT INTO Category(CatName,CatImagePath,catIsActive)  VALUES('" & ls_CatName & "', '" & ls_PicPath.Replace("'", "''") _
                                        & "'" & ",'" & CInt(chkIsActive.CheckState) & "')")
            ow_DMSFile.Save("Category", lw_CatID)
            MsgBox("Record Saved !", MsgBoxStyle.Information, "Xplore")
            ' The grid is refilled before clearing so the new row shows up. Clearing then resets
            ' lw_CatID so the next Save inserts again.
            Me.wp_Fill()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into new-record mode. It blanks the fields, sets lw_CatID to 0, restores the
    ''' search placeholder and replaces ow_DMSFile, which drops any image change not yet saved. It
    ''' is called on Load, on New, after each save or delete, and before each grid selection is
    ''' loaded.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        '-----------------------------------------------------------------------
        '   Purpose         :   Clear Screen Function
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            ' ImageLocation is cleared as well as the shown image, because wp_Add and wp_Edit read
            ' ImageLocation to decide which image name to store.
            picCatImage.ImageLocation = ""
            picCatImage.Image = My.Resources.Resources.No_Image1
            lblDisplay.Text = ""
            txtCatName.Text = ""
            txtSCatName.Text = sw_SearchText
            ' Tag 0 marks the placeholder as showing. GotFocus clears it, and wp_Search skips the
            ' query while it is showing.
            txtSCatName.Tag = 0
            txtSCatName.Font = New Font(txtSCatName.Font, FontStyle.Italic)
            txtSCatName.ForeColor = Color.Gray
            lw_CatID = 0
            chkIsActive.Checked = True
            errProvider.SetError(txtCatName, "")
            txtCatName.Focus()
            ' A new handler is created so that image changes made for the previous record do not
            ' carry over to the next one.
            ow_DMSFile = Nothing
            ow_DMSFile = New ClsDMSFile
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the category row and every product with the same CatID through Tr1, then handles the
    ''' image files. The category's own file is handled through ow_DMSFile, which wp_Retrieve
    ''' loaded. Each product's files are handled through a new ClsDMSFile per image column. If any
    ''' step throws, RollbackTransaction is called and the message is shown. btnDelete_Click only
    ''' calls this method when lw_CatID is above 0.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to Delete Category data from Database
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '            Note   :   User Can Delete only When he retrieve Data.
        '-----------------------------------------------------------------------
        Dim lw_DltResult As Integer
        Dim lw_DltResultProduct As Integer
        Dim ls_SQL As String
        Dim Tr1 As New clsDataStore.Access.Transaction
        Dim Dt_Product As New DataTable
        Dim ow_DMSFile1, ow_DMSFile2, ow_DMSFile3 As ClsDMSFile
        Try
            Tr1.BeginTransaction()
            ls_SQL = "DELETE FROM Category WHERE CatID=" & lw_CatID
            lw_DltResult = Tr1.DeleteStatement(ls_SQL)
            ls_SQL = "SELECT ProID,proImage1,proImage2,proImage3 FROM Product WHERE CatID=" & lw_CatID
            ' Products are read through FillStatement before their delete runs, so their IDs and
            ' image names are still available for the file steps after the commit.
            Dt_Product = clsDataStore.Access.FillStatement(ls_SQL)
            ls_SQL = "DELETE FROM Product WHERE  CatID=" & lw_CatID
            lw_DltResultProduct = Tr1.DeleteStatement(ls_SQL)
            ' The commit comes before any file is touched. The file steps below then run against
            ' rows that are already deleted.
            Tr1.CommitTransaction()
            ow_DMSFile.DeleteFile()
            ow_DMSFile.Save("Category", lw_CatID)
            ' Each product has three image columns, handled the same way. A null column is passed
            ' to RetrieveFile as "", and ProID is converted to Long for the lookup.
            For Each dr As DataRow In Dt_Product.Rows
                ow_DMSFile1 = New ClsDMSFile
                ow_DMSFile1.RetrieveFile(IIf(IsDBNull(dr.Item("proImage1")), "", dr.Item("proImage1")), "Product", CLng(dr.Item("ProID")))
                ow_DMSFile1.DeleteFile()
                ow_DMSFile1.Save("Product", dr.Item("ProID"))
                ow_DMSFile1 = Nothing

                ow_DMSFile2 = New ClsDMSFile
                ow_DMSFile2.RetrieveFile(IIf(IsDBNull(dr.Item("proImage2")), "", dr.Item("proImage2")), "Product", CLng(dr.Item("ProID")))
                ow_DMSFile2.DeleteFile()
                ow_DMSFile2.Save("Product", dr.Item("ProID"))
                ow_DMSFile2 = Nothing

                ow_DMSFile3 = New ClsDMSFile
                ow_DMSFile3.RetrieveFile(IIf(IsDBNull(dr.Item("proImage3")), "", dr.Item("proImage3")), "Product", CLng(dr.Item("ProID")))
                ow_DMSFile3.DeleteFile()
                ow_DMSFile3.Save("Product", dr.Item("ProID"))
                ow_DMSFile3 = Nothing
            Next
            MsgBox("Record Deleted Succesfully.", MsgBoxStyle.Information)
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            Tr1.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Updates the row for lw_CatID with the name, the image file name and the active flag. Then
    ''' ow_DMSFile.Save applies any image picked or removed since the record was loaded. An empty
    ''' name is written as "", although wp_Save only calls this method after wf_Isvalid has passed.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to Update Category record in database
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   05-Apr-2017
        '-----------------------------------------------------------------------
        Dim ls_ImagePath As String = ""
        Dim ls_CatName As String = ""
        Dim ls_UpdDetails As String = ""
        Try
            If Not txtCatName.Text = "" Then ls_CatName = Trim(txtCatName.Text.Replace("'", "''"))
            ls_ImagePath = picCatImage.ImageLocation
            ' After wp_Retrieve, ImageLocation holds the path returned by RetrieveFile, so
            ' GetFileName gives back the stored name. After btnAdd, it gives the newly picked
            ' file's name, and after btnRemove it is "", which clears the stored path.
            If ls_ImagePath <> "" Then ls_UpdDetails = Path.GetFileName(ls_ImagePath)
            clsDataStore.Access.UpdateStatement(" UPDATE Category SET  CatName = '" & ls_CatName & "', catImagePath ='" & ls_UpdDetails.Replace("'", "''") _
                        & "', catIsActive = '" & CInt(chkIsActive.CheckState) & "' WHERE CatID = " & lw_CatID)
            ow_DMSFile.Save("Category", lw_CatID)
            MsgBox("Record Saved !", MsgBoxStyle.Information, "Xplore")
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to ID and name sorted by name, replacing any search result. Column 0 holds
    ''' the ID, which wp_AddTableStyles hides and which CellClick and KeyUp read.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to fill data into Category data grid
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Dim ls_Sql As String
        Try
            ls_Sql = " SELECT CatID as [Cat ID],catName as [Category] FROM Category  ORDER BY CatName"
            grdCategory.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row for lw_CatID into the name box, the display label, the active check box and
    ''' the picture box. If no row matches, the fields keep the blank state left by wp_Clear. The
    ''' Finally block disposes the table and restores the cursor on both success and error.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to Retrieve Category data into controls for updation
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Dim ls_SQL As String
        Dim ls_Path As String
        Dim Dt_Retrieve As New DataTable
        Dim lb_IsActive As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_SQL = " SELECT * FROM Category WHERE CatID=" & lw_CatID
            Dt_Retrieve = clsDataStore.Access.FillStatement(ls_SQL)
            If Dt_Retrieve.Rows.Count > 0 Then
                txtCatName.Text = CStr(IIf(IsDBNull(Dt_Retrieve.Rows(0).Item("catName")), "", Dt_Retrieve.Rows(0).Item("catName")))
                ' Names longer than 20 characters are shortened for the label. For example, a
                ' 25-character name shows its first 15 characters plus "...", 18 characters in
                ' all. A name of up to 20 characters is shown whole.
                If txtCatName.Text.Length > 20 Then
                    lblDisplay.Text = Mid(CStr(Dt_Retrieve.Rows(0).Item("catName")), 1, 15)
                    lblDisplay.Text = lblDisplay.Text & "..."
                Else
                    lblDisplay.Text = CStr(Dt_Retrieve.Rows(0).Item("catName"))
                End If
                ' A null active flag is treated as inactive, which leaves the check box unchecked.
                lb_IsActive = CBool(IIf(IsDBNull(Dt_Retrieve.Rows(0).Item("catIsActive")), False, Dt_Retrieve.Rows(0).Item("catIsActive")))
                If lb_IsActive = False Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = True
                End If
                ' The image is loaded only when the column is neither null nor empty. The path
                ' returned by RetrieveFile becomes ImageLocation, which wp_Edit later reads back.
                If Not IsDBNull(Dt_Retrieve.Rows(0).Item("catImagePath")) Then
                    If Dt_Retrieve.Rows(0).Item("catImagePath") <> "" Then
                        ls_Path = ow_DMSFile.RetrieveFile(CStr(Dt_Retrieve.Rows(0).Item("catImagePath")), "Category", lw_CatID)
                        picCatImage.ImageLocation = ls_Path
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            Dt_Retrieve.Dispose()
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub


    ''' <summary>
    ''' Counts rows whose name equals the trimmed text box name, leaving out the row with ID
    ''' lw_CatID, and returns the count. For example, when editing ID 5 named Fruit and no other row
    ''' is named Fruit, the count is 0. On a query error it shows the message and returns 0.
    ''' </summary>
    Private Function wf_DuplicateName() As Long
        '-----------------------------------------------------------------------
        '   Purpose         :   Function to check duplicate Category name.
        '   Parameters      :   Nil
        '   Returns         :   True if Category Name is Found in Database, else false
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Dim ls_Sql As String
        Try
            ls_Sql = "SELECT COUNT(1) FROM Category WHERE  catName ='" & Trim(txtCatName.Text.Replace("'", "''")) & "'And CatID <> " & lw_CatID
            Return CLng(clsDataStore.Access.GetSingleValue(ls_Sql))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wf_DuplicateName()")
            Exit Try
        Finally
            ls_Sql = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Styles the two columns that wp_Fill binds, hiding the ID column and making the name column
    ''' wide and read-only. Load calls it after wp_Fill, because the Columns indexes only exist once
    ''' the grid is bound. The grid width is set to the form width minus 150.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        '------------------------------------------------------------------------------------
        '   Purpose         :   Sets the table column style and header style for 
        '                       Category Datagrid.
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '------------------------------------------------------------------------------------
        Try
            With Me.grdCategory
                .Width = Me.Width - 150
                .Columns(0).HeaderText = "Cat ID"
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Category"
                .Columns(1).Width = 1000
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Decides between insert and update, with a limit check first. When lg_LicenseType is 0 and
    ''' the form is in new-record mode, it counts all categories. If the count has reached
    ''' gi_CatDataLock, it offers to open a mail link and returns without saving. For example, with
    ''' a limit of 10 and 10 rows, a new record is refused, but editing an existing one skips the
    ''' count.
    ''' </summary>
    Private Sub wp_Save()
        '-----------------------------------------------------------------------
        '   Purpose         :   Save Button Function
        '                       Acts as a Control Break between Adding and Updating data
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------

        Dim lw_TotCount As Long
        Dim ls_Sql As String
        Dim ls_URL As String
        Dim li_Select As Long
        Try
            If lg_LicenseType = 0 And lw_CatID = 0 Then
                ls_Sql = "SELECT COUNT(1) FROM Category"
                lw_TotCount = CLng(clsDataStore.Access.GetSingleValue(ls_Sql))
                If lw_TotCount >= modLogin.gi_CatDataLock Then
                    li_Select = CInt(MsgBox("You have reached the maximum limit of " & CStr(gi_CatDataLock) & " trial entries." & vbCrLf & _
                    "If you wish to purchase Xplore kindly mail us at sales@vendor.example" & vbCrLf & vbCrLf & _
                    "Do you wish to mail now ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Xplore"))
                    ' MsgBox returns vbYes only when the user chooses Yes, and only then is the
                    ' mail link opened.
                    If li_Select = vbYes Then
                        ' The mailto link's subject includes the edition text from
                        ' BasCommon.Product_Edition.
                        ls_URL = "mailto:sales@vendor.example?subject=Intersted to buy Xplore" & BasCommon.Product_Edition & " Edition"
                        Cursor = Cursors.WaitCursor
                        Me.wp_ProcessInfo(CStr(ls_URL))
                        Cursor = Cursors.Arrow
                    End If
                    Exit Sub
                End If
            End If

            ' Validation runs before the branch. lw_CatID at 0 means insert; any other value
            ' updates that ID.
            If Me.wf_Isvalid Then
                If lw_CatID = 0 Then
                    Me.wp_Add()
                Else
                    Me.wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub


    ''' <summary>
    ''' Opens the given string through the shell, so a mailto link goes to the system's mail
    ''' handler. Process.Start can return Nothing when no new process is started, which is why
    ''' Dispose is called through the null-conditional operator.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Dim info_Start As ProcessStartInfo
        Try
            info_Start = New ProcessStartInfo()
            info_Start.FileName = ProcessName
            info_Start.UseShellExecute = True
            info_Start.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(info_Start)?.Dispose()
            info_Start = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the search data.
    ''' </summary>
    ''' <param name="SQL">The SQL.</param>
    ''' <remarks></remarks>
    Private Sub wp_FillSearchData(ByVal SQL As String)
        ''Purpose :  Refreshes the data grid
        Dim Dt_Tgrid As New DataTable()
        Try
            ' Fills a new table through the FillStatement overload that takes the target table,
            ' then binds that table to the grid. Setting the local variable to Nothing afterwards
            ' does not unbind the grid.
            clsDataStore.Access.FillStatement(SQL, Dt_Tgrid)
            grdCategory.DataSource = Dt_Tgrid
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            Dt_Tgrid = Nothing
        End Try
    End Sub

    Private Sub wp_SetBackColor()
        '----------------------------------------------------------------------------------
        '   Purpose : Function to set the BackColor of few controls to particular color.
        '   Date    : 08-March-2011
        '----------------------------------------------------------------------------------
        Try
            ' Applies the shared gc_BackColor to the form and its tool strip.
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmCategory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '-----------------------------------------------------------------------
        '   Purpose         :   Close Form For Category
        '   Parameters      :   sender as system.object,ByVal e As system.windows.forms.formclosingeventargs
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            ' Resets the loaded ID and clears the reference held in ObjectForm.ObjFrmCategory when
            ' the form closes. frmCategory_Closing does the same work.
            lw_CatID = 0
            ObjectForm.ObjFrmCategory = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' The order of calls matters. wp_Clear creates ow_DMSFile and sets up the placeholder, wp_Fill
    ''' binds the grid, and the styles need the bound columns. ClearSelection leaves no row
    ''' highlighted while the form is in new-record mode.
    ''' </summary>
    Private Sub frmCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '-----------------------------------------------------------------------
        '   Purpose         :   Form Load Events For Cteagory Form
        '   Parameters      :   Nil
        '                       
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_Clear()
            wp_Fill()
            wp_AddTableStyles()
            grdCategory.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   Clear Screen Function
        '   Parameters      :   Nil
        '                       
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            ' Returns the form to new-record mode, so the next Save inserts.
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   Save Form For Category
        '   Parameters      :   Nil
        '                       
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            ' All saving goes through wp_Save, which applies the limit check and validation before
            ' inserting or updating.
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   Delete record Form For Category
        '   Parameters      :   Nil
        '                       
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            ' Deleting is allowed only when a record has been loaded from the grid. The
            ' confirmation warns that the category's products are deleted as well.
            If lw_CatID > 0 Then
                If MessageBox.Show("Are you sure you want to Delete this Record ?" & vbCrLf & _
                                    "Product for Selected Category would also get Deleted" & vbCrLf & _
                                    "Kindly Click Yes to Continue", "About To Delete the Record", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    wp_Delete()
                End If
            Else
                MsgBox("Select the Record to Delete!!!", MsgBoxStyle.Exclamation, "Xplore")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   Close Form For Category
        '   Parameters      :   Nil
        '                       
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            ' Closing the form raises the closing handlers, which reset lw_CatID and the shared
            ' form reference.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record on the current row. wp_Clear must run before lw_CatID is set, because it
    ''' resets lw_CatID to 0 and replaces ow_DMSFile, which wp_Retrieve then uses. The ID comes from
    ''' hidden column 0 of the current row.
    ''' </summary>
    Private Sub grdCategory_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCategory.CellClick
        '-----------------------------------------------------------------------
        '   Purpose         :   Cell Click Event for Data grid.
        '                       Retrive details corresponds to selected row
        '   Parameters      :   Sender as Object,e as system.Windows.Forms.mouseEventArgs
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            If Me.grdCategory.RowCount > 0 Then
                wp_Clear()
                lw_CatID = CInt(grdCategory.Item(0, grdCategory.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")

        End Try
    End Sub

    ''' <summary>
    ''' Does the same cleanup as frmCategory_FormClosing, resetting the ID and clearing the
    ''' reference in ObjectForm.ObjFrmCategory.
    ''' </summary>
    Private Sub frmCategory_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        '-----------------------------------------------------------------------
        '   Purpose         :   Form Close event Function
        '                       Release resources/variables
        '   Parameters      :   e as system.componentModel.canceleventargs
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            lw_CatID = 0
            ObjectForm.ObjFrmCategory = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the full list with the same query as wp_Fill and puts the search placeholder back
    ''' with Tag 0. The edit fields and lw_CatID are left unchanged, so a loaded record stays in
    ''' edit mode.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        '------------------------------------------------------
        '   Purpose         :   To fill the data of Datagird to its original state
        'Parameter     :   sw_sender - Sender object,sw_e - System Event Args
        '   Returns         :   Nil
        '   Date            :   12-July-2010
        '------------------------------------------------------
        Dim ls_SQL As String
        Try
            Me.Cursor = Cursors.WaitCursor
            ls_SQL = " SELECT CatID as [Cat ID],catName as [Category] FROM Category  ORDER BY CatName"
            grdCategory.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            txtSCatName.Text = sw_SearchText
            txtSCatName.Tag = 0
            txtSCatName.Font = New Font(txtSCatName.Font, FontStyle.Italic)
            txtSCatName.ForeColor = Color.Gray
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
            Exit Try
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every key release in the grid, so moving with arrow keys reloads the record for the
    ''' new current row.
    ''' </summary>
    Private Sub grdCategory_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCategory.KeyUp
        '-----------------------------------------------------------------------
        '   Purpose         :   Key Up Event for Data grid.
        '                       Retrive details corresponds to selected row
        '   Parameters      :   Sender as Object,e as system.Windows.Forms.keyEventArgs
        '   Returns         :   Nil
        '   Date            :   08-March-2011
        '-----------------------------------------------------------------------
        Try
            If Me.grdCategory.RowCount > 0 Then
                ' Clears the previous record, keeping the focus on the grid, then reads the hidden
                ' ID from column 0 of the current row and reloads the fields as the user moves
                ' with the keyboard.
                wp_Clear()
                grdCategory.Focus()
                lw_CatID = CInt(grdCategory.Item(0, grdCategory.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an image. If the dialog is cancelled, FileName stays "" and nothing
    ''' changes. The extension is checked again with wf_IsImageFile, because a typed name can get
    ''' past the dialog filter. The chosen file goes to ow_DMSFile.ChangeFile, and ow_DMSFile.Save
    ''' in wp_Add or wp_Edit later receives the record ID. wp_Clear drops the choice if the form is
    ''' reset first.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   To add the pic into the pictureBox control
        'Parameter     :   sw_sender - Sender object,sw_e - System Event Args
        '   Returns         :   Nil
        '   Date            :   12-April-2011
        '-----------------------------------------------------------------------
        Dim op_OpenDialog As OpenFileDialog
        Dim ls_FileName As String
        Try
            Me.Cursor = Cursors.WaitCursor
            op_OpenDialog = New OpenFileDialog
            op_OpenDialog.Filter = "Image Files (*.png *.jpg *.jpeg *.bmp) |*.png; *.jpg; *.jpeg; *.bmp"
            op_OpenDialog.ShowDialog()
            If Not op_OpenDialog.FileName = "" Then
                ls_FileName = op_OpenDialog.FileName
                If wf_IsImageFile(ls_FileName) Then
                    picCatImage.ImageLocation = ls_FileName
                    ' ImageLocation and the handler are both updated, because the save methods
                    ' store the name from ImageLocation while the file goes through ow_DMSFile.
                    ow_DMSFile.ChangeFile(ls_FileName)
                Else
                    MsgBox("Invalid File Format" & vbCrLf & "Please Valid Image File", MsgBoxStyle.Critical, "Xplore")
                End If
            End If
            op_OpenDialog.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Removes the current image. An empty ImageLocation means there is none, so only a notice is
    ''' shown. Otherwise ImageLocation is cleared so the next save stores an empty path, DeleteFile
    ''' is called on the handler, and the default picture is shown.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   To remove the pic from the pictureBox control
        'Parameter     :   sw_sender - Sender object,sw_e - System Event Args
        '   Returns         :   Nil
        '   Date            :   12-April-2011
        '-----------------------------------------------------------------------
        Dim ls_FileName As String
        Try
            Me.Cursor = Cursors.WaitCursor
            ls_FileName = picCatImage.ImageLocation
            If ls_FileName = "" Then
                MsgBox(" File Not Found", MsgBoxStyle.Exclamation, "Xplore")
            Else
                picCatImage.ImageLocation = ""
                ow_DMSFile.DeleteFile()
                picCatImage.Image = My.Resources.Resources.No_Image1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checks the file extension without regard to case. For example, Photo.JPG gives .jpg and
    ''' returns True, photo.gif returns False, and a name with no extension gives "" and returns
    ''' False.
    ''' </summary>
    Public Function wf_IsImageFile(ByVal filename As String) As Boolean
        '------------------------------------------------------
        '   Purpose         :   Function to evaluate if the file is an image
        '   Date            :   12-Apr-2011
        '------------------------------------------------------
        Dim ls_ext As String
        Try
            ls_ext = Path.GetExtension(filename).ToLowerInvariant()
            If ls_ext = ".jpg" Or ls_ext = ".jpeg" Or ls_ext = ".png" Or ls_ext = ".bmp" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
            Exit Try
        End Try
    End Function

    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSCatName.GotFocus
        '------------------------------------------------------------------------------------------
        '   Purpose         :   Set the Style and proper for a textBox.
        '   Parameters      :   Sender - Sender Object,e - System Event Args 
        '   Date            :   12-July-2010
        '-----------------------------------------------------------------------------------------
        Try
            ' Only the first focus after the placeholder is shown clears it and sets Tag to 1.
            ' Later focus events keep what the user typed.
            If txtSCatName.Tag = 0 Then
                txtSCatName.Text = ""
                txtSCatName.Tag = 1
                txtSCatName.Font = New Font(txtSCatName.Font, FontStyle.Regular)
                txtSCatName.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        '-----------------------------------------------------------------------
        '   Purpose         :   Calling function to Search the data from Datagrid.
        '                       
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   03-Apr-2017
        '------------------------------------------------------------------------
        Try
            Me.wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    ''' <summary>
    ''' Runs only when Tag is 1, so while the placeholder is shown nothing happens. An empty search
    ''' box lists all categories. Text rejected by BasCommon.HasSpecialChr puts an error on the tool
    ''' strip and skips the query. Any other text adds a Contains condition on CatName with quotes
    ''' doubled.
    ''' </summary>
    Private Sub wp_Search()
        '-----------------------------------------------------------------------
        '   Purpose         :   To Search the data from Datagrid.
        '                       
        '   Parameters      :   Nil
        '   Returns         :   Nil
        '   Date            :   03-Apr-2017
        '-----------------------------------------------------------------------
        Dim ls_SQL As String
        Dim CondtBuilder As New ClsConditionBuilder
        Try
            Me.Cursor = Cursors.WaitCursor
            If txtSCatName.Tag = 1 Then
                ls_SQL = "SELECT CatID as [Cat ID],catName as [Category]  FROM Category "
                CondtBuilder.BaseQuery = ls_SQL
                If Not txtSCatName.Text = "" Then
                    If BasCommon.HasSpecialChr(txtSCatName.Text) Then
                        errProvider.SetError(TlStrip, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        ' Exit Sub still runs the Finally block, so the cursor is restored.
                        Exit Sub
                    Else
                        errProvider.SetError(TlStrip, "")
                        CondtBuilder.Add("CatName",
                                            Xplore.ClsConditionBuilder.ComparisionOperator.Contains,
                                            Xplore.ClsConditionBuilder.DataType.StringType,
                                            txtSCatName.Text.Replace("'", "''"), Nothing,
                                             True)
                    End If
                Else
                    errProvider.SetError(TlStrip, "")
                End If
                ls_SQL = CondtBuilder.GetQuery
                ' ORDER BY is appended after GetQuery so that the sort follows any condition the
                ' builder added.
                ls_SQL += " ORDER BY CatName "
                wp_FillSearchData(ls_SQL)
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            ls_SQL = Nothing
            CondtBuilder = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub txtSCatName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSCatName.KeyDown
        'Purpose : User Wants to use Enter Key  
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the search box runs the same search as the Search button.
            wp_Search()
        End If
    End Sub

    Private Sub lblCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCat.Click

    End Sub

    Private Sub grdCategory_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCategory.CellContentClick

    End Sub

    Private Sub txtSCatName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSCatName.Click

    End Sub


#End Region

End Class
'---------------------------------------------------End of Source Code---------------------------------------------------------------------
