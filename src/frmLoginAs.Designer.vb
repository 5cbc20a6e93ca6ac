<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoginAs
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbladminlogin = New System.Windows.Forms.Label
        Me.picaadminlogin = New System.Windows.Forms.PictureBox
        Me.lblcataloglogin = New System.Windows.Forms.Label
        Me.piccataloglogin = New System.Windows.Forms.PictureBox
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblDisplay = New System.Windows.Forms.Label
        Me.pbRegion = New System.Windows.Forms.PictureBox
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblCat = New System.Windows.Forms.Label
        Me.btnLoginExit = New System.Windows.Forms.Button
        CType(Me.picaadminlogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccataloglogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbladminlogin
        '
        Me.lbladminlogin.BackColor = System.Drawing.Color.Transparent
        Me.lbladminlogin.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladminlogin.ForeColor = System.Drawing.Color.Black
        Me.lbladminlogin.Location = New System.Drawing.Point(142, 245)
        Me.lbladminlogin.Name = "lbladminlogin"
        Me.lbladminlogin.Size = New System.Drawing.Size(127, 27)
        Me.lbladminlogin.TabIndex = 737
        Me.lbladminlogin.Text = "Admin"
        Me.lbladminlogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picaadminlogin
        '
        Me.picaadminlogin.BackColor = System.Drawing.Color.White
        Me.picaadminlogin.Image = My.Resources.Resources.Admin_b
        Me.picaadminlogin.ImageLocation = ""
        Me.picaadminlogin.Location = New System.Drawing.Point(146, 128)
        Me.picaadminlogin.Name = "picaadminlogin"
        Me.picaadminlogin.Size = New System.Drawing.Size(121, 116)
        Me.picaadminlogin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picaadminlogin.TabIndex = 736
        Me.picaadminlogin.TabStop = False
        '
        'lblcataloglogin
        '
        Me.lblcataloglogin.BackColor = System.Drawing.Color.Transparent
        Me.lblcataloglogin.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcataloglogin.ForeColor = System.Drawing.Color.Black
        Me.lblcataloglogin.Location = New System.Drawing.Point(327, 245)
        Me.lblcataloglogin.Name = "lblcataloglogin"
        Me.lblcataloglogin.Size = New System.Drawing.Size(127, 27)
        Me.lblcataloglogin.TabIndex = 739
        Me.lblcataloglogin.Text = "Catalog"
        Me.lblcataloglogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'piccataloglogin
        '
        Me.piccataloglogin.BackColor = System.Drawing.Color.White
        Me.piccataloglogin.Image = My.Resources.Resources.Catlog_b
        Me.piccataloglogin.ImageLocation = ""
        Me.piccataloglogin.Location = New System.Drawing.Point(331, 128)
        Me.piccataloglogin.Name = "piccataloglogin"
        Me.piccataloglogin.Size = New System.Drawing.Size(121, 116)
        Me.piccataloglogin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.piccataloglogin.TabIndex = 738
        Me.piccataloglogin.TabStop = False
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = System.Windows.Forms.AnchorStyles.Left
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance1
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.ugbDetails.Controls.Add(Me.lblDisplay)
        Me.ugbDetails.Controls.Add(Me.pbRegion)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblCat)
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance4
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomBorder
        Me.ugbDetails.Location = New System.Drawing.Point(4, 26)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(616, 58)
        Me.ugbDetails.TabIndex = 742
        '
        'lblDisplay
        '
        Me.lblDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDisplay.AutoEllipsis = True
        Me.lblDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblDisplay.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.ForeColor = System.Drawing.Color.White
        Me.lblDisplay.Location = New System.Drawing.Point(268, 1)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(342, 54)
        Me.lblDisplay.TabIndex = 671
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbRegion
        '
        Me.pbRegion.BackColor = System.Drawing.Color.Transparent
        Me.pbRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbRegion.Image = My.Resources.Resources.PC2
        Me.pbRegion.Location = New System.Drawing.Point(36, 9)
        Me.pbRegion.Name = "pbRegion"
        Me.pbRegion.Size = New System.Drawing.Size(35, 35)
        Me.pbRegion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRegion.TabIndex = 676
        Me.pbRegion.TabStop = False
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
        'lblCat
        '
        Me.lblCat.AutoSize = True
        Me.lblCat.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat.ForeColor = System.Drawing.Color.White
        Me.lblCat.Location = New System.Drawing.Point(77, 9)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(127, 32)
        Me.lblCat.TabIndex = 664
        Me.lblCat.Text = "Login as"
        '
        'btnLoginExit
        '
        Me.btnLoginExit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLoginExit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnLoginExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnLoginExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoginExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoginExit.ForeColor = System.Drawing.Color.Maroon
        Me.btnLoginExit.Location = New System.Drawing.Point(590, 2)
        Me.btnLoginExit.Name = "btnLoginExit"
        Me.btnLoginExit.Size = New System.Drawing.Size(32, 28)
        Me.btnLoginExit.TabIndex = 743
        Me.btnLoginExit.Text = "X"
        Me.btnLoginExit.UseVisualStyleBackColor = False
        '
        'frmLoginAs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(625, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.piccataloglogin)
        Me.Controls.Add(Me.picaadminlogin)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.lblcataloglogin)
        Me.Controls.Add(Me.lbladminlogin)
        Me.Controls.Add(Me.btnLoginExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoginAs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login As"
        CType(Me.picaadminlogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccataloglogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbladminlogin As System.Windows.Forms.Label
    Friend WithEvents picaadminlogin As System.Windows.Forms.PictureBox
    Friend WithEvents lblcataloglogin As System.Windows.Forms.Label
    Friend WithEvents piccataloglogin As System.Windows.Forms.PictureBox
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents pbRegion As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents btnLoginExit As System.Windows.Forms.Button
End Class
