<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseCategory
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowseCategory))
        Me.picCatImage4 = New System.Windows.Forms.PictureBox
        Me.picCatImage3 = New System.Windows.Forms.PictureBox
        Me.picCatImage2 = New System.Windows.Forms.PictureBox
        Me.picCatImage1 = New System.Windows.Forms.PictureBox
        Me.picCatImage6 = New System.Windows.Forms.PictureBox
        Me.lblCat1 = New System.Windows.Forms.Label
        Me.lblCat2 = New System.Windows.Forms.Label
        Me.lblCat3 = New System.Windows.Forms.Label
        Me.lblCat6 = New System.Windows.Forms.Label
        Me.lblCat5 = New System.Windows.Forms.Label
        Me.lblCat4 = New System.Windows.Forms.Label
        Me.ConMenuExit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.lblCatName = New System.Windows.Forms.Label
        Me.picLogOff = New System.Windows.Forms.PictureBox
        Me.picNext = New System.Windows.Forms.PictureBox
        Me.picPrevious = New System.Windows.Forms.PictureBox
        Me.lblLogOff = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.ugrpMenu = New Infragistics.Win.Misc.UltraGroupBox
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.picCatImage5 = New System.Windows.Forms.PictureBox
        CType(Me.picCatImage4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCatImage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCatImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCatImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCatImage6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConMenuExit.SuspendLayout()
        CType(Me.picLogOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrevious, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.ugrpMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugrpMenu.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCatImage5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picCatImage4
        '
        Me.picCatImage4.BackColor = System.Drawing.Color.White
        Me.picCatImage4.ImageLocation = ""
        Me.picCatImage4.Location = New System.Drawing.Point(117, 391)
        Me.picCatImage4.Name = "picCatImage4"
        Me.picCatImage4.Size = New System.Drawing.Size(280, 280)
        Me.picCatImage4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCatImage4.TabIndex = 727
        Me.picCatImage4.TabStop = False
        '
        'picCatImage3
        '
        Me.picCatImage3.BackColor = System.Drawing.Color.White
        Me.picCatImage3.ImageLocation = ""
        Me.picCatImage3.Location = New System.Drawing.Point(683, 64)
        Me.picCatImage3.Name = "picCatImage3"
        Me.picCatImage3.Size = New System.Drawing.Size(280, 280)
        Me.picCatImage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCatImage3.TabIndex = 723
        Me.picCatImage3.TabStop = False
        '
        'picCatImage2
        '
        Me.picCatImage2.BackColor = System.Drawing.Color.White
        Me.picCatImage2.ErrorImage = Nothing
        Me.picCatImage2.ImageLocation = ""
        Me.picCatImage2.Location = New System.Drawing.Point(400, 64)
        Me.picCatImage2.Name = "picCatImage2"
        Me.picCatImage2.Size = New System.Drawing.Size(280, 280)
        Me.picCatImage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCatImage2.TabIndex = 722
        Me.picCatImage2.TabStop = False
        '
        'picCatImage1
        '
        Me.picCatImage1.BackColor = System.Drawing.Color.White
        Me.picCatImage1.ImageLocation = ""
        Me.picCatImage1.Location = New System.Drawing.Point(117, 64)
        Me.picCatImage1.Name = "picCatImage1"
        Me.picCatImage1.Size = New System.Drawing.Size(280, 280)
        Me.picCatImage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCatImage1.TabIndex = 721
        Me.picCatImage1.TabStop = False
        '
        'picCatImage6
        '
        Me.picCatImage6.BackColor = System.Drawing.Color.White
        Me.picCatImage6.ImageLocation = ""
        Me.picCatImage6.Location = New System.Drawing.Point(683, 390)
        Me.picCatImage6.Name = "picCatImage6"
        Me.picCatImage6.Size = New System.Drawing.Size(280, 280)
        Me.picCatImage6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCatImage6.TabIndex = 731
        Me.picCatImage6.TabStop = False
        '
        'lblCat1
        '
        Me.lblCat1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCat1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat1.ForeColor = System.Drawing.Color.Black
        Me.lblCat1.Location = New System.Drawing.Point(126, 308)
        Me.lblCat1.Name = "lblCat1"
        Me.lblCat1.Size = New System.Drawing.Size(263, 27)
        Me.lblCat1.TabIndex = 735
        Me.lblCat1.Text = "Image 1"
        Me.lblCat1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCat2
        '
        Me.lblCat2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCat2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat2.ForeColor = System.Drawing.Color.Black
        Me.lblCat2.Location = New System.Drawing.Point(408, 308)
        Me.lblCat2.Name = "lblCat2"
        Me.lblCat2.Size = New System.Drawing.Size(263, 27)
        Me.lblCat2.TabIndex = 736
        Me.lblCat2.Text = "Image 2"
        Me.lblCat2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCat3
        '
        Me.lblCat3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCat3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat3.ForeColor = System.Drawing.Color.Black
        Me.lblCat3.Location = New System.Drawing.Point(691, 308)
        Me.lblCat3.Name = "lblCat3"
        Me.lblCat3.Size = New System.Drawing.Size(263, 27)
        Me.lblCat3.TabIndex = 737
        Me.lblCat3.Text = "Image 3"
        Me.lblCat3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCat6
        '
        Me.lblCat6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCat6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat6.ForeColor = System.Drawing.Color.Black
        Me.lblCat6.Location = New System.Drawing.Point(691, 633)
        Me.lblCat6.Name = "lblCat6"
        Me.lblCat6.Size = New System.Drawing.Size(263, 27)
        Me.lblCat6.TabIndex = 740
        Me.lblCat6.Text = "Image 6"
        Me.lblCat6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCat5
        '
        Me.lblCat5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCat5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat5.ForeColor = System.Drawing.Color.Black
        Me.lblCat5.Location = New System.Drawing.Point(408, 633)
        Me.lblCat5.Name = "lblCat5"
        Me.lblCat5.Size = New System.Drawing.Size(263, 27)
        Me.lblCat5.TabIndex = 739
        Me.lblCat5.Text = "Image 5"
        Me.lblCat5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCat4
        '
        Me.lblCat4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCat4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat4.ForeColor = System.Drawing.Color.Black
        Me.lblCat4.Location = New System.Drawing.Point(124, 633)
        Me.lblCat4.Name = "lblCat4"
        Me.lblCat4.Size = New System.Drawing.Size(263, 27)
        Me.lblCat4.TabIndex = 738
        Me.lblCat4.Text = "Image 4"
        Me.lblCat4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConMenuExit
        '
        Me.ConMenuExit.BackColor = System.Drawing.Color.Transparent
        Me.ConMenuExit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExit})
        Me.ConMenuExit.Name = "ConMenuExit"
        Me.ConMenuExit.Size = New System.Drawing.Size(101, 28)
        '
        'tsmiExit
        '
        Me.tsmiExit.BackColor = System.Drawing.Color.White
        Me.tsmiExit.Font = New System.Drawing.Font("Calibri Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(100, 24)
        Me.tsmiExit.Text = "Exit"
        '
        'lblCatName
        '
        Me.lblCatName.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblCatName.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatName.ForeColor = System.Drawing.Color.White
        Me.lblCatName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCatName.Location = New System.Drawing.Point(84, 12)
        Me.lblCatName.Name = "lblCatName"
        Me.lblCatName.Size = New System.Drawing.Size(290, 41)
        Me.lblCatName.TabIndex = 743
        Me.lblCatName.Text = "Select Category"
        '
        'picLogOff
        '
        Me.picLogOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.picLogOff.Image = My.Resources.Exit2
        Me.picLogOff.Location = New System.Drawing.Point(74, 10)
        Me.picLogOff.Name = "picLogOff"
        Me.picLogOff.Size = New System.Drawing.Size(32, 32)
        Me.picLogOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogOff.TabIndex = 744
        Me.picLogOff.TabStop = False
        '
        'picNext
        '
        Me.picNext.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picNext.Image = My.Resources.next3
        Me.picNext.Location = New System.Drawing.Point(995, 339)
        Me.picNext.Name = "picNext"
        Me.picNext.Size = New System.Drawing.Size(55, 55)
        Me.picNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNext.TabIndex = 745
        Me.picNext.TabStop = False
        '
        'picPrevious
        '
        Me.picPrevious.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.picPrevious.Image = My.Resources.Previous3
        Me.picPrevious.Location = New System.Drawing.Point(28, 339)
        Me.picPrevious.Name = "picPrevious"
        Me.picPrevious.Size = New System.Drawing.Size(55, 55)
        Me.picPrevious.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPrevious.TabIndex = 746
        Me.picPrevious.TabStop = False
        '
        'lblLogOff
        '
        Me.lblLogOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblLogOff.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogOff.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblLogOff.Location = New System.Drawing.Point(858, 37)
        Me.lblLogOff.Name = "lblLogOff"
        Me.lblLogOff.Size = New System.Drawing.Size(56, 17)
        Me.lblLogOff.TabIndex = 753
        Me.lblLogOff.Text = "Log Off"
        Me.lblLogOff.Visible = False
        '
        'ugbDetails
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance1.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance1
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.ugrpMenu)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lblLogOff)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.White
        Me.ugbDetails.HeaderAppearance = Appearance2
        Me.ugbDetails.HeaderBorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 0)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(820, 58)
        Me.ugbDetails.TabIndex = 756
        '
        'ugrpMenu
        '
        Me.ugrpMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugrpMenu.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugrpMenu.Controls.Add(Me.picExit)
        Me.ugrpMenu.Controls.Add(Me.picLogOff)
        Me.ugrpMenu.Location = New System.Drawing.Point(596, 2)
        Me.ugrpMenu.Name = "ugrpMenu"
        Me.ugrpMenu.Size = New System.Drawing.Size(223, 54)
        Me.ugrpMenu.TabIndex = 757
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.picExit.Image = My.Resources.Exit1
        Me.picExit.Location = New System.Drawing.Point(38, 19)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(20, 20)
        Me.picExit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExit.TabIndex = 758
        Me.picExit.TabStop = False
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
        Me.btnNext.Location = New System.Drawing.Point(941, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'picCatImage5
        '
        Me.picCatImage5.BackColor = System.Drawing.Color.White
        Me.picCatImage5.ImageLocation = ""
        Me.picCatImage5.Location = New System.Drawing.Point(400, 391)
        Me.picCatImage5.Name = "picCatImage5"
        Me.picCatImage5.Size = New System.Drawing.Size(280, 280)
        Me.picCatImage5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCatImage5.TabIndex = 729
        Me.picCatImage5.TabStop = False
        '
        'frmBrowseCategory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(820, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCatName)
        Me.Controls.Add(Me.picPrevious)
        Me.Controls.Add(Me.picNext)
        Me.Controls.Add(Me.lblCat1)
        Me.Controls.Add(Me.lblCat4)
        Me.Controls.Add(Me.lblCat6)
        Me.Controls.Add(Me.picCatImage4)
        Me.Controls.Add(Me.lblCat5)
        Me.Controls.Add(Me.lblCat2)
        Me.Controls.Add(Me.lblCat3)
        Me.Controls.Add(Me.picCatImage1)
        Me.Controls.Add(Me.picCatImage2)
        Me.Controls.Add(Me.picCatImage3)
        Me.Controls.Add(Me.picCatImage5)
        Me.Controls.Add(Me.picCatImage6)
        Me.Controls.Add(Me.ugbDetails)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBrowseCategory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picCatImage4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCatImage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCatImage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCatImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCatImage6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConMenuExit.ResumeLayout(False)
        CType(Me.picLogOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrevious, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.ugrpMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugrpMenu.ResumeLayout(False)
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCatImage5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picCatImage4 As System.Windows.Forms.PictureBox
    Friend WithEvents picCatImage3 As System.Windows.Forms.PictureBox
    Friend WithEvents picCatImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents picCatImage1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCatImage6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCat1 As System.Windows.Forms.Label
    Friend WithEvents lblCat2 As System.Windows.Forms.Label
    Friend WithEvents lblCat3 As System.Windows.Forms.Label
    Friend WithEvents lblCat6 As System.Windows.Forms.Label
    Friend WithEvents lblCat5 As System.Windows.Forms.Label
    Friend WithEvents lblCat4 As System.Windows.Forms.Label
    Friend WithEvents ConMenuExit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCatName As System.Windows.Forms.Label
    Friend WithEvents picLogOff As System.Windows.Forms.PictureBox
    Friend WithEvents picNext As System.Windows.Forms.PictureBox
    Friend WithEvents picPrevious As System.Windows.Forms.PictureBox
    Friend WithEvents lblLogOff As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents picCatImage5 As System.Windows.Forms.PictureBox
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents ugrpMenu As Infragistics.Win.Misc.UltraGroupBox

End Class
