<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseProduct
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowseProduct))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.picProImage1 = New System.Windows.Forms.PictureBox
        Me.picProImage4 = New System.Windows.Forms.PictureBox
        Me.picProImage3 = New System.Windows.Forms.PictureBox
        Me.picProImage2 = New System.Windows.Forms.PictureBox
        Me.lblProName = New System.Windows.Forms.Label
        Me.lblProDescription = New System.Windows.Forms.Label
        Me.lblProStrkoutPrice = New System.Windows.Forms.Label
        Me.lblProPrice = New System.Windows.Forms.Label
        Me.lblProCode = New System.Windows.Forms.Label
        Me.ConMenuExit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.picNext = New System.Windows.Forms.PictureBox
        Me.picPrevious = New System.Windows.Forms.PictureBox
        Me.picBack = New System.Windows.Forms.PictureBox
        Me.lblOutofStock = New System.Windows.Forms.Label
        Me.lblLogOff = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.ugrpmenu = New Infragistics.Win.Misc.UltraGroupBox
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.picLogOff = New System.Windows.Forms.PictureBox
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.tooltipPro = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picProImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProImage4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProImage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConMenuExit.SuspendLayout()
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrevious, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.ugrpmenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugrpmenu.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picProImage1
        '
        Me.picProImage1.ImageLocation = ""
        Me.picProImage1.Location = New System.Drawing.Point(90, 72)
        Me.picProImage1.Name = "picProImage1"
        Me.picProImage1.Size = New System.Drawing.Size(460, 460)
        Me.picProImage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProImage1.TabIndex = 721
        Me.picProImage1.TabStop = False
        '
        'picProImage4
        '
        Me.picProImage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProImage4.Image = CType(resources.GetObject("picProImage4.Image"), System.Drawing.Image)
        Me.picProImage4.ImageLocation = ""
        Me.picProImage4.Location = New System.Drawing.Point(252, 541)
        Me.picProImage4.Name = "picProImage4"
        Me.picProImage4.Size = New System.Drawing.Size(62, 62)
        Me.picProImage4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProImage4.TabIndex = 727
        Me.picProImage4.TabStop = False
        '
        'picProImage3
        '
        Me.picProImage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProImage3.Image = CType(resources.GetObject("picProImage3.Image"), System.Drawing.Image)
        Me.picProImage3.ImageLocation = ""
        Me.picProImage3.Location = New System.Drawing.Point(173, 541)
        Me.picProImage3.Name = "picProImage3"
        Me.picProImage3.Size = New System.Drawing.Size(62, 62)
        Me.picProImage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProImage3.TabIndex = 723
        Me.picProImage3.TabStop = False
        '
        'picProImage2
        '
        Me.picProImage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProImage2.Image = CType(resources.GetObject("picProImage2.Image"), System.Drawing.Image)
        Me.picProImage2.ImageLocation = ""
        Me.picProImage2.Location = New System.Drawing.Point(94, 541)
        Me.picProImage2.Name = "picProImage2"
        Me.picProImage2.Size = New System.Drawing.Size(62, 62)
        Me.picProImage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProImage2.TabIndex = 722
        Me.picProImage2.TabStop = False
        '
        'lblProName
        '
        Me.lblProName.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblProName.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProName.ForeColor = System.Drawing.Color.White
        Me.lblProName.Location = New System.Drawing.Point(84, 12)
        Me.lblProName.Name = "lblProName"
        Me.lblProName.Size = New System.Drawing.Size(506, 41)
        Me.lblProName.TabIndex = 735
        Me.lblProName.Text = "Product"
        '
        'lblProDescription
        '
        Me.lblProDescription.Font = New System.Drawing.Font("Calibri Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProDescription.Location = New System.Drawing.Point(565, 165)
        Me.lblProDescription.Name = "lblProDescription"
        Me.lblProDescription.Size = New System.Drawing.Size(442, 360)
        Me.lblProDescription.TabIndex = 736
        Me.lblProDescription.Text = "Description"
        '
        'lblProStrkoutPrice
        '
        Me.lblProStrkoutPrice.AutoSize = True
        Me.lblProStrkoutPrice.BackColor = System.Drawing.Color.White
        Me.lblProStrkoutPrice.Font = New System.Drawing.Font("Calibri Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProStrkoutPrice.ForeColor = System.Drawing.Color.DarkGray
        Me.lblProStrkoutPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProStrkoutPrice.Location = New System.Drawing.Point(721, 128)
        Me.lblProStrkoutPrice.Name = "lblProStrkoutPrice"
        Me.lblProStrkoutPrice.Size = New System.Drawing.Size(30, 23)
        Me.lblProStrkoutPrice.TabIndex = 737
        Me.lblProStrkoutPrice.Text = "12"
        Me.lblProStrkoutPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProPrice
        '
        Me.lblProPrice.AutoSize = True
        Me.lblProPrice.BackColor = System.Drawing.Color.White
        Me.lblProPrice.Font = New System.Drawing.Font("Calibri Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProPrice.Location = New System.Drawing.Point(558, 124)
        Me.lblProPrice.Name = "lblProPrice"
        Me.lblProPrice.Size = New System.Drawing.Size(60, 29)
        Me.lblProPrice.TabIndex = 738
        Me.lblProPrice.Text = "Price"
        Me.lblProPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProCode
        '
        Me.lblProCode.AutoSize = True
        Me.lblProCode.BackColor = System.Drawing.Color.Transparent
        Me.lblProCode.Font = New System.Drawing.Font("Calibri Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProCode.ForeColor = System.Drawing.Color.Gray
        Me.lblProCode.Location = New System.Drawing.Point(506, 536)
        Me.lblProCode.Name = "lblProCode"
        Me.lblProCode.Size = New System.Drawing.Size(42, 19)
        Me.lblProCode.TabIndex = 739
        Me.lblProCode.Text = "Code"
        Me.lblProCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ConMenuExit
        '
        Me.ConMenuExit.BackColor = System.Drawing.Color.Transparent
        Me.ConMenuExit.Font = New System.Drawing.Font("Calibri Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConMenuExit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExit})
        Me.ConMenuExit.Name = "ConMenuExit"
        Me.ConMenuExit.Size = New System.Drawing.Size(103, 28)
        '
        'tsmiExit
        '
        Me.tsmiExit.BackColor = System.Drawing.Color.White
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(102, 24)
        Me.tsmiExit.Text = "Exit"
        '
        'picNext
        '
        Me.picNext.Image = My.Resources.Resources.next3
        Me.picNext.Location = New System.Drawing.Point(1045, 305)
        Me.picNext.Name = "picNext"
        Me.picNext.Size = New System.Drawing.Size(55, 55)
        Me.picNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNext.TabIndex = 747
        Me.picNext.TabStop = False
        '
        'picPrevious
        '
        Me.picPrevious.Image = My.Resources.Resources.Previous3
        Me.picPrevious.Location = New System.Drawing.Point(3, 305)
        Me.picPrevious.Name = "picPrevious"
        Me.picPrevious.Size = New System.Drawing.Size(55, 55)
        Me.picPrevious.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPrevious.TabIndex = 748
        Me.picPrevious.TabStop = False
        '
        'picBack
        '
        Me.picBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.picBack.Image = My.Resources.Resources.backarrow
        Me.picBack.Location = New System.Drawing.Point(12, 11)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(35, 35)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack.TabIndex = 752
        Me.picBack.TabStop = False
        Me.tooltipPro.SetToolTip(Me.picBack, "Back to Category")
        '
        'lblOutofStock
        '
        Me.lblOutofStock.BackColor = System.Drawing.Color.IndianRed
        Me.lblOutofStock.Font = New System.Drawing.Font("Calibri Light", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutofStock.ForeColor = System.Drawing.Color.White
        Me.lblOutofStock.Location = New System.Drawing.Point(425, 80)
        Me.lblOutofStock.Name = "lblOutofStock"
        Me.lblOutofStock.Size = New System.Drawing.Size(123, 28)
        Me.lblOutofStock.TabIndex = 753
        Me.lblOutofStock.Text = "Out Of Stock"
        Me.lblOutofStock.Visible = False
        '
        'lblLogOff
        '
        Me.lblLogOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblLogOff.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogOff.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblLogOff.Location = New System.Drawing.Point(877, 36)
        Me.lblLogOff.Name = "lblLogOff"
        Me.lblLogOff.Size = New System.Drawing.Size(56, 17)
        Me.lblLogOff.TabIndex = 754
        Me.lblLogOff.Text = "Log Off"
        Me.lblLogOff.Visible = False
        '
        'ugbDetails
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance2.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance2
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.ugbDetails.Controls.Add(Me.ugrpmenu)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.picBack)
        Me.ugbDetails.Controls.Add(Me.lblLogOff)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.White
        Me.ugbDetails.HeaderAppearance = Appearance1
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 0)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(820, 58)
        Me.ugbDetails.TabIndex = 755
        '
        'ugrpmenu
        '
        Me.ugrpmenu.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.ugrpmenu.Controls.Add(Me.picExit)
        Me.ugrpmenu.Controls.Add(Me.picLogOff)
        Me.ugrpmenu.Dock = System.Windows.Forms.DockStyle.Right
        Me.ugrpmenu.Location = New System.Drawing.Point(596, 1)
        Me.ugrpmenu.Name = "ugrpmenu"
        Me.ugrpmenu.Size = New System.Drawing.Size(223, 54)
        Me.ugrpmenu.TabIndex = 757
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.picExit.Image = My.Resources.Resources.Exit1
        Me.picExit.Location = New System.Drawing.Point(38, 19)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(20, 20)
        Me.picExit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExit.TabIndex = 759
        Me.picExit.TabStop = False
        '
        'picLogOff
        '
        Me.picLogOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.picLogOff.Image = My.Resources.Resources.Exit2
        Me.picLogOff.Location = New System.Drawing.Point(74, 10)
        Me.picLogOff.Name = "picLogOff"
        Me.picLogOff.Size = New System.Drawing.Size(32, 32)
        Me.picLogOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogOff.TabIndex = 758
        Me.picLogOff.TabStop = False
        Me.tooltipPro.SetToolTip(Me.picLogOff, "Log Off")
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
        'lblProductName
        '
        Me.lblProductName.BackColor = System.Drawing.Color.White
        Me.lblProductName.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.Black
        Me.lblProductName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProductName.Location = New System.Drawing.Point(556, 85)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(498, 38)
        Me.lblProductName.TabIndex = 756
        Me.lblProductName.Text = "ggg"
        Me.lblProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tooltipPro
        '
        Me.tooltipPro.ForeColor = System.Drawing.Color.Black
        '
        'frmBrowseProduct
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(820, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.picPrevious)
        Me.Controls.Add(Me.picNext)
        Me.Controls.Add(Me.lblOutofStock)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.picProImage4)
        Me.Controls.Add(Me.picProImage3)
        Me.Controls.Add(Me.lblProCode)
        Me.Controls.Add(Me.picProImage2)
        Me.Controls.Add(Me.lblProName)
        Me.Controls.Add(Me.picProImage1)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.lblProDescription)
        Me.Controls.Add(Me.lblProPrice)
        Me.Controls.Add(Me.lblProStrkoutPrice)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrowseProduct"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picProImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProImage4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProImage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProImage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConMenuExit.ResumeLayout(False)
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrevious, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.ugrpmenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugrpmenu.ResumeLayout(False)
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picProImage1 As System.Windows.Forms.PictureBox
    Friend WithEvents picProImage4 As System.Windows.Forms.PictureBox
    Friend WithEvents picProImage3 As System.Windows.Forms.PictureBox
    Friend WithEvents picProImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProName As System.Windows.Forms.Label
    Friend WithEvents lblProDescription As System.Windows.Forms.Label
    Friend WithEvents lblProStrkoutPrice As System.Windows.Forms.Label
    Friend WithEvents lblProPrice As System.Windows.Forms.Label
    Friend WithEvents lblProCode As System.Windows.Forms.Label
    Friend WithEvents ConMenuExit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picNext As System.Windows.Forms.PictureBox
    Friend WithEvents picPrevious As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutofStock As System.Windows.Forms.Label
    Friend WithEvents lblLogOff As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents tooltipPro As System.Windows.Forms.ToolTip
    Friend WithEvents ugrpmenu As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picLogOff As System.Windows.Forms.PictureBox
End Class
