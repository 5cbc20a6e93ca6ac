<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScreenSaver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScreenSaver))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnRemove3 = New System.Windows.Forms.Button
        Me.btnAdd3 = New System.Windows.Forms.Button
        Me.picScrImage3 = New System.Windows.Forms.PictureBox
        Me.btnRemove2 = New System.Windows.Forms.Button
        Me.btnAdd2 = New System.Windows.Forms.Button
        Me.picScrImage2 = New System.Windows.Forms.PictureBox
        Me.btnRemove1 = New System.Windows.Forms.Button
        Me.btnAdd1 = New System.Windows.Forms.Button
        Me.picScrImage1 = New System.Windows.Forms.PictureBox
        Me.btnRemove4 = New System.Windows.Forms.Button
        Me.btnAdd4 = New System.Windows.Forms.Button
        Me.picScrImage4 = New System.Windows.Forms.PictureBox
        Me.btnRemove5 = New System.Windows.Forms.Button
        Me.btnAdd5 = New System.Windows.Forms.Button
        Me.picScrImage5 = New System.Windows.Forms.PictureBox
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbProduct = New System.Windows.Forms.PictureBox
        Me.lblDisplay = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblPro = New System.Windows.Forms.Label
        CType(Me.picScrImage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScrImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScrImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScrImage4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScrImage5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRemove3
        '
        Me.btnRemove3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove3.Location = New System.Drawing.Point(880, 153)
        Me.btnRemove3.Name = "btnRemove3"
        Me.btnRemove3.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove3.TabIndex = 709
        Me.btnRemove3.Text = "x"
        Me.btnRemove3.UseVisualStyleBackColor = True
        '
        'btnAdd3
        '
        Me.btnAdd3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd3.Location = New System.Drawing.Point(880, 122)
        Me.btnAdd3.Name = "btnAdd3"
        Me.btnAdd3.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd3.TabIndex = 708
        Me.btnAdd3.Text = "+"
        Me.btnAdd3.UseVisualStyleBackColor = True
        '
        'picScrImage3
        '
        Me.picScrImage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScrImage3.Image = CType(resources.GetObject("picScrImage3.Image"), System.Drawing.Image)
        Me.picScrImage3.ImageLocation = ""
        Me.picScrImage3.Location = New System.Drawing.Point(651, 118)
        Me.picScrImage3.Name = "picScrImage3"
        Me.picScrImage3.Size = New System.Drawing.Size(220, 220)
        Me.picScrImage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage3.TabIndex = 707
        Me.picScrImage3.TabStop = False
        '
        'btnRemove2
        '
        Me.btnRemove2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove2.Location = New System.Drawing.Point(571, 149)
        Me.btnRemove2.Name = "btnRemove2"
        Me.btnRemove2.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove2.TabIndex = 705
        Me.btnRemove2.Text = "x"
        Me.btnRemove2.UseVisualStyleBackColor = True
        '
        'btnAdd2
        '
        Me.btnAdd2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd2.Location = New System.Drawing.Point(571, 118)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd2.TabIndex = 704
        Me.btnAdd2.Text = "+"
        Me.btnAdd2.UseVisualStyleBackColor = True
        '
        'picScrImage2
        '
        Me.picScrImage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScrImage2.Image = CType(resources.GetObject("picScrImage2.Image"), System.Drawing.Image)
        Me.picScrImage2.ImageLocation = ""
        Me.picScrImage2.Location = New System.Drawing.Point(345, 118)
        Me.picScrImage2.Name = "picScrImage2"
        Me.picScrImage2.Size = New System.Drawing.Size(220, 220)
        Me.picScrImage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage2.TabIndex = 703
        Me.picScrImage2.TabStop = False
        '
        'btnRemove1
        '
        Me.btnRemove1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove1.Location = New System.Drawing.Point(265, 149)
        Me.btnRemove1.Name = "btnRemove1"
        Me.btnRemove1.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove1.TabIndex = 701
        Me.btnRemove1.Text = "x"
        Me.btnRemove1.UseVisualStyleBackColor = True
        '
        'btnAdd1
        '
        Me.btnAdd1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd1.Location = New System.Drawing.Point(265, 118)
        Me.btnAdd1.Name = "btnAdd1"
        Me.btnAdd1.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd1.TabIndex = 700
        Me.btnAdd1.Text = "+"
        Me.btnAdd1.UseVisualStyleBackColor = True
        '
        'picScrImage1
        '
        Me.picScrImage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScrImage1.Image = CType(resources.GetObject("picScrImage1.Image"), System.Drawing.Image)
        Me.picScrImage1.ImageLocation = ""
        Me.picScrImage1.Location = New System.Drawing.Point(39, 118)
        Me.picScrImage1.Name = "picScrImage1"
        Me.picScrImage1.Size = New System.Drawing.Size(220, 220)
        Me.picScrImage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage1.TabIndex = 699
        Me.picScrImage1.TabStop = False
        '
        'btnRemove4
        '
        Me.btnRemove4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove4.Location = New System.Drawing.Point(265, 392)
        Me.btnRemove4.Name = "btnRemove4"
        Me.btnRemove4.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove4.TabIndex = 715
        Me.btnRemove4.Text = "x"
        Me.btnRemove4.UseVisualStyleBackColor = True
        '
        'btnAdd4
        '
        Me.btnAdd4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd4.Location = New System.Drawing.Point(265, 361)
        Me.btnAdd4.Name = "btnAdd4"
        Me.btnAdd4.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd4.TabIndex = 714
        Me.btnAdd4.Text = "+"
        Me.btnAdd4.UseVisualStyleBackColor = True
        '
        'picScrImage4
        '
        Me.picScrImage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScrImage4.Image = CType(resources.GetObject("picScrImage4.Image"), System.Drawing.Image)
        Me.picScrImage4.ImageLocation = ""
        Me.picScrImage4.Location = New System.Drawing.Point(39, 344)
        Me.picScrImage4.Name = "picScrImage4"
        Me.picScrImage4.Size = New System.Drawing.Size(220, 220)
        Me.picScrImage4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage4.TabIndex = 713
        Me.picScrImage4.TabStop = False
        '
        'btnRemove5
        '
        Me.btnRemove5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove5.Location = New System.Drawing.Point(571, 381)
        Me.btnRemove5.Name = "btnRemove5"
        Me.btnRemove5.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove5.TabIndex = 719
        Me.btnRemove5.Text = "x"
        Me.btnRemove5.UseVisualStyleBackColor = True
        '
        'btnAdd5
        '
        Me.btnAdd5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAdd5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnAdd5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd5.Location = New System.Drawing.Point(571, 349)
        Me.btnAdd5.Name = "btnAdd5"
        Me.btnAdd5.Size = New System.Drawing.Size(36, 26)
        Me.btnAdd5.TabIndex = 718
        Me.btnAdd5.Text = "+"
        Me.btnAdd5.UseVisualStyleBackColor = True
        '
        'picScrImage5
        '
        Me.picScrImage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScrImage5.Image = CType(resources.GetObject("picScrImage5.Image"), System.Drawing.Image)
        Me.picScrImage5.ImageLocation = ""
        Me.picScrImage5.Location = New System.Drawing.Point(345, 344)
        Me.picScrImage5.Name = "picScrImage5"
        Me.picScrImage5.Size = New System.Drawing.Size(220, 220)
        Me.picScrImage5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage5.TabIndex = 717
        Me.picScrImage5.TabStop = False
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Size = New System.Drawing.Size(916, 38)
        Me.TlStrip.TabIndex = 721
        Me.TlStrip.Text = "ToolStrip"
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
        'ugbDetails
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance7.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance7
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaisedInset
        Me.ugbDetails.Controls.Add(Me.pbProduct)
        Me.ugbDetails.Controls.Add(Me.lblDisplay)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblPro)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.White
        Me.ugbDetails.HeaderAppearance = Appearance8
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.OnBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 38)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(916, 58)
        Me.ugbDetails.TabIndex = 722
        '
        'pbProduct
        '
        Me.pbProduct.BackColor = System.Drawing.Color.Transparent
        Me.pbProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbProduct.Image = My.Resources.Resources.Screen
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
        Me.lblDisplay.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.ForeColor = System.Drawing.Color.White
        Me.lblDisplay.Location = New System.Drawing.Point(674, 11)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(342, 35)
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
        Me.lblPro.Size = New System.Drawing.Size(196, 32)
        Me.lblPro.TabIndex = 664
        Me.lblPro.Text = "Screen Saver"
        '
        'frmScreenSaver
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.btnRemove5)
        Me.Controls.Add(Me.btnAdd5)
        Me.Controls.Add(Me.picScrImage5)
        Me.Controls.Add(Me.btnRemove4)
        Me.Controls.Add(Me.btnAdd4)
        Me.Controls.Add(Me.picScrImage4)
        Me.Controls.Add(Me.btnRemove3)
        Me.Controls.Add(Me.btnAdd3)
        Me.Controls.Add(Me.picScrImage3)
        Me.Controls.Add(Me.btnRemove2)
        Me.Controls.Add(Me.btnAdd2)
        Me.Controls.Add(Me.picScrImage2)
        Me.Controls.Add(Me.btnRemove1)
        Me.Controls.Add(Me.btnAdd1)
        Me.Controls.Add(Me.picScrImage1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmScreenSaver"
        Me.Text = "Screen Saver"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picScrImage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScrImage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScrImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScrImage4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScrImage5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRemove3 As System.Windows.Forms.Button
    Friend WithEvents btnAdd3 As System.Windows.Forms.Button
    Friend WithEvents picScrImage3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove2 As System.Windows.Forms.Button
    Friend WithEvents btnAdd2 As System.Windows.Forms.Button
    Friend WithEvents picScrImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove1 As System.Windows.Forms.Button
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents picScrImage1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove4 As System.Windows.Forms.Button
    Friend WithEvents btnAdd4 As System.Windows.Forms.Button
    Friend WithEvents picScrImage4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove5 As System.Windows.Forms.Button
    Friend WithEvents btnAdd5 As System.Windows.Forms.Button
    Friend WithEvents picScrImage5 As System.Windows.Forms.PictureBox
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbProduct As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblPro As System.Windows.Forms.Label
End Class
