<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPanel))
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.utpCurrency = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.btnCurrSave = New System.Windows.Forms.Button
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.utpBranding = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnBrandSave = New System.Windows.Forms.Button
        Me.picScrImage1 = New System.Windows.Forms.PictureBox
        Me.utpBackup = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnBupSave = New System.Windows.Forms.Button
        Me.btnBupVerify = New System.Windows.Forms.Button
        Me.btnBupPath = New System.Windows.Forms.Button
        Me.txtBackupPath = New System.Windows.Forms.TextBox
        Me.lblBackupPath = New System.Windows.Forms.Label
        Me.utpUser = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblpassword = New System.Windows.Forms.Label
        Me.btnChange = New System.Windows.Forms.Button
        Me.txtUsrpwd = New System.Windows.Forms.TextBox
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbProduct = New System.Windows.Forms.PictureBox
        Me.lblDisplay = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblPro = New System.Windows.Forms.Label
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.utcEmployee = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.utControlPanel = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tooltipCpanel = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.utpCurrency.SuspendLayout()
        Me.utpBranding.SuspendLayout()
        CType(Me.picScrImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpBackup.SuspendLayout()
        Me.utpUser.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utControlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utControlPanel.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'utpCurrency
        '
        Me.utpCurrency.Controls.Add(Me.cboCurrency)
        Me.utpCurrency.Controls.Add(Me.btnCurrSave)
        Me.utpCurrency.Controls.Add(Me.lblCurrency)
        Me.utpCurrency.Location = New System.Drawing.Point(81, 1)
        Me.utpCurrency.Name = "utpCurrency"
        Me.utpCurrency.Size = New System.Drawing.Size(1105, 481)
        '
        'cboCurrency
        '
        Me.cboCurrency.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(203, 45)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(241, 31)
        Me.cboCurrency.TabIndex = 707
        '
        'btnCurrSave
        '
        Me.btnCurrSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnCurrSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnCurrSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCurrSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCurrSave.Location = New System.Drawing.Point(204, 83)
        Me.btnCurrSave.Name = "btnCurrSave"
        Me.btnCurrSave.Size = New System.Drawing.Size(77, 30)
        Me.btnCurrSave.TabIndex = 706
        Me.btnCurrSave.Text = "Save"
        Me.tooltipCpanel.SetToolTip(Me.btnCurrSave, "Save Currency Details")
        Me.btnCurrSave.UseVisualStyleBackColor = True
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(126, 49)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(67, 16)
        Me.lblCurrency.TabIndex = 703
        Me.lblCurrency.Text = "Currency"
        '
        'utpBranding
        '
        Me.utpBranding.Controls.Add(Me.btnRemove)
        Me.utpBranding.Controls.Add(Me.btnBrandSave)
        Me.utpBranding.Controls.Add(Me.picScrImage1)
        Me.utpBranding.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpBranding.Name = "utpBranding"
        Me.utpBranding.Size = New System.Drawing.Size(1105, 481)
        '
        'btnRemove
        '
        Me.btnRemove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Location = New System.Drawing.Point(383, 97)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(36, 26)
        Me.btnRemove.TabIndex = 703
        Me.btnRemove.Text = "x"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnBrandSave
        '
        Me.btnBrandSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBrandSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBrandSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrandSave.Location = New System.Drawing.Point(383, 66)
        Me.btnBrandSave.Name = "btnBrandSave"
        Me.btnBrandSave.Size = New System.Drawing.Size(36, 26)
        Me.btnBrandSave.TabIndex = 702
        Me.btnBrandSave.Text = "+"
        Me.btnBrandSave.UseVisualStyleBackColor = True
        '
        'picScrImage1
        '
        Me.picScrImage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScrImage1.Image = CType(resources.GetObject("picScrImage1.Image"), System.Drawing.Image)
        Me.picScrImage1.ImageLocation = ""
        Me.picScrImage1.Location = New System.Drawing.Point(157, 65)
        Me.picScrImage1.Name = "picScrImage1"
        Me.picScrImage1.Size = New System.Drawing.Size(220, 220)
        Me.picScrImage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage1.TabIndex = 700
        Me.picScrImage1.TabStop = False
        '
        'utpBackup
        '
        Me.utpBackup.Controls.Add(Me.btnBupSave)
        Me.utpBackup.Controls.Add(Me.btnBupVerify)
        Me.utpBackup.Controls.Add(Me.btnBupPath)
        Me.utpBackup.Controls.Add(Me.txtBackupPath)
        Me.utpBackup.Controls.Add(Me.lblBackupPath)
        Me.utpBackup.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpBackup.Name = "utpBackup"
        Me.utpBackup.Size = New System.Drawing.Size(1105, 481)
        '
        'btnBupSave
        '
        Me.btnBupSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBupSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBupSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBupSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBupSave.Location = New System.Drawing.Point(314, 111)
        Me.btnBupSave.Name = "btnBupSave"
        Me.btnBupSave.Size = New System.Drawing.Size(73, 26)
        Me.btnBupSave.TabIndex = 702
        Me.btnBupSave.Text = "Save"
        Me.tooltipCpanel.SetToolTip(Me.btnBupSave, "Save Backup Path")
        Me.btnBupSave.UseVisualStyleBackColor = True
        '
        'btnBupVerify
        '
        Me.btnBupVerify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBupVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBupVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBupVerify.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBupVerify.Location = New System.Drawing.Point(234, 111)
        Me.btnBupVerify.Name = "btnBupVerify"
        Me.btnBupVerify.Size = New System.Drawing.Size(73, 26)
        Me.btnBupVerify.TabIndex = 4
        Me.btnBupVerify.Text = "Verify"
        Me.tooltipCpanel.SetToolTip(Me.btnBupVerify, "Verify Backup Path")
        Me.btnBupVerify.UseVisualStyleBackColor = True
        '
        'btnBupPath
        '
        Me.btnBupPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBupPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBupPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBupPath.Location = New System.Drawing.Point(557, 66)
        Me.btnBupPath.Name = "btnBupPath"
        Me.btnBupPath.Size = New System.Drawing.Size(41, 23)
        Me.btnBupPath.TabIndex = 2
        Me.btnBupPath.Text = "..."
        Me.tooltipCpanel.SetToolTip(Me.btnBupPath, "Select Backup Folder")
        Me.btnBupPath.UseVisualStyleBackColor = True
        '
        'txtBackupPath
        '
        Me.txtBackupPath.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackupPath.Location = New System.Drawing.Point(233, 66)
        Me.txtBackupPath.Name = "txtBackupPath"
        Me.txtBackupPath.Size = New System.Drawing.Size(320, 23)
        Me.txtBackupPath.TabIndex = 1
        Me.tooltipCpanel.SetToolTip(Me.txtBackupPath, "Enter Backup Path")
        '
        'lblBackupPath
        '
        Me.lblBackupPath.AutoSize = True
        Me.lblBackupPath.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupPath.Location = New System.Drawing.Point(137, 69)
        Me.lblBackupPath.Name = "lblBackupPath"
        Me.lblBackupPath.Size = New System.Drawing.Size(90, 16)
        Me.lblBackupPath.TabIndex = 0
        Me.lblBackupPath.Text = "Backup Path"
        '
        'utpUser
        '
        Me.utpUser.Controls.Add(Me.lblpassword)
        Me.utpUser.Controls.Add(Me.btnChange)
        Me.utpUser.Controls.Add(Me.txtUsrpwd)
        Me.utpUser.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpUser.Name = "utpUser"
        Me.utpUser.Size = New System.Drawing.Size(1105, 481)
        '
        'lblpassword
        '
        Me.lblpassword.AutoSize = True
        Me.lblpassword.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpassword.Location = New System.Drawing.Point(157, 78)
        Me.lblpassword.Name = "lblpassword"
        Me.lblpassword.Size = New System.Drawing.Size(70, 16)
        Me.lblpassword.TabIndex = 704
        Me.lblpassword.Text = "Password"
        '
        'btnChange
        '
        Me.btnChange.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChange.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Location = New System.Drawing.Point(230, 107)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(73, 26)
        Me.btnChange.TabIndex = 703
        Me.btnChange.Text = "Change"
        Me.tooltipCpanel.SetToolTip(Me.btnChange, "Save Backup Path")
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'txtUsrpwd
        '
        Me.txtUsrpwd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsrpwd.Location = New System.Drawing.Point(230, 78)
        Me.txtUsrpwd.Name = "txtUsrpwd"
        Me.txtUsrpwd.Size = New System.Drawing.Size(236, 23)
        Me.txtUsrpwd.TabIndex = 2
        Me.tooltipCpanel.SetToolTip(Me.txtUsrpwd, "Enter Backup Path")
        Me.txtUsrpwd.UseSystemPasswordChar = True
        '
        'ugbDetails
        '
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance41.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance41
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2003Style
        Me.ugbDetails.Controls.Add(Me.pbProduct)
        Me.ugbDetails.Controls.Add(Me.lblDisplay)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblPro)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.White
        Me.ugbDetails.HeaderAppearance = Appearance42
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 38)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1187, 58)
        Me.ugbDetails.TabIndex = 724
        '
        'pbProduct
        '
        Me.pbProduct.BackColor = System.Drawing.Color.Transparent
        Me.pbProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbProduct.Image = My.Resources.ControlPanel
        Me.pbProduct.Location = New System.Drawing.Point(33, 11)
        Me.pbProduct.Name = "pbProduct"
        Me.pbProduct.Size = New System.Drawing.Size(35, 35)
        Me.pbProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProduct.TabIndex = 677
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
        Me.lblPro.Size = New System.Drawing.Size(194, 32)
        Me.lblPro.TabIndex = 664
        Me.lblPro.Text = "Control Panel"
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Size = New System.Drawing.Size(1187, 38)
        Me.TlStrip.TabIndex = 723
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Image = My.Resources.close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(40, 35)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'utcEmployee
        '
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(56, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Appearance39.BorderColor = System.Drawing.Color.White
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.ActiveTabAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Appearance40.FontData.BoldAsString = "False"
        Appearance40.FontData.SizeInPoints = 8.0!
        Appearance40.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.Appearance = Appearance40
        Appearance43.BackColor = System.Drawing.Color.White
        Me.utcEmployee.ClientAreaAppearance = Appearance43
        Me.utcEmployee.Location = New System.Drawing.Point(0, 0)
        Me.utcEmployee.Name = "utcEmployee"
        Me.utcEmployee.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEmployee.Size = New System.Drawing.Size(200, 100)
        Me.utcEmployee.TabIndex = 0
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(196, 77)
        '
        'utControlPanel
        '
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Appearance52.BackColor2 = System.Drawing.Color.Transparent
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance52.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.utControlPanel.ActiveTabAppearance = Appearance52
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.BackColor2 = System.Drawing.Color.Transparent
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance49.BorderColor = System.Drawing.Color.White
        Appearance49.BorderColor2 = System.Drawing.Color.White
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance49.TextHAlignAsString = "Left"
        Me.utControlPanel.Appearance = Appearance49
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BorderColor = System.Drawing.Color.White
        Me.utControlPanel.ClientAreaAppearance = Appearance47
        Me.utControlPanel.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utControlPanel.Controls.Add(Me.utpCurrency)
        Me.utControlPanel.Controls.Add(Me.utpBackup)
        Me.utControlPanel.Controls.Add(Me.utpBranding)
        Me.utControlPanel.Controls.Add(Me.utpUser)
        Me.utControlPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.utControlPanel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Appearance48.BackColor2 = System.Drawing.Color.Transparent
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance48.BorderColor = System.Drawing.Color.Transparent
        Appearance48.BorderColor2 = System.Drawing.Color.Transparent
        Me.utControlPanel.HotTrackAppearance = Appearance48
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.BackColor2 = System.Drawing.Color.Transparent
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.utControlPanel.HotTrackCloseButtonAppearance = Appearance45
        Me.utControlPanel.Location = New System.Drawing.Point(0, 96)
        Me.utControlPanel.Name = "utControlPanel"
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.BackColor2 = System.Drawing.Color.Transparent
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.utControlPanel.SelectedTabAppearance = Appearance46
        Me.utControlPanel.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utControlPanel.Size = New System.Drawing.Size(1187, 483)
        Me.utControlPanel.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.utControlPanel.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.White
        Me.utControlPanel.TabHeaderAreaAppearance = Appearance44
        Me.utControlPanel.TabIndex = 725
        Me.utControlPanel.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.BackColor2 = System.Drawing.Color.Transparent
        UltraTab7.ActiveAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.White
        UltraTab7.Appearance = Appearance51
        Appearance53.BorderColor = System.Drawing.Color.Silver
        UltraTab7.ClientAreaAppearance = Appearance53
        UltraTab7.TabPage = Me.utpCurrency
        UltraTab7.Text = "Currency"
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BackColor2 = System.Drawing.Color.White
        UltraTab8.Appearance = Appearance75
        Appearance73.BorderColor = System.Drawing.Color.Silver
        UltraTab8.ClientAreaAppearance = Appearance73
        UltraTab8.TabPage = Me.utpBranding
        UltraTab8.Text = "Branding"
        Appearance59.BackColor = System.Drawing.Color.White
        UltraTab5.ActiveAppearance = Appearance59
        Appearance66.BackColor = System.Drawing.Color.White
        Appearance66.BackColor2 = System.Drawing.Color.White
        UltraTab5.Appearance = Appearance66
        Appearance61.BorderColor = System.Drawing.Color.Silver
        UltraTab5.ClientAreaAppearance = Appearance61
        UltraTab5.TabPage = Me.utpBackup
        UltraTab5.Text = "Backup"
        Appearance64.BackColor = System.Drawing.Color.White
        UltraTab6.ActiveAppearance = Appearance64
        Appearance74.BackColor = System.Drawing.Color.White
        Appearance74.BackColor2 = System.Drawing.Color.White
        UltraTab6.Appearance = Appearance74
        Appearance60.BorderColor = System.Drawing.Color.Silver
        UltraTab6.ClientAreaAppearance = Appearance60
        UltraTab6.TabPage = Me.utpUser
        UltraTab6.Text = "User"
        Me.utControlPanel.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab5, UltraTab6})
        Me.utControlPanel.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.utControlPanel.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1105, 481)
        '
        'tooltipCpanel
        '
        Me.tooltipCpanel.ForeColor = System.Drawing.Color.Black
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(204, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 30)
        Me.Button1.TabIndex = 706
        Me.Button1.Text = "Save"
        Me.tooltipCpanel.SetToolTip(Me.Button1, "Save Currency Details")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(314, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 26)
        Me.Button2.TabIndex = 702
        Me.Button2.Text = "Save"
        Me.tooltipCpanel.SetToolTip(Me.Button2, "Save Backup Path")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(234, 111)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 26)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Verify"
        Me.tooltipCpanel.SetToolTip(Me.Button3, "Verify Backup Path")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(557, 66)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(41, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "..."
        Me.tooltipCpanel.SetToolTip(Me.Button4, "Select Backup Folder")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(233, 66)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(320, 23)
        Me.TextBox1.TabIndex = 1
        Me.tooltipCpanel.SetToolTip(Me.TextBox1, "Enter Backup Path")
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1088, 481)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(81, 1)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(1088, 481)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ComboBox1)
        Me.UltraTabPageControl2.Controls.Add(Me.Button1)
        Me.UltraTabPageControl2.Controls.Add(Me.Label1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(81, 1)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1088, 481)
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(203, 45)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(241, 24)
        Me.ComboBox1.TabIndex = 707
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(126, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 703
        Me.Label1.Text = "Currency"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Button2)
        Me.UltraTabPageControl3.Controls.Add(Me.Button3)
        Me.UltraTabPageControl3.Controls.Add(Me.Button4)
        Me.UltraTabPageControl3.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl3.Controls.Add(Me.Label2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(81, 1)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1088, 481)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(137, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Backup Path"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Button5)
        Me.UltraTabPageControl4.Controls.Add(Me.Button6)
        Me.UltraTabPageControl4.Controls.Add(Me.PictureBox1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1088, 481)
        '
        'Button5
        '
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(383, 96)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(36, 26)
        Me.Button5.TabIndex = 703
        Me.Button5.Text = "x"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(383, 65)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(36, 26)
        Me.Button6.TabIndex = 702
        Me.Button6.Text = "+"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(157, 65)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 220)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 700
        Me.PictureBox1.TabStop = False
        '
        'frmControlPanel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1204, 578)
        Me.Controls.Add(Me.utControlPanel)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmControlPanel"
        Me.Text = "Control Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpCurrency.ResumeLayout(False)
        Me.utpCurrency.PerformLayout()
        Me.utpBranding.ResumeLayout(False)
        CType(Me.picScrImage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpBackup.ResumeLayout(False)
        Me.utpBackup.PerformLayout()
        Me.utpUser.ResumeLayout(False)
        Me.utpUser.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utControlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utControlPanel.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblPro As System.Windows.Forms.Label
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents utcEmployee As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utControlPanel As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpCurrency As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpBackup As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpBranding As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pbProduct As System.Windows.Forms.PictureBox
    Friend WithEvents lblBackupPath As System.Windows.Forms.Label
    Friend WithEvents btnBupVerify As System.Windows.Forms.Button
    Friend WithEvents btnBupPath As System.Windows.Forms.Button
    Friend WithEvents txtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBupSave As System.Windows.Forms.Button
    Friend WithEvents btnCurrSave As System.Windows.Forms.Button
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents tooltipCpanel As System.Windows.Forms.ToolTip
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents picScrImage1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnBrandSave As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents utpUser As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtUsrpwd As System.Windows.Forms.TextBox
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents lblpassword As System.Windows.Forms.Label
End Class
