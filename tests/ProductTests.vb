Imports System.IO

Public Class ProductTests

    ''' <summary>
    ''' Opens the product master from the main menu as the administrator reaches it. It returns the
    ''' instance that the menu click stores in ObjectForm, so the test acts on the form the program
    ''' shows.
    ''' </summary>
    Private Shared Function OpenProducts() As frmProduct
        Click(ShowMain().tsmiProductMaster)
        Return ObjectForm.ObjFrmProduct
    End Function

    ''' <summary>
    ''' Writes a category straight into the database. The first test compares the returned value
    ''' with the product's catID, so it serves as the new category's ID.
    ''' </summary>
    Private Shared Function AddCategory(ByVal name As String) As Long
        Return clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('" & name & "')")
    End Function

    <Fact>
    Public Sub Product_AddWithDetailsAndPicturesEditAndDelete()
        TestApp.Run(
            Sub()
                Dim ll_CatID As Long = AddCategory("Tea")
                Dim lo_Form As frmProduct = OpenProducts()
                Dim ls_Pictures() As String = {NewPicture("front.png"), NewPicture("back.png"), NewPicture("box.png")}
                ' Answers are used in the order the dialogs and boxes open: the three picture
                ' paths go to the file dialogs of btnAdd1 to btnAdd3, and the OKs go to the
                ' message boxes that follow.
                Using New Answers(ls_Pictures(0), ls_Pictures(1), ls_Pictures(2), "OK", "OK", "OK")
                    Click(lo_Form.btnAdd1)
                    Click(lo_Form.btnAdd2)
                    Click(lo_Form.btnAdd3)
                    lo_Form.txtProName.Text = "Assam"
                    lo_Form.txtProCode.Text = "A1"
                    lo_Form.txtProDesc.Text = "Strong"
                    lo_Form.txtProPrice.Text = "12.5"
                    lo_Form.txtProSpPrice.Text = "10"
                    ' Index 0 is Tea, the only category in the fresh database.
                    lo_Form.cboProCategory.SelectedIndex = 0
                    lo_Form.chkOutOfStock.Checked = True
                    Click(lo_Form.btnSave)
                    Assert.Equal({"Assam"}, Listed(lo_Form.grdProduct))
                    Dim ll_ProID As Long = CLng(Sql("SELECT ProID FROM Product"))
                    ' The joined columns show how input is stored. The special price "10" comes
                    ' back as 10.0, the out-of-stock box and the active flag as 1, and the
                    ' pictures as bare file names, not paths.
                    Assert.Equal("A1|Strong|12.5|10.0|" & ll_CatID & "|1|front.png|back.png|box.png|1",
                                 Sql("SELECT proCode || '|' || proDescription || '|' || proPrice || '|' || proSpPrice || '|' || catID || '|' || proOutOfStock || '|' || proImage1 || '|' || proImage2 || '|' || proImage3 || '|' || proIsActive FROM Product"))
                    ' Pictures are copied into a folder named by the product's ID. The path is
                    ' joined with backslashes as the program joins it, and LocalPath maps it to
                    ' this system's separator for the file check.
                    Dim ls_Folder As String = ws_ApplicationPath & "\Xplore_DMS\Product\" & ll_ProID
                    Assert.True(File.Exists(LocalPath(ls_Folder & "\box.png")))

                    ' Clicking the only row loads the product back into the fields. Saving again
                    ' updates that row, so the grid still lists one name, now the new one.
                    ClickRow(lo_Form.grdProduct, 0)
                    Assert.Equal("12.5", lo_Form.txtProPrice.Text)
                    Assert.True(lo_Form.chkOutOfStock.Checked)
                    Assert.Equal("Tea", lo_Form.cboProCategory.Text)
                    ' ImageLocation holds the backslash-joined path the program builds, so it is
                    ' compared without LocalPath.
                    Assert.Equal(ls_Folder & "\back.png", lo_Form.picPromage2.ImageLocation)
                    lo_Form.txtProName.Text = "Assam Gold"
                    Click(lo_Form.btnSave)
                    Assert.Equal({"Assam Gold"}, Listed(lo_Form.grdProduct))

                    ClickRow(lo_Form.grdProduct, 0)
                    Click(lo_Form.btnDelete)
                    Assert.Empty(Listed(lo_Form.grdProduct))
                    ' Deleting removes the product's copied pictures from disk as well as its row.
                    Assert.False(File.Exists(LocalPath(ls_Folder & "\front.png")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Product_RefusesMissingNameOrCategoryAndDuplicateName()
        TestApp.Run(
            Sub()
                AddCategory("Tea")
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName) VALUES('Assam')")
                Dim lo_Form As frmProduct = OpenProducts()
                Using New Answers
                    ' Answers with no answers gives any box its first button. The empty save sets
                    ' an error on both the name and the category at once.
                    Click(lo_Form.btnSave)
                    Assert.Equal("Please enter a Product Name", lo_Form.errProvider.GetError(lo_Form.txtProName))
                    Assert.Equal("Please enter Category", lo_Form.errProvider.GetError(lo_Form.cboProCategory))
                    ' The leading space and the lowercase still match the existing 'Assam', so the
                    ' duplicate check ignores both.
                    lo_Form.txtProName.Text = " assam"
                    lo_Form.cboProCategory.SelectedIndex = 0
                    Click(lo_Form.btnSave)
                    Assert.Equal("Product Name Already Exists", lo_Form.errProvider.GetError(lo_Form.txtProName))
                End Using
                Assert.Equal(1L, Sql("SELECT COUNT(1) FROM Product"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Product_ArrowKeyLoadsTheNextProductWithoutThePreviousPictures()
        TestApp.Run(
            Sub()
                Dim ll_CatID As Long = AddCategory("Tea")
                ' Darjeeling gets no picture, so any picture name it ends up with can only come
                ' from the product loaded before it.
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, CatID) VALUES('Darjeeling', " & ll_CatID & ")")
                Dim lo_Form As frmProduct = OpenProducts()
                Using New Answers(NewPicture("front.png"), "OK", "OK")
                    Click(lo_Form.btnAdd1)
                    lo_Form.txtProName.Text = "Assam"
                    lo_Form.cboProCategory.SelectedIndex = 0
                    Click(lo_Form.btnSave)
                    ClickRow(lo_Form.grdProduct, 0)
                    ' Setting CurrentCell stands in for the move the Down key makes; the raised
                    ' KeyUp then loads the row under it.
                    lo_Form.grdProduct.CurrentCell = lo_Form.grdProduct.Rows(1).Cells(1)
                    Raise(lo_Form.grdProduct, "OnKeyUp", New KeyEventArgs(Keys.Down))
                    ' An empty ImageLocation shows the picture box was cleared rather than left
                    ' holding the previous product's picture.
                    Assert.Equal("", lo_Form.picPromage1.ImageLocation)
                    Click(lo_Form.btnSave)
                End Using
                Assert.Equal("", Sql("SELECT proImage1 FROM Product WHERE proName = 'Darjeeling'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Product_AfterASaveRefusesNewProductWithoutCategory()
        TestApp.Run(
            Sub()
                AddCategory("Tea")
                AddCategory("Dessert")
                Dim lo_Form As frmProduct = OpenProducts()
                Using New Answers
                    lo_Form.txtProName.Text = "Cake"
                    lo_Form.cboProCategory.SelectedIndex = 1
                    Click(lo_Form.btnSave)
                    lo_Form.txtProName.Text = "Mint Tea"
                    ' The second save is refused for lacking a category, so the category chosen
                    ' for Cake is not carried over. The count of 1 shows no second row was added.
                    Click(lo_Form.btnSave)
                End Using
                Assert.Equal("Please enter Category", lo_Form.errProvider.GetError(lo_Form.cboProCategory))
                Assert.Equal(1L, Sql("SELECT COUNT(1) FROM Product"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Product_TrialRefusesFiftyFirstProduct()
        TestApp.Run(
            Sub()
                AddCategory("Tea")
                ' The limit message and the final count of 50 tie gi_ProductDataLock to 50 in this
                ' setup.
                For li_Product As Integer = 1 To gi_ProductDataLock
                    clsDataStore.Access.InsertStatement("INSERT INTO Product(proName) VALUES('P" & li_Product & "')")
                Next
                Dim lo_Form As frmProduct = OpenProducts()
                lo_Form.txtProName.Text = "One more"
                lo_Form.cboProCategory.SelectedIndex = 0
                ' The limit box is answered No, and its text is read while the Answers object is
                ' still open.
                Using lo_Answers As New Answers("No")
                    Click(lo_Form.btnSave)
                    Assert.Contains("You have reached the maximum limit of 50 trial entries.", lo_Answers.Text)
                End Using
                Assert.Equal(50L, Sql("SELECT COUNT(1) FROM Product"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Product_AddCategoryShortcutThenRefreshOffersIt()
        TestApp.Run(
            Sub()
                Dim lo_Form As frmProduct = OpenProducts()
                Assert.Equal(0, lo_Form.cboProCategory.Items.Count)
                Click(lo_Form.btnAddCategory)
                Dim lo_Categories As frmCategory = ObjectForm.ObjFrmCategory
                Assert.Same(ow_Main, lo_Categories.MdiParent)
                lo_Categories.txtCatName.Text = "Coffee"
                Using New Answers("OK")
                    Click(lo_Categories.btnSave)
                End Using
                ' The combo does not pick up the new category by itself; only btnRefreshCat
                ' reloads it, after which it holds one item.
                Click(lo_Form.btnRefreshCat)
                Assert.Equal(1, lo_Form.cboProCategory.Items.Count)
                lo_Form.cboProCategory.SelectedIndex = 0
                Assert.Equal("Coffee", lo_Form.cboProCategory.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Product_SearchListsMatchesAndRejectsSpecialCharacters()
        TestApp.Run(
            Sub()
                For Each ls_Name As String In {"Assam", "Darjeeling", "Assam Gold"}
                    clsDataStore.Access.InsertStatement("INSERT INTO Product(proName) VALUES('" & ls_Name & "')")
                Next
                Dim lo_Form As frmProduct = OpenProducts()
                ' GotFocus is raised before the text is set, as a user enters the box, so anything
                ' its handler writes is replaced by the typed search.
                Raise(lo_Form.txtSProName, "OnGotFocus", EventArgs.Empty)
                lo_Form.txtSProName.Text = "assam"
                Click(lo_Form.btnSearch)
                ' The lowercase search finds both names holding Assam regardless of case and
                ' leaves out Darjeeling.
                Assert.Equal({"Assam", "Assam Gold"}, Listed(lo_Form.grdProduct))
                lo_Form.txtSProName.Text = "[a"
                Click(lo_Form.btnSearch)
                ' A search containing "[" is refused with an error on the tool strip, and the grid
                ' keeps the previous results.
                Assert.StartsWith("A search string cannot contain", lo_Form.errProvider.GetError(lo_Form.TlStrip))
                Assert.Equal({"Assam", "Assam Gold"}, Listed(lo_Form.grdProduct))
            End Sub)
    End Sub

End Class
