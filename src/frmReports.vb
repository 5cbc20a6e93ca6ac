''' <summary>
''' Catalogue report: one row a product with its category, code, prices and flags, ordered by
''' category and product.
''' </summary>
Public Class frmReports

    ''' <summary>
    ''' The wait cursor is set before the query runs, and Finally sets the arrow back whether or not
    ''' loading fails.
    ''' </summary>
    Private Sub frmReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' wp_Fill shows its own errors in a message box, so a failed query leaves the grid unbound
    ''' without ever reaching the Load handler's Catch.
    ''' </summary>
    Private Sub wp_Fill()
        Dim ls_SQL As String
        Try
            ' The LEFT JOIN keeps products whose catID matches no Category row; for them the
            ' Category column is NULL, so they still appear and sort together.
            ls_SQL = " SELECT Category.catName as [Category], Product.proName as [Product], Product.proCode as [Code]," & _
                     " Product.proPrice as [Price], Product.proSpPrice as [Special Price]," & _
                     " Product.proOutOfStock as [Out of Stock], Product.proIsActive as [Active]" & _
                     " FROM Product LEFT JOIN Category ON Product.catID = Category.CatID" & _
                     " ORDER BY Category.catName, Product.proName"
            grdReport.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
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

    Private Sub frmReports_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clearing the reference that ObjectForm keeps means it no longer points at this
            ' closing form.
            ObjectForm.ObjFrmReports = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

End Class
