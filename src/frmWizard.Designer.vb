<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWizard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnIntro = New System.Windows.Forms.Button()
        Me.btnNextNew = New System.Windows.Forms.Button()
        Me.btnFinishNew = New System.Windows.Forms.Button()
        Me.btnPreviousNew = New System.Windows.Forms.Button()
        Me.ttWizard = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSkip = New System.Windows.Forms.Button()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.btnSkipCat = New System.Windows.Forms.Button()
        Me.btnPrevCat = New System.Windows.Forms.Button()
        Me.btnNxtCat = New System.Windows.Forms.Button()
        Me.btnSkipProduct = New System.Windows.Forms.Button()
        Me.btnNxtProduct = New System.Windows.Forms.Button()
        Me.btnSkipbussType = New System.Windows.Forms.Button()
        Me.btnNextBusType = New System.Windows.Forms.Button()
        Me.btnIntroClose = New System.Windows.Forms.Button()
        Me.btnPrevProduct = New System.Windows.Forms.Button()
        Me.btnSkipNew = New System.Windows.Forms.Button()
        Me.tpFinish = New System.Windows.Forms.TabPage()
        Me.lblThankYou = New System.Windows.Forms.Label()
        Me.tpCategory = New System.Windows.Forms.TabPage()
        Me.ugbRegion = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbRegion = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.lblReg = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ufteRegion = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.lblRegion = New System.Windows.Forms.Label()
        Me.txtCategory = New System.Windows.Forms.TextBox()
        Me.tpProduct = New System.Windows.Forms.TabPage()
        Me.ugbProduct = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbProduct = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblProductH = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ufteProduct = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtProduct = New System.Windows.Forms.TextBox()
        Me.tpBusinessType = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbEmp = New System.Windows.Forms.PictureBox()
        Me.lblOrgange = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnNxtBussType = New System.Windows.Forms.Button()
        Me.lblbussinesstype = New System.Windows.Forms.Label()
        Me.btnPrevBussType = New System.Windows.Forms.Button()
        Me.cboBusinessType = New System.Windows.Forms.ComboBox()
        Me.ufteEmp = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.tpIntro = New System.Windows.Forms.TabPage()
        Me.lblIntro = New System.Windows.Forms.Label()
        Me.tcWizard = New System.Windows.Forms.TabControl()
        Me.tpFinish.SuspendLayout()
        Me.tpCategory.SuspendLayout()
        CType(Me.ugbRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbRegion.SuspendLayout()
        CType(Me.pbRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProduct.SuspendLayout()
        CType(Me.ugbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbProduct.SuspendLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBusinessType.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpIntro.SuspendLayout()
        Me.tcWizard.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnIntro
        '
        Me.btnIntro.BackColor = System.Drawing.Color.Transparent
        Me.btnIntro.BackgroundImage = Global.Xplore.My.Resources.Resources.previous_gray
        Me.btnIntro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnIntro.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnIntro.FlatAppearance.BorderSize = 0
        Me.btnIntro.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnIntro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIntro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntro.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntro.Location = New System.Drawing.Point(181, 549)
        Me.btnIntro.Name = "btnIntro"
        Me.btnIntro.Size = New System.Drawing.Size(151, 30)
        Me.btnIntro.TabIndex = 669
        Me.btnIntro.Text = "Previous"
        Me.btnIntro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnIntro, "Previous")
        Me.btnIntro.UseVisualStyleBackColor = False
        Me.btnIntro.Visible = False
        '
        'btnNextNew
        '
        Me.btnNextNew.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnNextNew.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnNextNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextNew.ForeColor = System.Drawing.Color.White
        Me.btnNextNew.Location = New System.Drawing.Point(554, 501)
        Me.btnNextNew.Name = "btnNextNew"
        Me.btnNextNew.Size = New System.Drawing.Size(106, 28)
        Me.btnNextNew.TabIndex = 700
        Me.btnNextNew.Text = "Next >"
        Me.btnNextNew.UseVisualStyleBackColor = False
        '
        'btnFinishNew
        '
        Me.btnFinishNew.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnFinishNew.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnFinishNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFinishNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinishNew.ForeColor = System.Drawing.Color.White
        Me.btnFinishNew.Location = New System.Drawing.Point(554, 501)
        Me.btnFinishNew.Name = "btnFinishNew"
        Me.btnFinishNew.Size = New System.Drawing.Size(106, 28)
        Me.btnFinishNew.TabIndex = 699
        Me.btnFinishNew.Text = "Finish"
        Me.btnFinishNew.UseVisualStyleBackColor = False
        Me.btnFinishNew.Visible = False
        '
        'btnPreviousNew
        '
        Me.btnPreviousNew.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnPreviousNew.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnPreviousNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviousNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviousNew.ForeColor = System.Drawing.Color.White
        Me.btnPreviousNew.Location = New System.Drawing.Point(442, 501)
        Me.btnPreviousNew.Name = "btnPreviousNew"
        Me.btnPreviousNew.Size = New System.Drawing.Size(106, 28)
        Me.btnPreviousNew.TabIndex = 698
        Me.btnPreviousNew.Text = "< Previous"
        Me.btnPreviousNew.UseVisualStyleBackColor = False
        '
        'btnSkip
        '
        Me.btnSkip.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip.BackgroundImage = Global.Xplore.My.Resources.Resources.skip_gray
        Me.btnSkip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip.FlatAppearance.BorderSize = 0
        Me.btnSkip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(102, 30)
        Me.btnSkip.TabIndex = 680
        Me.btnSkip.Text = "Skip"
        Me.btnSkip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkip, "Skip Wizard")
        Me.btnSkip.UseVisualStyleBackColor = False
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.Transparent
        Me.btnFinish.BackgroundImage = Global.Xplore.My.Resources.Resources.finish_green_wizard
        Me.btnFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnFinish.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnFinish.FlatAppearance.BorderSize = 0
        Me.btnFinish.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFinish.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFinish.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.Location = New System.Drawing.Point(214, 535)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(129, 30)
        Me.btnFinish.TabIndex = 681
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnFinish, "Finish")
        Me.btnFinish.UseVisualStyleBackColor = False
        '
        'btnSkipCat
        '
        Me.btnSkipCat.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipCat.BackgroundImage = Global.Xplore.My.Resources.Resources.skip_gray
        Me.btnSkipCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipCat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipCat.FlatAppearance.BorderSize = 0
        Me.btnSkipCat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipCat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipCat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipCat.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipCat.Name = "btnSkipCat"
        Me.btnSkipCat.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipCat.TabIndex = 674
        Me.btnSkipCat.Text = "Skip"
        Me.btnSkipCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipCat, "Skip Wizard")
        Me.btnSkipCat.UseVisualStyleBackColor = False
        '
        'btnPrevCat
        '
        Me.btnPrevCat.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevCat.BackgroundImage = Global.Xplore.My.Resources.Resources.previous_gray
        Me.btnPrevCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevCat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevCat.FlatAppearance.BorderSize = 0
        Me.btnPrevCat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevCat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevCat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevCat.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevCat.Name = "btnPrevCat"
        Me.btnPrevCat.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevCat.TabIndex = 675
        Me.btnPrevCat.Text = "Previous"
        Me.btnPrevCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevCat, "Previous")
        Me.btnPrevCat.UseVisualStyleBackColor = False
        '
        'btnNxtCat
        '
        Me.btnNxtCat.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtCat.BackgroundImage = Global.Xplore.My.Resources.Resources.next_gray
        Me.btnNxtCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtCat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtCat.FlatAppearance.BorderSize = 0
        Me.btnNxtCat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtCat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtCat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtCat.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtCat.Name = "btnNxtCat"
        Me.btnNxtCat.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtCat.TabIndex = 676
        Me.btnNxtCat.Text = "Next"
        Me.btnNxtCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtCat, "Next")
        Me.btnNxtCat.UseVisualStyleBackColor = False
        '
        'btnSkipProduct
        '
        Me.btnSkipProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipProduct.BackgroundImage = Global.Xplore.My.Resources.Resources.skip_gray
        Me.btnSkipProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipProduct.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipProduct.FlatAppearance.BorderSize = 0
        Me.btnSkipProduct.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipProduct.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipProduct.Name = "btnSkipProduct"
        Me.btnSkipProduct.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipProduct.TabIndex = 671
        Me.btnSkipProduct.Text = "Skip"
        Me.btnSkipProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipProduct, "Skip")
        Me.btnSkipProduct.UseVisualStyleBackColor = False
        '
        'btnNxtProduct
        '
        Me.btnNxtProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtProduct.BackgroundImage = Global.Xplore.My.Resources.Resources.next_gray
        Me.btnNxtProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtProduct.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtProduct.FlatAppearance.BorderSize = 0
        Me.btnNxtProduct.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtProduct.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtProduct.Name = "btnNxtProduct"
        Me.btnNxtProduct.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtProduct.TabIndex = 673
        Me.btnNxtProduct.Text = "Next"
        Me.btnNxtProduct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtProduct, "Next")
        Me.btnNxtProduct.UseVisualStyleBackColor = False
        '
        'btnSkipbussType
        '
        Me.btnSkipbussType.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipbussType.BackgroundImage = Global.Xplore.My.Resources.Resources.skip_gray
        Me.btnSkipbussType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipbussType.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipbussType.FlatAppearance.BorderSize = 0
        Me.btnSkipbussType.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipbussType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipbussType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipbussType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipbussType.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipbussType.Name = "btnSkipbussType"
        Me.btnSkipbussType.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipbussType.TabIndex = 668
        Me.btnSkipbussType.Text = "Skip"
        Me.btnSkipbussType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipbussType, "Skip Wizard")
        Me.btnSkipbussType.UseVisualStyleBackColor = False
        '
        'btnNextBusType
        '
        Me.btnNextBusType.BackColor = System.Drawing.Color.Transparent
        Me.btnNextBusType.BackgroundImage = Global.Xplore.My.Resources.Resources.next_gray
        Me.btnNextBusType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNextBusType.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNextBusType.FlatAppearance.BorderSize = 0
        Me.btnNextBusType.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNextBusType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNextBusType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextBusType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextBusType.Location = New System.Drawing.Point(238, 533)
        Me.btnNextBusType.Name = "btnNextBusType"
        Me.btnNextBusType.Size = New System.Drawing.Size(97, 30)
        Me.btnNextBusType.TabIndex = 670
        Me.btnNextBusType.Text = "Next"
        Me.btnNextBusType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNextBusType, "Next")
        Me.btnNextBusType.UseVisualStyleBackColor = False
        '
        'btnIntroClose
        '
        Me.btnIntroClose.BackColor = System.Drawing.Color.Transparent
        Me.btnIntroClose.BackgroundImage = Global.Xplore.My.Resources.Resources.skip_gray
        Me.btnIntroClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnIntroClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnIntroClose.FlatAppearance.BorderSize = 0
        Me.btnIntroClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnIntroClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIntroClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntroClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntroClose.Location = New System.Drawing.Point(55, 520)
        Me.btnIntroClose.Name = "btnIntroClose"
        Me.btnIntroClose.Size = New System.Drawing.Size(102, 30)
        Me.btnIntroClose.TabIndex = 28
        Me.btnIntroClose.Text = "Skip"
        Me.btnIntroClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnIntroClose, "Skip Wizard")
        Me.btnIntroClose.UseVisualStyleBackColor = False
        '
        'btnPrevProduct
        '
        Me.btnPrevProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevProduct.BackgroundImage = Global.Xplore.My.Resources.Resources.previous_gray
        Me.btnPrevProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevProduct.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevProduct.FlatAppearance.BorderSize = 0
        Me.btnPrevProduct.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevProduct.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevProduct.Name = "btnPrevProduct"
        Me.btnPrevProduct.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevProduct.TabIndex = 672
        Me.btnPrevProduct.Text = "Previous"
        Me.btnPrevProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevProduct, "Previous")
        Me.btnPrevProduct.UseVisualStyleBackColor = False
        '
        'btnSkipNew
        '
        Me.btnSkipNew.BackColor = System.Drawing.Color.Gray
        Me.btnSkipNew.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSkipNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnSkipNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipNew.ForeColor = System.Drawing.Color.White
        Me.btnSkipNew.Location = New System.Drawing.Point(34, 499)
        Me.btnSkipNew.Name = "btnSkipNew"
        Me.btnSkipNew.Size = New System.Drawing.Size(106, 28)
        Me.btnSkipNew.TabIndex = 702
        Me.btnSkipNew.Text = "Skip Wizard"
        Me.btnSkipNew.UseVisualStyleBackColor = False
        '
        'tpFinish
        '
        Me.tpFinish.BackgroundImage = Global.Xplore.My.Resources.Resources.wizard_finish
        Me.tpFinish.Controls.Add(Me.lblThankYou)
        Me.tpFinish.Controls.Add(Me.btnFinish)
        Me.tpFinish.Controls.Add(Me.btnSkip)
        Me.tpFinish.Location = New System.Drawing.Point(4, 22)
        Me.tpFinish.Name = "tpFinish"
        Me.tpFinish.Size = New System.Drawing.Size(701, 486)
        Me.tpFinish.TabIndex = 7
        Me.tpFinish.Text = "Finish"
        Me.tpFinish.UseVisualStyleBackColor = True
        '
        'lblThankYou
        '
        Me.lblThankYou.BackColor = System.Drawing.Color.Transparent
        Me.lblThankYou.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThankYou.Location = New System.Drawing.Point(54, 276)
        Me.lblThankYou.Name = "lblThankYou"
        Me.lblThankYou.Size = New System.Drawing.Size(400, 196)
        Me.lblThankYou.TabIndex = 683
        Me.lblThankYou.Text = resources.GetString("lblThankYou.Text")
        '
        'tpCategory
        '
        Me.tpCategory.BackColor = System.Drawing.Color.White
        Me.tpCategory.Controls.Add(Me.ugbRegion)
        Me.tpCategory.Controls.Add(Me.ufteRegion)
        Me.tpCategory.Controls.Add(Me.lblRegion)
        Me.tpCategory.Controls.Add(Me.txtCategory)
        Me.tpCategory.Controls.Add(Me.btnNxtCat)
        Me.tpCategory.Controls.Add(Me.btnPrevCat)
        Me.tpCategory.Controls.Add(Me.btnSkipCat)
        Me.tpCategory.Location = New System.Drawing.Point(4, 22)
        Me.tpCategory.Name = "tpCategory"
        Me.tpCategory.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCategory.Size = New System.Drawing.Size(701, 486)
        Me.tpCategory.TabIndex = 4
        Me.tpCategory.Text = "Category"
        Me.tpCategory.UseVisualStyleBackColor = True
        '
        'ugbRegion
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbRegion.Appearance = Appearance35
        Me.ugbRegion.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbRegion.Controls.Add(Me.pbRegion)
        Me.ugbRegion.Controls.Add(Me.Label5)
        Me.ugbRegion.Controls.Add(Me.Label9)
        Me.ugbRegion.Controls.Add(Me.Button5)
        Me.ugbRegion.Controls.Add(Me.lblReg)
        Me.ugbRegion.Controls.Add(Me.Button6)
        Me.ugbRegion.Dock = System.Windows.Forms.DockStyle.Top
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbRegion.HeaderAppearance = Appearance36
        Me.ugbRegion.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbRegion.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbRegion.Location = New System.Drawing.Point(3, 3)
        Me.ugbRegion.Name = "ugbRegion"
        Me.ugbRegion.Size = New System.Drawing.Size(695, 58)
        Me.ugbRegion.TabIndex = 682
        '
        'pbRegion
        '
        Me.pbRegion.BackColor = System.Drawing.Color.Transparent
        Me.pbRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbRegion.Image = Global.Xplore.My.Resources.Resources.Category
        Me.pbRegion.Location = New System.Drawing.Point(608, 5)
        Me.pbRegion.Name = "pbRegion"
        Me.pbRegion.Size = New System.Drawing.Size(50, 50)
        Me.pbRegion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRegion.TabIndex = 675
        Me.pbRegion.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(757, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 18)
        Me.Label5.TabIndex = 671
        Me.Label5.Text = "John Smith"
        Me.Label5.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(811, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 18)
        Me.Label9.TabIndex = 663
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(950, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 26)
        Me.Button5.TabIndex = 657
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'lblReg
        '
        Me.lblReg.AutoSize = True
        Me.lblReg.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReg.ForeColor = System.Drawing.Color.White
        Me.lblReg.Location = New System.Drawing.Point(27, 11)
        Me.lblReg.Name = "lblReg"
        Me.lblReg.Size = New System.Drawing.Size(138, 32)
        Me.lblReg.TabIndex = 664
        Me.lblReg.Text = "Category"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(776, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 26)
        Me.Button6.TabIndex = 658
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'ufteRegion
        '
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.FontData.BoldAsString = "False"
        Appearance34.FontData.ItalicAsString = "False"
        Appearance34.FontData.Name = "Tahoma"
        Appearance34.FontData.SizeInPoints = 8.25!
        Appearance34.FontData.StrikeoutAsString = "False"
        Appearance34.FontData.UnderlineAsString = "False"
        Me.ufteRegion.Appearance = Appearance34
        Me.ufteRegion.Location = New System.Drawing.Point(34, 392)
        Me.ufteRegion.Name = "ufteRegion"
        Me.ufteRegion.ReadOnly = True
        Me.ufteRegion.Size = New System.Drawing.Size(624, 99)
        Me.ufteRegion.TabIndex = 678
        Me.ufteRegion.Value = resources.GetString("ufteRegion.Value")
        '
        'lblRegion
        '
        Me.lblRegion.AutoSize = True
        Me.lblRegion.BackColor = System.Drawing.Color.Transparent
        Me.lblRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegion.Location = New System.Drawing.Point(33, 102)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Size = New System.Drawing.Size(220, 32)
        Me.lblRegion.TabIndex = 12
        Me.lblRegion.Text = "Please enter  Category" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter each Category in new line"
        '
        'txtCategory
        '
        Me.txtCategory.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategory.ForeColor = System.Drawing.Color.Black
        Me.txtCategory.Location = New System.Drawing.Point(36, 137)
        Me.txtCategory.Multiline = True
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCategory.Size = New System.Drawing.Size(255, 203)
        Me.txtCategory.TabIndex = 11
        '
        'tpProduct
        '
        Me.tpProduct.BackColor = System.Drawing.Color.White
        Me.tpProduct.Controls.Add(Me.ugbProduct)
        Me.tpProduct.Controls.Add(Me.ufteProduct)
        Me.tpProduct.Controls.Add(Me.lblProduct)
        Me.tpProduct.Controls.Add(Me.txtProduct)
        Me.tpProduct.Controls.Add(Me.btnNxtProduct)
        Me.tpProduct.Controls.Add(Me.btnSkipProduct)
        Me.tpProduct.Controls.Add(Me.btnPrevProduct)
        Me.tpProduct.Location = New System.Drawing.Point(4, 22)
        Me.tpProduct.Name = "tpProduct"
        Me.tpProduct.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProduct.Size = New System.Drawing.Size(701, 486)
        Me.tpProduct.TabIndex = 3
        Me.tpProduct.Text = "Product"
        Me.tpProduct.UseVisualStyleBackColor = True
        '
        'ugbProduct
        '
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbProduct.Appearance = Appearance38
        Me.ugbProduct.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbProduct.Controls.Add(Me.pbProduct)
        Me.ugbProduct.Controls.Add(Me.Label4)
        Me.ugbProduct.Controls.Add(Me.Label7)
        Me.ugbProduct.Controls.Add(Me.Button3)
        Me.ugbProduct.Controls.Add(Me.lblProductH)
        Me.ugbProduct.Controls.Add(Me.Button4)
        Me.ugbProduct.Dock = System.Windows.Forms.DockStyle.Top
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbProduct.HeaderAppearance = Appearance39
        Me.ugbProduct.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbProduct.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbProduct.Location = New System.Drawing.Point(3, 3)
        Me.ugbProduct.Name = "ugbProduct"
        Me.ugbProduct.Size = New System.Drawing.Size(695, 58)
        Me.ugbProduct.TabIndex = 681
        '
        'pbProduct
        '
        Me.pbProduct.BackColor = System.Drawing.Color.Transparent
        Me.pbProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbProduct.Image = Global.Xplore.My.Resources.Resources.Product
        Me.pbProduct.Location = New System.Drawing.Point(608, 3)
        Me.pbProduct.Name = "pbProduct"
        Me.pbProduct.Size = New System.Drawing.Size(50, 50)
        Me.pbProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProduct.TabIndex = 675
        Me.pbProduct.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(757, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 18)
        Me.Label4.TabIndex = 671
        Me.Label4.Text = "John Smith"
        Me.Label4.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(811, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 18)
        Me.Label7.TabIndex = 663
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(950, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 26)
        Me.Button3.TabIndex = 657
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'lblProductH
        '
        Me.lblProductH.AutoSize = True
        Me.lblProductH.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductH.ForeColor = System.Drawing.Color.White
        Me.lblProductH.Location = New System.Drawing.Point(27, 11)
        Me.lblProductH.Name = "lblProductH"
        Me.lblProductH.Size = New System.Drawing.Size(118, 32)
        Me.lblProductH.TabIndex = 664
        Me.lblProductH.Text = "Product"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(776, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 26)
        Me.Button4.TabIndex = 658
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'ufteProduct
        '
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.FontData.BoldAsString = "False"
        Appearance37.FontData.ItalicAsString = "False"
        Appearance37.FontData.Name = "Tahoma"
        Appearance37.FontData.SizeInPoints = 8.25!
        Appearance37.FontData.StrikeoutAsString = "False"
        Appearance37.FontData.UnderlineAsString = "False"
        Me.ufteProduct.Appearance = Appearance37
        Me.ufteProduct.Location = New System.Drawing.Point(34, 381)
        Me.ufteProduct.Name = "ufteProduct"
        Me.ufteProduct.ReadOnly = True
        Me.ufteProduct.Size = New System.Drawing.Size(624, 99)
        Me.ufteProduct.TabIndex = 675
        Me.ufteProduct.Value = resources.GetString("ufteProduct.Value")
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(33, 102)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(211, 32)
        Me.lblProduct.TabIndex = 10
        Me.lblProduct.Text = "Please enter Product Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter each Product in new line"
        '
        'txtProduct
        '
        Me.txtProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct.ForeColor = System.Drawing.Color.Black
        Me.txtProduct.Location = New System.Drawing.Point(36, 137)
        Me.txtProduct.Multiline = True
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProduct.Size = New System.Drawing.Size(255, 203)
        Me.txtProduct.TabIndex = 9
        '
        'tpBusinessType
        '
        Me.tpBusinessType.BackColor = System.Drawing.Color.White
        Me.tpBusinessType.Controls.Add(Me.Label16)
        Me.tpBusinessType.Controls.Add(Me.ugbDetails)
        Me.tpBusinessType.Controls.Add(Me.cboBusinessType)
        Me.tpBusinessType.Controls.Add(Me.btnNextBusType)
        Me.tpBusinessType.Controls.Add(Me.btnSkipbussType)
        Me.tpBusinessType.Controls.Add(Me.ufteEmp)
        Me.tpBusinessType.Location = New System.Drawing.Point(4, 22)
        Me.tpBusinessType.Name = "tpBusinessType"
        Me.tpBusinessType.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBusinessType.Size = New System.Drawing.Size(701, 486)
        Me.tpBusinessType.TabIndex = 1
        Me.tpBusinessType.Text = "Business Type"
        Me.tpBusinessType.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(43, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(101, 16)
        Me.Label16.TabIndex = 679
        Me.Label16.Text = "Business Type"
        '
        'ugbDetails
        '
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance32
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.pbEmp)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.Label3)
        Me.ugbDetails.Controls.Add(Me.btnNxtBussType)
        Me.ugbDetails.Controls.Add(Me.lblbussinesstype)
        Me.ugbDetails.Controls.Add(Me.btnPrevBussType)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance33
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(3, 3)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(695, 58)
        Me.ugbDetails.TabIndex = 672
        '
        'pbEmp
        '
        Me.pbEmp.BackColor = System.Drawing.Color.Transparent
        Me.pbEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbEmp.Image = Global.Xplore.My.Resources.Resources.business
        Me.pbEmp.Location = New System.Drawing.Point(608, 2)
        Me.pbEmp.Name = "pbEmp"
        Me.pbEmp.Size = New System.Drawing.Size(50, 50)
        Me.pbEmp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEmp.TabIndex = 674
        Me.pbEmp.TabStop = False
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(811, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 18)
        Me.Label3.TabIndex = 663
        '
        'btnNxtBussType
        '
        Me.btnNxtBussType.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtBussType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNxtBussType.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNxtBussType.FlatAppearance.BorderSize = 0
        Me.btnNxtBussType.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNxtBussType.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNxtBussType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNxtBussType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtBussType.Location = New System.Drawing.Point(950, 20)
        Me.btnNxtBussType.Name = "btnNxtBussType"
        Me.btnNxtBussType.Size = New System.Drawing.Size(30, 26)
        Me.btnNxtBussType.TabIndex = 657
        Me.btnNxtBussType.UseVisualStyleBackColor = False
        Me.btnNxtBussType.Visible = False
        '
        'lblbussinesstype
        '
        Me.lblbussinesstype.AutoSize = True
        Me.lblbussinesstype.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbussinesstype.ForeColor = System.Drawing.Color.White
        Me.lblbussinesstype.Location = New System.Drawing.Point(27, 11)
        Me.lblbussinesstype.Name = "lblbussinesstype"
        Me.lblbussinesstype.Size = New System.Drawing.Size(133, 32)
        Me.lblbussinesstype.TabIndex = 664
        Me.lblbussinesstype.Text = "Business"
        '
        'btnPrevBussType
        '
        Me.btnPrevBussType.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevBussType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrevBussType.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrevBussType.FlatAppearance.BorderSize = 0
        Me.btnPrevBussType.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrevBussType.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnPrevBussType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnPrevBussType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevBussType.Location = New System.Drawing.Point(776, 20)
        Me.btnPrevBussType.Name = "btnPrevBussType"
        Me.btnPrevBussType.Size = New System.Drawing.Size(30, 26)
        Me.btnPrevBussType.TabIndex = 658
        Me.btnPrevBussType.UseVisualStyleBackColor = False
        Me.btnPrevBussType.Visible = False
        '
        'cboBusinessType
        '
        Me.cboBusinessType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBusinessType.FormattingEnabled = True
        Me.cboBusinessType.Items.AddRange(New Object() {"Restaurant", "Coffee shop", "Jewellery", "Computer Shop", "Others"})
        Me.cboBusinessType.Location = New System.Drawing.Point(154, 114)
        Me.cboBusinessType.Name = "cboBusinessType"
        Me.cboBusinessType.Size = New System.Drawing.Size(210, 24)
        Me.cboBusinessType.TabIndex = 678
        '
        'ufteEmp
        '
        Appearance27.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.FontData.ItalicAsString = "False"
        Appearance27.FontData.Name = "Tahoma"
        Appearance27.FontData.SizeInPoints = 8.25!
        Appearance27.FontData.StrikeoutAsString = "False"
        Appearance27.FontData.UnderlineAsString = "False"
        Me.ufteEmp.Appearance = Appearance27
        Me.ufteEmp.Location = New System.Drawing.Point(34, 380)
        Me.ufteEmp.Name = "ufteEmp"
        Me.ufteEmp.ReadOnly = True
        Me.ufteEmp.Size = New System.Drawing.Size(624, 99)
        Me.ufteEmp.TabIndex = 667
        Me.ufteEmp.Value = resources.GetString("ufteEmp.Value")
        '
        'tpIntro
        '
        Me.tpIntro.BackgroundImage = Global.Xplore.My.Resources.Resources.wizard_main
        Me.tpIntro.Controls.Add(Me.lblIntro)
        Me.tpIntro.Controls.Add(Me.btnIntroClose)
        Me.tpIntro.Location = New System.Drawing.Point(4, 22)
        Me.tpIntro.Name = "tpIntro"
        Me.tpIntro.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIntro.Size = New System.Drawing.Size(701, 486)
        Me.tpIntro.TabIndex = 0
        Me.tpIntro.Text = "Introduction"
        Me.tpIntro.UseVisualStyleBackColor = True
        '
        'lblIntro
        '
        Me.lblIntro.AutoSize = True
        Me.lblIntro.BackColor = System.Drawing.Color.Transparent
        Me.lblIntro.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.Location = New System.Drawing.Point(124, 420)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(482, 32)
        Me.lblIntro.TabIndex = 29
        Me.lblIntro.Text = "This wizard will help you create basic master data for your organization" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "We strongly recommend you " & _
            "to follow each step carefully."
        Me.lblIntro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tcWizard
        '
        Me.tcWizard.Controls.Add(Me.tpIntro)
        Me.tcWizard.Controls.Add(Me.tpBusinessType)
        Me.tcWizard.Controls.Add(Me.tpCategory)
        Me.tcWizard.Controls.Add(Me.tpProduct)
        Me.tcWizard.Controls.Add(Me.tpFinish)
        Me.tcWizard.Location = New System.Drawing.Point(-3, -6)
        Me.tcWizard.Name = "tcWizard"
        Me.tcWizard.SelectedIndex = 0
        Me.tcWizard.Size = New System.Drawing.Size(709, 512)
        Me.tcWizard.TabIndex = 0
        '
        'frmWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(718, 544)
        Me.Controls.Add(Me.btnSkipNew)
        Me.Controls.Add(Me.tcWizard)
        Me.Controls.Add(Me.btnIntro)
        Me.Controls.Add(Me.btnNextNew)
        Me.Controls.Add(Me.btnFinishNew)
        Me.Controls.Add(Me.btnPreviousNew)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Startup Wizard"
        Me.tpFinish.ResumeLayout(False)
        Me.tpCategory.ResumeLayout(False)
        Me.tpCategory.PerformLayout()
        CType(Me.ugbRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbRegion.ResumeLayout(False)
        Me.ugbRegion.PerformLayout()
        CType(Me.pbRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpProduct.ResumeLayout(False)
        Me.tpProduct.PerformLayout()
        CType(Me.ugbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbProduct.ResumeLayout(False)
        Me.ugbProduct.PerformLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBusinessType.ResumeLayout(False)
        Me.tpBusinessType.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpIntro.ResumeLayout(False)
        Me.tpIntro.PerformLayout()
        Me.tcWizard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnIntro As System.Windows.Forms.Button
    Friend WithEvents ttWizard As System.Windows.Forms.ToolTip
    Friend WithEvents btnNextNew As System.Windows.Forms.Button
    Friend WithEvents btnFinishNew As System.Windows.Forms.Button
    Friend WithEvents btnPreviousNew As System.Windows.Forms.Button
    Friend WithEvents btnSkipNew As System.Windows.Forms.Button
    Friend WithEvents tpFinish As System.Windows.Forms.TabPage
    Friend WithEvents lblThankYou As System.Windows.Forms.Label
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents btnSkip As System.Windows.Forms.Button
    Friend WithEvents tpCategory As System.Windows.Forms.TabPage
    Friend WithEvents ugbRegion As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbRegion As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ufteRegion As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblRegion As System.Windows.Forms.Label
    Friend WithEvents txtCategory As System.Windows.Forms.TextBox
    Friend WithEvents btnNxtCat As System.Windows.Forms.Button
    Friend WithEvents btnPrevCat As System.Windows.Forms.Button
    Friend WithEvents btnSkipCat As System.Windows.Forms.Button
    Friend WithEvents tpProduct As System.Windows.Forms.TabPage
    Friend WithEvents ugbProduct As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbProduct As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lblProductH As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ufteProduct As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents btnNxtProduct As System.Windows.Forms.Button
    Friend WithEvents btnSkipProduct As System.Windows.Forms.Button
    Friend WithEvents tpBusinessType As System.Windows.Forms.TabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbEmp As System.Windows.Forms.PictureBox
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnNxtBussType As System.Windows.Forms.Button
    Friend WithEvents lblbussinesstype As System.Windows.Forms.Label
    Friend WithEvents btnPrevBussType As System.Windows.Forms.Button
    Friend WithEvents cboBusinessType As System.Windows.Forms.ComboBox
    Friend WithEvents btnNextBusType As System.Windows.Forms.Button
    Friend WithEvents btnSkipbussType As System.Windows.Forms.Button
    Friend WithEvents ufteEmp As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents tpIntro As System.Windows.Forms.TabPage
    Friend WithEvents lblIntro As System.Windows.Forms.Label
    Friend WithEvents btnIntroClose As System.Windows.Forms.Button
    Friend WithEvents tcWizard As System.Windows.Forms.TabControl
    Friend WithEvents btnPrevProduct As System.Windows.Forms.Button
End Class
