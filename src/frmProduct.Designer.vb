<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProduct
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProduct))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblBlank = New System.Windows.Forms.ToolStripLabel()
        Me.txtSProName = New System.Windows.Forms.ToolStripTextBox()
        Me.btnSearch = New System.Windows.Forms.ToolStripButton()
        Me.btnShowAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.grdProduct = New System.Windows.Forms.DataGridView()
        Me.lblProName = New System.Windows.Forms.Label()
        Me.lblProImage1 = New System.Windows.Forms.Label()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipProduct = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtProName = New System.Windows.Forms.TextBox()
        Me.picPromage1 = New System.Windows.Forms.PictureBox()
        Me.btnAdd1 = New System.Windows.Forms.Button()
        Me.btnRemove1 = New System.Windows.Forms.Button()
        Me.txtProCode = New System.Windows.Forms.TextBox()
        Me.txtProDesc = New System.Windows.Forms.TextBox()
        Me.txtProPrice = New System.Windows.Forms.TextBox()
        Me.txtProSpPrice = New System.Windows.Forms.TextBox()
        Me.chkOutOfStock = New System.Windows.Forms.CheckBox()
        Me.btnRemove2 = New System.Windows.Forms.Button()
        Me.btnAdd2 = New System.Windows.Forms.Button()
        Me.picPromage2 = New System.Windows.Forms.PictureBox()
        Me.picPromage3 = New System.Windows.Forms.PictureBox()
        Me.btnRemove3 = New System.Windows.Forms.Button()
        Me.btnAdd3 = New System.Windows.Forms.Button()
        Me.cboProCategory = New System.Windows.Forms.ComboBox()
        Me.btnRefreshCat = New System.Windows.Forms.Button()
        Me.btnAddCategory = New System.Windows.Forms.Button()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbProduct = New System.Windows.Forms.PictureBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblOrgange = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblPro = New System.Windows.Forms.Label()
        Me.lblProCode = New System.Windows.Forms.Label()
        Me.lblProDesc = New System.Windows.Forms.Label()
        Me.lblProPrice = New System.Windows.Forms.Label()
        Me.lblProSpPrice = New System.Windows.Forms.Label()
        Me.lblProCategory = New System.Windows.Forms.Label()
        Me.lblProImage2 = New System.Windows.Forms.Label()
        Me.lblProImage3 = New System.Windows.Forms.Label()
        Me.TlStrip.SuspendLayout()
        CType(Me.grdProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPromage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPromage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPromage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.ToolStripSeparator1, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator2, Me.lblBlank, Me.txtSProName, Me.btnSearch, Me.btnShowAll, Me.ToolStripSeparator5, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Size = New System.Drawing.Size(833, 38)
        Me.TlStrip.TabIndex = 9
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(35, 35)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(35, 35)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 38)
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(44, 35)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 38)
        '
        'lblBlank
        '
        Me.lblBlank.Name = "lblBlank"
        Me.lblBlank.Size = New System.Drawing.Size(19, 35)
        Me.lblBlank.Text = "    "
        '
        'txtSProName
        '
        Me.txtSProName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSProName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSProName.ForeColor = System.Drawing.Color.Gray
        Me.txtSProName.Name = "txtSProName"
        Me.txtSProName.Size = New System.Drawing.Size(250, 38)
        Me.txtSProName.Tag = "0"
        Me.txtSProName.Text = "  Search Product Name"
        Me.txtSProName.ToolTipText = "Search"
        '
        'btnSearch
        '
        Me.btnSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSearch.Image = My.Resources.Resources.Search2
        Me.btnSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(23, 35)
        Me.btnSearch.Text = "Search"
        '
        'btnShowAll
        '
        Me.btnShowAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowAll.Image = My.Resources.Resources.Clear2
        Me.btnShowAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(23, 35)
        Me.btnShowAll.ToolTipText = "Clear"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 38)
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Image = My.Resources.Resources.close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(40, 35)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'grdProduct
        '
        Me.grdProduct.AllowUserToAddRows = False
        Me.grdProduct.AllowUserToDeleteRows = False
        Me.grdProduct.AllowUserToOrderColumns = True
        Me.grdProduct.AllowUserToResizeRows = False
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProduct.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grdProduct.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdProduct.BackgroundColor = System.Drawing.Color.White
        Me.grdProduct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProduct.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProduct.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProduct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grdProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProduct.EnableHeadersVisualStyles = False
        Me.grdProduct.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grdProduct.Location = New System.Drawing.Point(33, 120)
        Me.grdProduct.MultiSelect = False
        Me.grdProduct.Name = "grdProduct"
        Me.grdProduct.ReadOnly = True
        Me.grdProduct.RowHeadersVisible = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProduct.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.grdProduct.RowTemplate.Height = 22
        Me.grdProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProduct.Size = New System.Drawing.Size(800, 183)
        Me.grdProduct.TabIndex = 63
        Me.grdProduct.TabStop = False
        Me.tooltipProduct.SetToolTip(Me.grdProduct, "Select Product")
        '
        'lblProName
        '
        Me.lblProName.AutoSize = True
        Me.lblProName.BackColor = System.Drawing.Color.Transparent
        Me.lblProName.Location = New System.Drawing.Point(43, 316)
        Me.lblProName.Name = "lblProName"
        Me.lblProName.Size = New System.Drawing.Size(43, 13)
        Me.lblProName.TabIndex = 11
        Me.lblProName.Text = "Name *"
        '
        'lblProImage1
        '
        Me.lblProImage1.AutoSize = True
        Me.lblProImage1.BackColor = System.Drawing.Color.Transparent
        Me.lblProImage1.Location = New System.Drawing.Point(552, 349)
        Me.lblProImage1.Name = "lblProImage1"
        Me.lblProImage1.Size = New System.Drawing.Size(46, 13)
        Me.lblProImage1.TabIndex = 12
        Me.lblProImage1.Text = "Image 1"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'tooltipProduct
        '
        Me.tooltipProduct.ForeColor = System.Drawing.Color.Black
        '
        'txtProName
        '
        Me.txtProName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProName.ForeColor = System.Drawing.Color.Black
        Me.txtProName.Location = New System.Drawing.Point(143, 316)
        Me.txtProName.MaxLength = 50
        Me.txtProName.Name = "txtProName"
        Me.txtProName.Size = New System.Drawing.Size(266, 21)
        Me.txtProName.TabIndex = 671
        Me.tooltipProduct.SetToolTip(Me.txtProName, "Enter Product Name")
        '
        'picPromage1
        '
        Me.picPromage1.BackColor = System.Drawing.Color.Transparent
        Me.picPromage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPromage1.Image = CType(resources.GetObject("picPromage1.Image"), System.Drawing.Image)
        Me.picPromage1.ImageLocation = ""
        Me.picPromage1.Location = New System.Drawing.Point(616, 317)
        Me.picPromage1.Name = "picPromage1"
        Me.picPromage1.Size = New System.Drawing.Size(90, 90)
        Me.picPromage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPromage1.TabIndex = 672
        Me.picPromage1.TabStop = False
        Me.tooltipProduct.SetToolTip(Me.picPromage1, "Product Image 1")
        '
        'btnAdd1
        '
        Me.btnAdd1.BackColor = System.Drawing.Color.White
        Me.btnAdd1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd1.ForeColor = System.Drawing.Color.Black
        Me.btnAdd1.Location = New System.Drawing.Point(712, 321)
        Me.btnAdd1.Name = "btnAdd1"
        Me.btnAdd1.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd1.TabIndex = 673
        Me.btnAdd1.Text = "+"
        Me.tooltipProduct.SetToolTip(Me.btnAdd1, "Add Product Image 1")
        Me.btnAdd1.UseVisualStyleBackColor = False
        '
        'btnRemove1
        '
        Me.btnRemove1.BackColor = System.Drawing.Color.White
        Me.btnRemove1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove1.ForeColor = System.Drawing.Color.Black
        Me.btnRemove1.Location = New System.Drawing.Point(712, 350)
        Me.btnRemove1.Name = "btnRemove1"
        Me.btnRemove1.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove1.TabIndex = 675
        Me.btnRemove1.Text = "x"
        Me.tooltipProduct.SetToolTip(Me.btnRemove1, "Remove Product Image 1")
        Me.btnRemove1.UseVisualStyleBackColor = False
        '
        'txtProCode
        '
        Me.txtProCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProCode.ForeColor = System.Drawing.Color.Black
        Me.txtProCode.Location = New System.Drawing.Point(143, 345)
        Me.txtProCode.MaxLength = 20
        Me.txtProCode.Name = "txtProCode"
        Me.txtProCode.Size = New System.Drawing.Size(120, 21)
        Me.txtProCode.TabIndex = 677
        Me.tooltipProduct.SetToolTip(Me.txtProCode, "Enter Product Code")
        '
        'txtProDesc
        '
        Me.txtProDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProDesc.ForeColor = System.Drawing.Color.Black
        Me.txtProDesc.Location = New System.Drawing.Point(143, 375)
        Me.txtProDesc.MaxLength = 255
        Me.txtProDesc.Multiline = True
        Me.txtProDesc.Name = "txtProDesc"
        Me.txtProDesc.Size = New System.Drawing.Size(266, 96)
        Me.txtProDesc.TabIndex = 679
        Me.tooltipProduct.SetToolTip(Me.txtProDesc, "Enter Product Description")
        '
        'txtProPrice
        '
        Me.txtProPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProPrice.ForeColor = System.Drawing.Color.Black
        Me.txtProPrice.Location = New System.Drawing.Point(143, 479)
        Me.txtProPrice.MaxLength = 50
        Me.txtProPrice.Name = "txtProPrice"
        Me.txtProPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtProPrice.TabIndex = 681
        Me.tooltipProduct.SetToolTip(Me.txtProPrice, "Enter Product Price")
        '
        'txtProSpPrice
        '
        Me.txtProSpPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProSpPrice.ForeColor = System.Drawing.Color.Black
        Me.txtProSpPrice.Location = New System.Drawing.Point(143, 511)
        Me.txtProSpPrice.MaxLength = 50
        Me.txtProSpPrice.Name = "txtProSpPrice"
        Me.txtProSpPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtProSpPrice.TabIndex = 683
        Me.tooltipProduct.SetToolTip(Me.txtProSpPrice, "Enter Special Price")
        '
        'chkOutOfStock
        '
        Me.chkOutOfStock.BackColor = System.Drawing.Color.Transparent
        Me.chkOutOfStock.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutOfStock.Location = New System.Drawing.Point(43, 568)
        Me.chkOutOfStock.Name = "chkOutOfStock"
        Me.chkOutOfStock.Size = New System.Drawing.Size(115, 29)
        Me.chkOutOfStock.TabIndex = 686
        Me.chkOutOfStock.Text = "Out Of Stock"
        Me.tooltipProduct.SetToolTip(Me.chkOutOfStock, "Product Out Of Stock Yes / No ")
        Me.chkOutOfStock.UseVisualStyleBackColor = False
        '
        'btnRemove2
        '
        Me.btnRemove2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove2.Location = New System.Drawing.Point(713, 447)
        Me.btnRemove2.Name = "btnRemove2"
        Me.btnRemove2.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove2.TabIndex = 690
        Me.btnRemove2.Text = "x"
        Me.tooltipProduct.SetToolTip(Me.btnRemove2, "Remove Product Image 2")
        Me.btnRemove2.UseVisualStyleBackColor = True
        '
        'btnAdd2
        '
        Me.btnAdd2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd2.Location = New System.Drawing.Point(713, 418)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd2.TabIndex = 689
        Me.btnAdd2.Text = "+"
        Me.tooltipProduct.SetToolTip(Me.btnAdd2, "Add Product Image 2")
        Me.btnAdd2.UseVisualStyleBackColor = True
        '
        'picPromage2
        '
        Me.picPromage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPromage2.Image = CType(resources.GetObject("picPromage2.Image"), System.Drawing.Image)
        Me.picPromage2.ImageLocation = ""
        Me.picPromage2.Location = New System.Drawing.Point(616, 413)
        Me.picPromage2.Name = "picPromage2"
        Me.picPromage2.Size = New System.Drawing.Size(90, 90)
        Me.picPromage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPromage2.TabIndex = 688
        Me.picPromage2.TabStop = False
        Me.tooltipProduct.SetToolTip(Me.picPromage2, "Product Image 2")
        '
        'picPromage3
        '
        Me.picPromage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPromage3.Image = CType(resources.GetObject("picPromage3.Image"), System.Drawing.Image)
        Me.picPromage3.ImageLocation = ""
        Me.picPromage3.Location = New System.Drawing.Point(616, 509)
        Me.picPromage3.Name = "picPromage3"
        Me.picPromage3.Size = New System.Drawing.Size(90, 90)
        Me.picPromage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPromage3.TabIndex = 692
        Me.picPromage3.TabStop = False
        Me.tooltipProduct.SetToolTip(Me.picPromage3, "Product Image 3")
        '
        'btnRemove3
        '
        Me.btnRemove3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove3.Location = New System.Drawing.Point(713, 543)
        Me.btnRemove3.Name = "btnRemove3"
        Me.btnRemove3.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove3.TabIndex = 694
        Me.btnRemove3.Text = "x"
        Me.tooltipProduct.SetToolTip(Me.btnRemove3, "Remove Product Image 3")
        Me.btnRemove3.UseVisualStyleBackColor = True
        '
        'btnAdd3
        '
        Me.btnAdd3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd3.Location = New System.Drawing.Point(713, 515)
        Me.btnAdd3.Name = "btnAdd3"
        Me.btnAdd3.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd3.TabIndex = 693
        Me.btnAdd3.Text = "+"
        Me.tooltipProduct.SetToolTip(Me.btnAdd3, "Add Product Image 3")
        Me.btnAdd3.UseVisualStyleBackColor = True
        '
        'cboProCategory
        '
        Me.cboProCategory.FormattingEnabled = True
        Me.cboProCategory.Location = New System.Drawing.Point(143, 541)
        Me.cboProCategory.Name = "cboProCategory"
        Me.cboProCategory.Size = New System.Drawing.Size(266, 21)
        Me.cboProCategory.TabIndex = 685
        Me.tooltipProduct.SetToolTip(Me.cboProCategory, "Select Product Category")
        '
        'btnRefreshCat
        '
        Me.btnRefreshCat.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnRefreshCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshCat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshCat.Location = New System.Drawing.Point(452, 539)
        Me.btnRefreshCat.Name = "btnRefreshCat"
        Me.btnRefreshCat.Size = New System.Drawing.Size(30, 22)
        Me.btnRefreshCat.TabIndex = 699
        Me.btnRefreshCat.Text = "R"
        Me.tooltipProduct.SetToolTip(Me.btnRefreshCat, "Refresh Category")
        Me.btnRefreshCat.UseVisualStyleBackColor = True
        '
        'btnAddCategory
        '
        Me.btnAddCategory.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnAddCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCategory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCategory.Location = New System.Drawing.Point(415, 539)
        Me.btnAddCategory.Name = "btnAddCategory"
        Me.btnAddCategory.Size = New System.Drawing.Size(30, 22)
        Me.btnAddCategory.TabIndex = 698
        Me.btnAddCategory.Text = "+"
        Me.tooltipProduct.SetToolTip(Me.btnAddCategory, "Add Category")
        Me.btnAddCategory.UseVisualStyleBackColor = True
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Location = New System.Drawing.Point(43, 594)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(115, 29)
        Me.chkIsActive.TabIndex = 687
        Me.chkIsActive.Text = "Is Active"
        Me.tooltipProduct.SetToolTip(Me.chkIsActive, "Is Product Active Yes/No ")
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'ugbDetails
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance1.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance1
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.pbProduct)
        Me.ugbDetails.Controls.Add(Me.lblDisplay)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblPro)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.White
        Me.ugbDetails.HeaderAppearance = Appearance2
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 38)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(833, 58)
        Me.ugbDetails.TabIndex = 670
        '
        'pbProduct
        '
        Me.pbProduct.BackColor = System.Drawing.Color.Transparent
        Me.pbProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbProduct.Image = My.Resources.Resources.Product
        Me.pbProduct.Location = New System.Drawing.Point(33, 11)
        Me.pbProduct.Name = "pbProduct"
        Me.pbProduct.Size = New System.Drawing.Size(35, 35)
        Me.pbProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProduct.TabIndex = 676
        Me.pbProduct.TabStop = False
        '
        'lblDisplay
        '
        Me.lblDisplay.AutoEllipsis = True
        Me.lblDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblDisplay.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.ForeColor = System.Drawing.Color.White
        Me.lblDisplay.Location = New System.Drawing.Point(674, 1)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(342, 54)
        Me.lblDisplay.TabIndex = 671
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(281, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 669
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(950, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lblPro
        '
        Me.lblPro.AutoSize = True
        Me.lblPro.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPro.ForeColor = System.Drawing.Color.White
        Me.lblPro.Location = New System.Drawing.Point(76, 11)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(132, 32)
        Me.lblPro.TabIndex = 664
        Me.lblPro.Text = "Products"
        '
        'lblProCode
        '
        Me.lblProCode.AutoSize = True
        Me.lblProCode.BackColor = System.Drawing.Color.Transparent
        Me.lblProCode.Location = New System.Drawing.Point(43, 345)
        Me.lblProCode.Name = "lblProCode"
        Me.lblProCode.Size = New System.Drawing.Size(32, 13)
        Me.lblProCode.TabIndex = 676
        Me.lblProCode.Text = "Code"
        '
        'lblProDesc
        '
        Me.lblProDesc.AutoSize = True
        Me.lblProDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblProDesc.Location = New System.Drawing.Point(43, 375)
        Me.lblProDesc.Name = "lblProDesc"
        Me.lblProDesc.Size = New System.Drawing.Size(60, 13)
        Me.lblProDesc.TabIndex = 678
        Me.lblProDesc.Text = "Description"
        '
        'lblProPrice
        '
        Me.lblProPrice.AutoSize = True
        Me.lblProPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblProPrice.Location = New System.Drawing.Point(43, 479)
        Me.lblProPrice.Name = "lblProPrice"
        Me.lblProPrice.Size = New System.Drawing.Size(30, 13)
        Me.lblProPrice.TabIndex = 680
        Me.lblProPrice.Text = "Price"
        '
        'lblProSpPrice
        '
        Me.lblProSpPrice.AutoSize = True
        Me.lblProSpPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblProSpPrice.Location = New System.Drawing.Point(43, 511)
        Me.lblProSpPrice.Name = "lblProSpPrice"
        Me.lblProSpPrice.Size = New System.Drawing.Size(66, 13)
        Me.lblProSpPrice.TabIndex = 682
        Me.lblProSpPrice.Text = "Special Price"
        '
        'lblProCategory
        '
        Me.lblProCategory.AutoSize = True
        Me.lblProCategory.BackColor = System.Drawing.Color.Transparent
        Me.lblProCategory.Location = New System.Drawing.Point(43, 541)
        Me.lblProCategory.Name = "lblProCategory"
        Me.lblProCategory.Size = New System.Drawing.Size(61, 13)
        Me.lblProCategory.TabIndex = 684
        Me.lblProCategory.Text = "Category *"
        '
        'lblProImage2
        '
        Me.lblProImage2.AutoSize = True
        Me.lblProImage2.BackColor = System.Drawing.Color.Transparent
        Me.lblProImage2.Location = New System.Drawing.Point(552, 449)
        Me.lblProImage2.Name = "lblProImage2"
        Me.lblProImage2.Size = New System.Drawing.Size(46, 13)
        Me.lblProImage2.TabIndex = 687
        Me.lblProImage2.Text = "Image 2"
        '
        'lblProImage3
        '
        Me.lblProImage3.AutoSize = True
        Me.lblProImage3.BackColor = System.Drawing.Color.Transparent
        Me.lblProImage3.Location = New System.Drawing.Point(552, 548)
        Me.lblProImage3.Name = "lblProImage3"
        Me.lblProImage3.Size = New System.Drawing.Size(46, 13)
        Me.lblProImage3.TabIndex = 691
        Me.lblProImage3.Text = "Image 3"
        '
        'frmProduct
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.chkIsActive)
        Me.Controls.Add(Me.btnRefreshCat)
        Me.Controls.Add(Me.btnAddCategory)
        Me.Controls.Add(Me.btnRemove3)
        Me.Controls.Add(Me.btnAdd3)
        Me.Controls.Add(Me.picPromage3)
        Me.Controls.Add(Me.lblProImage3)
        Me.Controls.Add(Me.btnRemove2)
        Me.Controls.Add(Me.btnAdd2)
        Me.Controls.Add(Me.picPromage2)
        Me.Controls.Add(Me.lblProImage2)
        Me.Controls.Add(Me.chkOutOfStock)
        Me.Controls.Add(Me.cboProCategory)
        Me.Controls.Add(Me.lblProCategory)
        Me.Controls.Add(Me.txtProSpPrice)
        Me.Controls.Add(Me.lblProSpPrice)
        Me.Controls.Add(Me.txtProPrice)
        Me.Controls.Add(Me.lblProPrice)
        Me.Controls.Add(Me.txtProDesc)
        Me.Controls.Add(Me.lblProDesc)
        Me.Controls.Add(Me.txtProCode)
        Me.Controls.Add(Me.lblProCode)
        Me.Controls.Add(Me.btnRemove1)
        Me.Controls.Add(Me.btnAdd1)
        Me.Controls.Add(Me.picPromage1)
        Me.Controls.Add(Me.txtProName)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.lblProImage1)
        Me.Controls.Add(Me.lblProName)
        Me.Controls.Add(Me.grdProduct)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProduct"
        Me.Text = "Product"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.grdProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPromage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPromage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPromage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdProduct As System.Windows.Forms.DataGridView
    Friend WithEvents lblProName As System.Windows.Forms.Label
    Friend WithEvents lblProImage1 As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents tooltipProduct As System.Windows.Forms.ToolTip
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblPro As System.Windows.Forms.Label
    Friend WithEvents txtProName As System.Windows.Forms.TextBox
    Friend WithEvents picPromage1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove1 As System.Windows.Forms.Button
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents txtSProName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblBlank As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnShowAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtProDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblProDesc As System.Windows.Forms.Label
    Friend WithEvents txtProCode As System.Windows.Forms.TextBox
    Friend WithEvents lblProCode As System.Windows.Forms.Label
    Friend WithEvents cboProCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblProCategory As System.Windows.Forms.Label
    Friend WithEvents txtProSpPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblProSpPrice As System.Windows.Forms.Label
    Friend WithEvents txtProPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblProPrice As System.Windows.Forms.Label
    Friend WithEvents chkOutOfStock As System.Windows.Forms.CheckBox
    Friend WithEvents picPromage3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProImage3 As System.Windows.Forms.Label
    Friend WithEvents btnRemove2 As System.Windows.Forms.Button
    Friend WithEvents btnAdd2 As System.Windows.Forms.Button
    Friend WithEvents picPromage2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProImage2 As System.Windows.Forms.Label
    Friend WithEvents btnRemove3 As System.Windows.Forms.Button
    Friend WithEvents btnAdd3 As System.Windows.Forms.Button
    Friend WithEvents btnRefreshCat As System.Windows.Forms.Button
    Friend WithEvents btnAddCategory As System.Windows.Forms.Button
    Friend WithEvents pbProduct As System.Windows.Forms.PictureBox
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox

End Class
