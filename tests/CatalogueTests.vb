Imports System.IO

Public Class CatalogueTests

    ''' <summary>
    ''' The MDI edition is set for a customer user before ow_Main is shown. From then on ow_Main is
    ''' expected to be the category catalogue and not frmMain.
    ''' </summary>
    Private Shared Function ShowCatalogue() As frmBrowseCategory
        wp_SetMDIEdition(UserType.CusUser)
        ow_Main.Show()
        Return DirectCast(ow_Main, frmBrowseCategory)
    End Function

    ''' <summary>
    ''' These are the six picture boxes in slot order. A tile's Visible flag tells whether its slot
    ''' holds a category on the current page.
    ''' </summary>
    Private Shared Function Tiles(ByVal form As frmBrowseCategory) As PictureBox()
        Return {form.picCatImage1, form.picCatImage2, form.picCatImage3, form.picCatImage4, form.picCatImage5, form.picCatImage6}
    End Function

    ''' <summary>
    ''' Only the labels of visible tiles are joined, so a page that shows C7 alone yields "C7"
    ''' whatever text the hidden slots hold.
    ''' </summary>
    Private Shared Function Shown(ByVal form As frmBrowseCategory) As String
        Dim lo_Labels() As Label = {form.lblCat1, form.lblCat2, form.lblCat3, form.lblCat4, form.lblCat5, form.lblCat6}
        Return String.Join(",", Enumerable.Range(0, 6).Where(Function(i) Tiles(form)(i).Visible).Select(Function(i) lo_Labels(i).Text))
    End Function

    <Fact>
    Public Sub Catalogue_PagesSixActiveCategoriesWithPictures()
        TestApp.Run(
            Sub()
                ' Seven active categories with pictures fill the first page of six and put one
                ' more on a second page. A folder is created for each CatID so the picture
                ' locations point into existing directories.
                For li_Category As Integer = 1 To 7
                    Dim ll_CatID As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName, catImagePath) VALUES('C" & li_Category & "', 'c.png')")
                    Directory.CreateDirectory(LocalPath(ws_ApplicationPath & "\Xplore_DMS\Category\" & ll_CatID))
                Next
                ' This inactive category must not appear on any page.
                clsDataStore.Access.InsertStatement("INSERT INTO Category(catName, catIsActive) VALUES('Hidden', 0)")
                Dim lo_Form As frmBrowseCategory = ShowCatalogue()
                Assert.Equal("C1,C2,C3,C4,C5,C6", Shown(lo_Form))
                ' A picture location is the category's ID folder plus its stored file name. With
                ' IDs 1 to 7 from the inserts above, slot 6 holds C6 and so points into folder 6.
                Assert.Equal(ws_ApplicationPath & "\Xplore_DMS\Category\6\c.png", lo_Form.picCatImage6.ImageLocation)
                Assert.Equal(ws_ApplicationPath & "\Xplore_DMS\Category\5\c.png", lo_Form.picCatImage5.ImageLocation)
                ' Next is visible only while a further page exists. On page two it hides, and
                ' Previous hides again once the first page is back.
                Assert.True(lo_Form.picNext.Visible)
                Click(lo_Form.picNext)
                Assert.Equal("C7", Shown(lo_Form))
                Assert.False(lo_Form.picNext.Visible)
                Click(lo_Form.picPrevious)
                Assert.Equal("C1,C2,C3,C4,C5,C6", Shown(lo_Form))
                Assert.False(lo_Form.picPrevious.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Catalogue_CategoryWithoutActiveProductsOpensNothing()
        TestApp.Run(
            Sub()
                ' The category's only product is inactive. Clicking the tile therefore reports
                ' that no product is available, and the catalogue stays open without a product
                ' browser.
                Dim ll_CatID As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Tea')")
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, catID, proIsActive) VALUES('Old', " & ll_CatID & ", 0)")
                Dim lo_Form As frmBrowseCategory = ShowCatalogue()
                Using lo_Answers As New Answers("OK")
                    Click(lo_Form.picCatImage1)
                    Assert.Equal("Xplore: No Product Is Available For Selected Category", lo_Answers.Text)
                End Using
                Assert.Null(OpenForm(Of frmBrowseProduct)())
                Assert.True(lo_Form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowseProducts_ShowsActiveProductsOneAtATimeThenBack()
        TestApp.Run(
            Sub()
                Dim ll_CatID As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Tea')")
                ' Assam is out of stock and has a special price of 99 against a price of 120. Only
                ' its second image column names a file.
                Dim ll_ProID As Long = clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, proCode, proDescription, proPrice, proSpPrice, catID, proOutOfStock, proImage2) " &
                                                                           "VALUES('Assam', 'A1', 'Strong', 120, 99, " & ll_CatID & ", 1, 'leaf.png')")
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, catID, proIsActive) VALUES('Old', " & ll_CatID & ", 0)")
                clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, proPrice, catID) VALUES('Darjeeling', 80, " & ll_CatID & ")")
                ' Setting 2 holds the currency symbol. wp_GetCurrency reloads it so that prices
                ' are shown with a "$ " prefix.
                clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = '$' WHERE sspID = 2")
                wp_GetCurrency()
                Dim lo_Form As frmBrowseCategory = ShowCatalogue()
                Dim ls_Folder As String = ws_ApplicationPath & "\Xplore_DMS\Product\" & ll_ProID
                ' WhenShown registers these checks to run once frmBrowseProduct appears, which
                ' happens when the first tile is clicked below. While the browser is open the
                ' catalogue is hidden.
                WhenShown(Of frmBrowseProduct)(
                    Sub(products)
                        Assert.False(lo_Form.Visible)
                        ' The special price goes into the main price label and the normal price
                        ' into the struck-out label. Darjeeling has no special price, so it shows
                        ' its price with an empty struck-out label.
                        Assert.Equal("Assam|A1|Strong|$ 99|$ 120|True", String.Join("|", products.lblProName.Text, products.lblProCode.Text, products.lblProDescription.Text,
                                                                                      products.lblProPrice.Text, products.lblProStrkoutPrice.Text, products.lblOutofStock.Visible))
                        ' The one stored image appears in the first and third picture boxes, while
                        ' the second box stays hidden.
                        Assert.Equal(ls_Folder & "\leaf.png", products.picProImage1.ImageLocation)
                        Assert.Equal(ls_Folder & "\leaf.png", products.picProImage3.ImageLocation)
                        Assert.False(products.picProImage2.Visible)
                        Assert.False(products.picPrevious.Visible)
                        Click(products.picNext)
                        Assert.Equal("Darjeeling|$ 80||False", String.Join("|", products.lblProName.Text, products.lblProPrice.Text, products.lblProStrkoutPrice.Text, products.lblOutofStock.Visible))
                        Assert.False(products.picNext.Visible)
                        Click(products.picPrevious)
                        Assert.Equal("Assam", products.lblProName.Text)
                        ' Back closes the product browser and returns to the catalogue, which the
                        ' assertions after the tile click confirm.
                        Click(products.picBack)
                    End Sub)
                Click(lo_Form.picCatImage1)
                Assert.Null(OpenForm(Of frmBrowseProduct)())
                Assert.True(lo_Form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Catalogue_ExitClearsSessionAndCloses()
        TestApp.Run(
            Sub()
                Dim lo_Form As frmBrowseCategory = ShowCatalogue()
                ' Session "mine" is stored for user 1 so that exiting can be seen to clear it.
                gl_UserID = 1
                gs_SessionID = "mine"
                wp_UpdatesessionID()
                ' Two OK replies are queued for the dialogs raised on the way out. Only the first
                ' message is checked.
                Using lo_Answers As New Answers("OK", "OK")
                    Click(lo_Form.picExit)
                    Click(lo_Form.tsmiExit)
                    ' The exit page: Mono 6.8 reports that it cannot hand the address on. Closing that
                    ' box may activate the catalogue again, whose session check then finds the
                    ' session cleared.
                    Assert.Equal("Xplore: Cannot find the specified file", lo_Answers.Shown.First())
                End Using
                ' Exiting leaves user 1 with an empty session, and the catalogue is no longer
                ' open.
                Assert.Equal("", Sql("SELECT usrSessionID FROM [User] WHERE usrID = 1"))
                Assert.Null(OpenForm(Of frmBrowseCategory)())
            End Sub)
    End Sub

End Class
