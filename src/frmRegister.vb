''' <summary>
''' Shows the licence details the program holds and how to buy the product. It activates nothing.
''' </summary>
Public Class frmRegister

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblProductName.Text = Product_Name
            lblVersion.Text = Product_Version
            lblEdition.Text = Product_Edition
            lblLicenseType.Text = Product_LicenseType
            ' Customer and product code exist only once the licence holds a product id, as in frmLogin.
            If og_License IsNot Nothing AndAlso og_License.ProID <> "" Then
                lblCustomer.Text = og_License.Customername
                lblProductCode.Text = og_License.CusID & "." & og_License.ProID
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Xplore")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
