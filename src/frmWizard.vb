''' <summary>
''' Runs a setup wizard on a tab control that fills the Product and Category tables with starter
''' names. The user moves through the intro, business type, category, product and finish pages with
''' Next and Previous, which choose the next page by matching the current tab's title. Leaving the
''' business-type page refills both text boxes with a preset list for the chosen type. Finishing
''' writes each non-blank line as a row inside one shared transaction, points every product at the
''' lowest category ID, then commits or rolls back. Closing the form by any route brings the login
''' form back.
''' </summary>
Public Class frmWizard
    Implements ITransaction

    ''' <summary>
    ''' Both save routines share this one transaction object. Each begins it, sends every insert and
    ''' update through it, then commits, or rolls back on any exception, so a failed save leaves no
    ''' partial set of rows behind.
    ''' </summary>
    Private OTrans As New clsDataStore.Access.Transaction
    Private Sub frmWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Every way of closing the wizard ends here, whether skip, close or a successful save,
            ' so the login form reappears each time.
            frmLoginAs.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnIntroClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntroClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntro.Click
        Try
            tcWizard.SelectedTab = tpIntro
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnNxtFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            tcWizard.SelectedTab = tpFinish

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the text box lines without trimming them, so a line of only spaces is inserted as a
    ''' row while an empty line is skipped. Products go in before categories, and no category link
    ''' is set here. An empty box gives an empty Lines array, so its loop does not run.
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Dim _Catdesc As String
        Dim _message() As String
        Dim _proname As String
        Dim _messageP() As String
        Dim i As Integer
        Dim SQLStr As String

        Try
            OTrans.BeginTransaction()
            _messageP = txtProduct.Lines
            For i = 0 To _messageP.Length - 1
                _proname = _messageP(i).ToString
                If i >= 50 And lg_LicenseType = 0 Then
                    Exit For
                End If
                If _proname <> "" Then
                    ' Mid keeps at most the first 50 characters. Doubling each single quote keeps
                    ' the value inside the SQL literal, so Chef's Special is sent as 'Chef''s
                    ' Special'.
                    _proname = Mid(_proname, 1, 50)
                    SQLStr = "INSERT INTO Product(proName) VALUES('" & _proname.Replace("'", "''") & "')"
                    OTrans.InsertStatement(SQLStr)
                End If
            Next

            _message = txtCategory.Lines
            For i = 0 To _message.Length - 1
                _Catdesc = _message(i).ToString
                ' The same license value caps categories at the first 5 lines, which exactly fits
                ' each preset list.
                If i >= 5 And lg_LicenseType = 0 Then
                    Exit For
                End If
                If _Catdesc <> "" Then
                    _Catdesc = Mid(_Catdesc, 1, 50)
                    SQLStr = "INSERT INTO Category(catName) VALUES('" & _Catdesc.Replace("'", "''") & "')"
                    OTrans.InsertStatement(SQLStr)
                End If
            Next
            ' Commit comes before closing, so the form only closes after every row is stored. Any
            ' failure above skips to the rollback instead and the wizard stays open.
            OTrans.CommitTransaction()
            Me.Close()
            frmLoginAs.Show()

        Catch ex As Exception
            OTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try

    End Sub

    Private Sub btnIntroClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntroClose.MouseHover
        Try
            ' This handler and the five below swap the button background between a highlighted
            ' image on hover and a normal image on leave.
            btnIntroClose.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnIntroClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntroClose.MouseLeave
        Try
            btnIntroClose.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnSkip_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkip.MouseHover
        Try
            btnSkip.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnSkip_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkip.MouseLeave
        Try
            btnSkip.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnFinish_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.MouseHover
        Try
            btnFinish.BackgroundImage = My.Resources.finish_magenta_wizard
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub
    Private Sub btnFinish_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.MouseLeave
        Try
            btnFinish.BackgroundImage = My.Resources.finish_green_wizard
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub tpIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpIntro.Click

    End Sub

    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Negative offsets push the tab control's top and left edges, where the tab headers are
        ' drawn, outside the form. Pages then change only through the wizard's own buttons.
        tcWizard.Location = New System.Drawing.Point(-5, -21)
        Me.Width = 699
        Me.Height = 601
        ' Previous starts hidden because the first pages have nothing to go back to.
        btnPreviousNew.Visible = False
    End Sub

    Private Sub btnPreviousNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            tcWizard.SelectedTab = tpIntro
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnPreviousNew_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousNew.Click
        wp_Previous()
    End Sub
    ''' <summary>
    ''' Finds the current page by comparing tab titles, so every page needs distinct Text. Going
    ''' back from the finish page swaps the Finish button for Next again. Reaching the business-type
    ''' page hides Previous.
    ''' </summary>
    Private Sub wp_Previous()
        Try
            Select Case tcWizard.SelectedTab.Text
                Case tpBusinessType.Text
                    btnPreviousNew.Visible = False
                    tcWizard.SelectedTab = tpIntro
                Case tpCategory.Text
                    btnPreviousNew.Visible = False
                    tcWizard.SelectedTab = tpBusinessType
                Case tpProduct.Text
                    btnPreviousNew.Visible = True
                    tcWizard.SelectedTab = tpCategory
                Case tpFinish.Text
                    btnFinishNew.Visible = False
                    btnNextNew.Visible = True
                    tcWizard.SelectedTab = tpProduct
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnNextNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextNew.Click
        wp_Next()
    End Sub
    ''' <summary>
    ''' Moves one page forward using the same title matching as wp_Previous. It also sets button
    ''' visibility, so Previous shows from the category page on and Finish replaces Next on the last
    ''' page.
    ''' </summary>
    Private Sub wp_Next()
        Try
            Select Case tcWizard.SelectedTab.Text
                Case tpIntro.Text
                    tcWizard.SelectedTab = tpBusinessType
                Case tpBusinessType.Text
                    btnPreviousNew.Visible = True
                    tcWizard.SelectedTab = tpCategory
                    ' Both lists are rebuilt from the combo box every time Next leaves the
                    ' business-type page. Any edits to them are lost if the user goes back and
                    ' then forward again.
                    wp_BusType_Category()
                    wp_BusType_Product()
                Case tpCategory.Text
                    btnPreviousNew.Visible = True
                    tcWizard.SelectedTab = tpProduct
                Case tpProduct.Text
                    btnPreviousNew.Visible = True
                    btnFinishNew.Visible = True
                    btnNextNew.Visible = False
                    tcWizard.SelectedTab = tpFinish
                ' The finish page has no following page. Saving from there goes through
                ' btnFinishNew.
                Case tpFinish.Text

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the category text with five preset names for combo indexes 0 to 3. Any other index,
    ''' such as -1 when nothing is chosen, leaves the box empty. The last name has no trailing
    ''' newline, so Lines yields exactly five items with no blank entry at the end.
    ''' </summary>
    Private Sub wp_BusType_Category()
        Try
            txtCategory.Clear()
            Select Case cboBusinessType.SelectedIndex
                Case 0
                    txtCategory.AppendText("Beverages" & vbNewLine)
                    txtCategory.AppendText("Appetizers" & vbNewLine)
                    txtCategory.AppendText("Salads" & vbNewLine)
                    txtCategory.AppendText("Main Course" & vbNewLine)
                    txtCategory.AppendText("Dessert")
                Case 1
                    txtCategory.AppendText("Hot Coffee" & vbNewLine)
                    txtCategory.AppendText("Cold Coffee" & vbNewLine)
                    txtCategory.AppendText("Latte" & vbNewLine)
                    txtCategory.AppendText("Sandwich" & vbNewLine)
                    txtCategory.AppendText("Dessert")
                Case 2
                    txtCategory.AppendText("Bangles" & vbNewLine)
                    txtCategory.AppendText("Bracelets" & vbNewLine)
                    txtCategory.AppendText("Chains" & vbNewLine)
                    txtCategory.AppendText("Earrings" & vbNewLine)
                    txtCategory.AppendText("Rings")
                Case 3
                    txtCategory.AppendText("Laptops" & vbNewLine)
                    txtCategory.AppendText("Desktop" & vbNewLine)
                    txtCategory.AppendText("Tablet" & vbNewLine)
                    txtCategory.AppendText("Printer" & vbNewLine)
                    txtCategory.AppendText("Accessories")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Works like wp_BusType_Category but writes eight product names for each of the four indexes,
    ''' well under the 50-line cap.
    ''' </summary>
    Private Sub wp_BusType_Product()
        Try
            txtProduct.Clear()
            Select Case cboBusinessType.SelectedIndex
                Case 0
                    txtProduct.AppendText("Sangria" & vbNewLine)
                    txtProduct.AppendText("Fruit Punch" & vbNewLine)
                    txtProduct.AppendText("Ceasar Salad" & vbNewLine)
                    txtProduct.AppendText("Roasted Tomato Soup" & vbNewLine)
                    txtProduct.AppendText("Chicken Croquette" & vbNewLine)
                    txtProduct.AppendText("Chicken Biryani" & vbNewLine)
                    txtProduct.AppendText("Murgh Tikka Butter Masala" & vbNewLine)
                    txtProduct.AppendText("Ice Cream")
                Case 1
                    txtProduct.AppendText("Espresso" & vbNewLine)
                    txtProduct.AppendText("Cappuccino" & vbNewLine)
                    txtProduct.AppendText("Irish Coffee" & vbNewLine)
                    txtProduct.AppendText("Café Mocha" & vbNewLine)
                    txtProduct.AppendText("Cinnamon Latte" & vbNewLine)
                    txtProduct.AppendText("Bean Sprout Chilli Sandwich" & vbNewLine)
                    txtProduct.AppendText("Red Velvet Pastry" & vbNewLine)
                    txtProduct.AppendText("Chocolate Ganache")
                Case 2
                    txtProduct.AppendText("Flowery Gold Bracelet" & vbNewLine)
                    txtProduct.AppendText("Traditional Gold Bangle" & vbNewLine)
                    txtProduct.AppendText("Tiara Diamond Ring For Her" & vbNewLine)
                    txtProduct.AppendText("Diamond Drop Earrings" & vbNewLine)
                    txtProduct.AppendText("Gold Chain" & vbNewLine)
                    txtProduct.AppendText("Arista Diamond Necklace" & vbNewLine)
                    txtProduct.AppendText("Spring Diamond Bangle" & vbNewLine)
                    txtProduct.AppendText("Gold Jhumka")
                Case 3
                    txtProduct.AppendText("Lenovo ThinkPad X1 Carbon" & vbNewLine)
                    txtProduct.AppendText("Dell XPS 15" & vbNewLine)
                    txtProduct.AppendText("HP Envy (All in One) desktop" & vbNewLine)
                    txtProduct.AppendText("Apple iMac with Retina Display" & vbNewLine)
                    txtProduct.AppendText("Apple iPad" & vbNewLine)
                    txtProduct.AppendText("Asus Transformer Mini" & vbNewLine)
                    txtProduct.AppendText("Epson WorkForce Pro All-in-One Printer" & vbNewLine)
                    txtProduct.AppendText("HP Wireless Mouse")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnFinishNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinishNew.Click
        Try
            ' wp_Save catches and reports its own errors after rolling back, so this outer handler
            ' only sees failures outside that block.
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike btnFinish_Click, this trims each line first, so lines of only spaces are skipped. The
    ''' empty-text checks mean a blank box inserts nothing.
    ''' </summary>
    Private Sub wp_Save()
        Dim _catname As String
        Dim _message() As String
        Dim _proname As String
        Dim _messageP() As String
        Dim pCatID As Integer = 0
        Dim i As Integer
        Dim SQLStr As String

        Try
            OTrans.BeginTransaction()
            If txtProduct.Text = "" Then
                _messageP = Nothing
            Else
                _messageP = txtProduct.Lines
                For i = 0 To _messageP.Length - 1
                    ' The license cap is checked before the line is read. With lg_LicenseType at
                    ' 0, indexes from 50 on for products, and from 5 on for categories, are never
                    ' inserted.
                    If i >= 50 And lg_LicenseType = 0 Then
                        Exit For
                    End If
                    _proname = _messageP(i).ToString
                    _proname = Trim(_proname)

                    If _proname <> "" Then
                        ' For example, "  Chef's Special  " is trimmed, cut to 50 characters, and
                        ' inserted as 'Chef''s Special'.
                        _proname = Mid(_proname, 1, 50)
                        SQLStr = "INSERT INTO Product(proName) VALUES('" & _proname.Replace("'", "''") & "')"
                        OTrans.InsertStatement(SQLStr)
                    End If
                Next
            End If


            If txtCategory.Text = "" Then
                _message = Nothing
            Else
                _message = txtCategory.Lines
                For i = 0 To _message.Length - 1
                    If i >= 5 And lg_LicenseType = 0 Then
                        Exit For
                    End If
                    _catname = _message(i).ToString
                    _catname = Trim(_catname)

                    If _catname <> "" Then
                        _catname = Mid(_catname, 1, 50)
                        SQLStr = "INSERT INTO Category(catName) VALUES('" & _catname.Replace("'", "''") & "')"
                        OTrans.InsertStatement(SQLStr)
                    End If
                Next
            End If

            ' Runs only when both boxes had text. The UPDATE has no WHERE clause, so every Product
            ' row, including older ones, gets the smallest CatID in Category. If the new
            ' categories received IDs 7 to 11 and none existed before, every product gets CatID 7.
            If txtProduct.Text <> "" And txtCategory.Text <> "" Then
                pCatID = CInt(OTrans.GetSingleValue("SELECT min(CatID) FROM Category"))
                SQLStr = "UPDATE Product SET CatID=" & pCatID
                OTrans.UpdateStatement(SQLStr)
            End If

            ' Inserts and the category link are committed together, so products never stay stored
            ' without the link step having run.
            OTrans.CommitTransaction()
            Me.Close()
            frmLoginAs.Show()
        Catch ex As Exception
            OTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        Try
            ' Closing without saving still raises FormClosed, which shows the login form.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnSkipNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipNew.Click
        Me.Close()
    End Sub

    Private Sub lblThankYou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblThankYou.Click

    End Sub

    ''' <summary>
    ''' The body assigns no result, so it returns False, the Boolean default. The other ITransaction
    ''' members below have empty bodies and do nothing when called.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
End Class
