<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblProductNameCap = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.lblVersionCap = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblEditionCap = New System.Windows.Forms.Label
        Me.lblEdition = New System.Windows.Forms.Label
        Me.lblLicenseTypeCap = New System.Windows.Forms.Label
        Me.lblLicenseType = New System.Windows.Forms.Label
        Me.lblCustomerCap = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblProductCodeCap = New System.Windows.Forms.Label
        Me.lblProductCode = New System.Windows.Forms.Label
        Me.lblBuy = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(30, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(440, 25)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "License Details"
        '
        'lblProductNameCap
        '
        Me.lblProductNameCap.Location = New System.Drawing.Point(30, 60)
        Me.lblProductNameCap.Name = "lblProductNameCap"
        Me.lblProductNameCap.Size = New System.Drawing.Size(130, 20)
        Me.lblProductNameCap.TabIndex = 1
        Me.lblProductNameCap.Text = "Product"
        '
        'lblProductName
        '
        Me.lblProductName.Location = New System.Drawing.Point(170, 60)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(300, 20)
        Me.lblProductName.TabIndex = 2
        Me.lblProductName.Text = ""
        '
        'lblVersionCap
        '
        Me.lblVersionCap.Location = New System.Drawing.Point(30, 86)
        Me.lblVersionCap.Name = "lblVersionCap"
        Me.lblVersionCap.Size = New System.Drawing.Size(130, 20)
        Me.lblVersionCap.TabIndex = 3
        Me.lblVersionCap.Text = "Version"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(170, 86)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(300, 20)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Text = ""
        '
        'lblEditionCap
        '
        Me.lblEditionCap.Location = New System.Drawing.Point(30, 112)
        Me.lblEditionCap.Name = "lblEditionCap"
        Me.lblEditionCap.Size = New System.Drawing.Size(130, 20)
        Me.lblEditionCap.TabIndex = 5
        Me.lblEditionCap.Text = "Edition"
        '
        'lblEdition
        '
        Me.lblEdition.Location = New System.Drawing.Point(170, 112)
        Me.lblEdition.Name = "lblEdition"
        Me.lblEdition.Size = New System.Drawing.Size(300, 20)
        Me.lblEdition.TabIndex = 6
        Me.lblEdition.Text = ""
        '
        'lblLicenseTypeCap
        '
        Me.lblLicenseTypeCap.Location = New System.Drawing.Point(30, 138)
        Me.lblLicenseTypeCap.Name = "lblLicenseTypeCap"
        Me.lblLicenseTypeCap.Size = New System.Drawing.Size(130, 20)
        Me.lblLicenseTypeCap.TabIndex = 7
        Me.lblLicenseTypeCap.Text = "License Type"
        '
        'lblLicenseType
        '
        Me.lblLicenseType.Location = New System.Drawing.Point(170, 138)
        Me.lblLicenseType.Name = "lblLicenseType"
        Me.lblLicenseType.Size = New System.Drawing.Size(300, 20)
        Me.lblLicenseType.TabIndex = 8
        Me.lblLicenseType.Text = ""
        '
        'lblCustomerCap
        '
        Me.lblCustomerCap.Location = New System.Drawing.Point(30, 164)
        Me.lblCustomerCap.Name = "lblCustomerCap"
        Me.lblCustomerCap.Size = New System.Drawing.Size(130, 20)
        Me.lblCustomerCap.TabIndex = 9
        Me.lblCustomerCap.Text = "Registered To"
        '
        'lblCustomer
        '
        Me.lblCustomer.Location = New System.Drawing.Point(170, 164)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(300, 20)
        Me.lblCustomer.TabIndex = 10
        Me.lblCustomer.Text = ""
        '
        'lblProductCodeCap
        '
        Me.lblProductCodeCap.Location = New System.Drawing.Point(30, 190)
        Me.lblProductCodeCap.Name = "lblProductCodeCap"
        Me.lblProductCodeCap.Size = New System.Drawing.Size(130, 20)
        Me.lblProductCodeCap.TabIndex = 11
        Me.lblProductCodeCap.Text = "Product Code"
        '
        'lblProductCode
        '
        Me.lblProductCode.Location = New System.Drawing.Point(170, 190)
        Me.lblProductCode.Name = "lblProductCode"
        Me.lblProductCode.Size = New System.Drawing.Size(300, 20)
        Me.lblProductCode.TabIndex = 12
        Me.lblProductCode.Text = ""
        '
        'lblBuy
        '
        Me.lblBuy.Location = New System.Drawing.Point(30, 226)
        Me.lblBuy.Name = "lblBuy"
        Me.lblBuy.Size = New System.Drawing.Size(440, 40)
        Me.lblBuy.TabIndex = 13
        Me.lblBuy.Text = "To purchase Xplore kindly mail us at sales@vendor.example"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Location = New System.Drawing.Point(389, 276)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(81, 28)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmRegister
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(500, 326)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblProductNameCap)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.lblVersionCap)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblEditionCap)
        Me.Controls.Add(Me.lblEdition)
        Me.Controls.Add(Me.lblLicenseTypeCap)
        Me.Controls.Add(Me.lblLicenseType)
        Me.Controls.Add(Me.lblCustomerCap)
        Me.Controls.Add(Me.lblCustomer)
        Me.Controls.Add(Me.lblProductCodeCap)
        Me.Controls.Add(Me.lblProductCode)
        Me.Controls.Add(Me.lblBuy)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.xplore_logo
        Me.MaximizeBox = False
        Me.Name = "frmRegister"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblProductNameCap As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblVersionCap As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblEditionCap As System.Windows.Forms.Label
    Friend WithEvents lblEdition As System.Windows.Forms.Label
    Friend WithEvents lblLicenseTypeCap As System.Windows.Forms.Label
    Friend WithEvents lblLicenseType As System.Windows.Forms.Label
    Friend WithEvents lblCustomerCap As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblProductCodeCap As System.Windows.Forms.Label
    Friend WithEvents lblProductCode As System.Windows.Forms.Label
    Friend WithEvents lblBuy As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
