Imports System.IO

Public Class CategoryTests

    ''' <summary>
    ''' The category master is opened from the main menu, and the form instance is taken from
    ''' ObjectForm, where the menu click leaves it.
    ''' </summary>
    Private Shared Function OpenCategories() As frmCategory
        Click(ShowMain().tsmiCategoryMaster)
        Return ObjectForm.ObjFrmCategory
    End Function

    ''' <summary>
    ''' The name is typed and Save is clicked, so every save goes through the form's own validation.
    ''' </summary>
    Private Shared Sub Save(ByVal form As frmCategory, ByVal name As String)
        form.txtCatName.Text = name
        Click(form.btnSave)
    End Sub

    <Fact>
    Public Sub Category_AddWithPictureEditAndDeleteWithItsProducts()
        TestApp.Run(
            Sub()
                Dim lo_Form As frmCategory = OpenCategories()
                Dim ls_Picture As String = NewPicture("tea.png")
                ' The replies are, in order: the picture file for Add, the add confirmation, the
                ' rename confirmation, Yes to the delete question, and the delete confirmation.
                Using New Answers(ls_Picture, "OK", "OK", "Yes", "OK")
                    Click(lo_Form.btnAdd)
                    Save(lo_Form, "Tea")
                    Assert.Equal({"Tea"}, Listed(lo_Form.grdCategory))
                    Dim ll_CatID As Long = CLng(Sql("SELECT CatID FROM Category"))
                    Dim ls_Stored As String = ws_ApplicationPath & "\Xplore_DMS\Category\" & ll_CatID & "\tea.png"
                    Assert.True(File.Exists(LocalPath(ls_Stored)))
                    ' Two products belong to the category, and one has a picture file on disk.
                    ' This shows that deleting the category also removes its products and their
                    ' folders.
                    clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, CatID) VALUES('Assam', " & ll_CatID & ")")
                    ' Only proImage1 names a file. That file is copied into the product's ID
                    ' folder below.
                    Dim ll_ProID As Long = clsDataStore.Access.InsertStatement("INSERT INTO Product(proName, CatID, proImage1, proImage2) VALUES('Darjeeling', " & ll_CatID & ", 'leaf.png', NULL)")
                    Dim ls_Leaf As String = LocalPath(ws_ApplicationPath & "\Xplore_DMS\Product\" & ll_ProID & "\leaf.png")
                    Directory.CreateDirectory(Path.GetDirectoryName(ls_Leaf))
                    File.Copy(NewPicture("leaf.png"), ls_Leaf)

                    ClickRow(lo_Form.grdCategory, 0)
                    ' Selecting the row loads the stored picture path into the picture box before
                    ' the rename.
                    Assert.Equal(ls_Stored, lo_Form.picCatImage.ImageLocation)
                    Save(lo_Form, "Green Tea")
                    Assert.Equal({"Green Tea"}, Listed(lo_Form.grdCategory))

                    ClickRow(lo_Form.grdCategory, 0)
                    Click(lo_Form.btnDelete)
                    Assert.Empty(Listed(lo_Form.grdCategory))
                    ' The count is compared as a Long because the count query returns one.
                    Assert.Equal(0L, Sql("SELECT COUNT(1) FROM Product"))
                    Assert.False(File.Exists(LocalPath(ls_Stored)))
                    Assert.False(File.Exists(ls_Leaf))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Category_RefusesEmptyAndDuplicateNames()
        TestApp.Run(
            Sub()
                Dim lo_Form As frmCategory = OpenCategories()
                ' Only one OK is queued, for saving "Tea". The two rejected saves report through
                ' the error provider instead of a dialog.
                Using New Answers("OK")
                    Save(lo_Form, "Tea")
                    Save(lo_Form, "")
                    Assert.Equal("Please enter a Category Name", lo_Form.errProvider.GetError(lo_Form.txtCatName))
                    ' The duplicate check ignores case and the leading space, so " TEA" clashes
                    ' with "Tea".
                    Save(lo_Form, " TEA")
                    Assert.Equal("Category Name Already Exists", lo_Form.errProvider.GetError(lo_Form.txtCatName))
                End Using
                Assert.Equal(1L, Sql("SELECT COUNT(1) FROM Category"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Category_ArrowKeyLoadsTheNextCategoryWithoutThePreviousPicture()
        TestApp.Run(
            Sub()
                ' Coffee has no picture. Tea is then added with one, and the up arrow moves from
                ' Tea's row to Coffee's.
                clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Coffee')")
                Dim lo_Form As frmCategory = OpenCategories()
                Using New Answers(NewPicture("tea.png"), "OK", "OK")
                    Click(lo_Form.btnAdd)
                    Save(lo_Form, "Tea")
                    ClickRow(lo_Form.grdCategory, 1)
                    ' Row 0 is Coffee and row 1 is Tea. The current cell is moved to row 0 before
                    ' KeyUp is raised, as an arrow press would leave it.
                    lo_Form.grdCategory.CurrentCell = lo_Form.grdCategory.Rows(0).Cells(1)
                    Raise(lo_Form.grdCategory, "OnKeyUp", New KeyEventArgs(Keys.Up))
                    Assert.Equal("", lo_Form.picCatImage.ImageLocation)
                    Click(lo_Form.btnSave)
                End Using
                ' Saving Coffee after the move must not give it Tea's picture. Its catImagePath
                ' stays empty or NULL, which FieldIsNull reads as ''.
                Assert.Equal("", Sql("SELECT " & ClsFieldParser.FieldIsNull("catImagePath", "''") & " FROM Category WHERE catName = 'Coffee'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Category_TrialRefusesEleventhCategory()
        TestApp.Run(
            Sub()
                ' Inserting gi_CatDataLock categories, ten here as the final count shows, reaches
                ' the trial limit, so the next save is refused.
                For li_Category As Integer = 1 To gi_CatDataLock
                    clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('C" & li_Category & "')")
                Next
                Dim lo_Form As frmCategory = OpenCategories()
                ' "No" answers the limit message, and no eleventh row is written.
                Using lo_Answers As New Answers("No")
                    Save(lo_Form, "Eleventh")
                    Assert.Contains("You have reached the maximum limit of 10 trial entries.", lo_Answers.Text)
                End Using
                Assert.Equal(10L, Sql("SELECT COUNT(1) FROM Category"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Category_SearchListsMatchesAndRejectsSpecialCharacters()
        TestApp.Run(
            Sub()
                For Each ls_Name As String In {"Green Tea", "Coffee", "Black Tea"}
                    clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('" & ls_Name & "')")
                Next
                Dim lo_Form As frmCategory = OpenCategories()
                ' The box receives focus before text is entered, the way a user would give it.
                Raise(lo_Form.txtSCatName, "OnGotFocus", EventArgs.Empty)
                lo_Form.txtSCatName.Text = "tea"
                Click(lo_Form.btnSearch)
                ' The search matches "tea" anywhere in the name, ignoring case, and lists the
                ' results sorted by name.
                Assert.Equal({"Black Tea", "Green Tea"}, Listed(lo_Form.grdCategory))
                ' Each of these characters is refused with an error on the toolbar. The grid keeps
                ' the previous results instead of running a new search.
                For Each ls_Special As String In {"'", """", "[", "]"}
                    lo_Form.txtSCatName.Text = "te" & ls_Special
                    Click(lo_Form.btnSearch)
                    Assert.StartsWith("A search string cannot contain", lo_Form.errProvider.GetError(lo_Form.TlStrip))
                    Assert.Equal({"Black Tea", "Green Tea"}, Listed(lo_Form.grdCategory))
                Next
            End Sub)
    End Sub

End Class
