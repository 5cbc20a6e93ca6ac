<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialSplash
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrialSplash))
        Me.btnIagree = New System.Windows.Forms.Button
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.picIagree = New System.Windows.Forms.PictureBox
        Me.lblGalbetia = New System.Windows.Forms.LinkLabel
        Me.lblText = New System.Windows.Forms.Label
        Me.picREgister = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblTrial = New System.Windows.Forms.Label
        Me.lblwarning = New System.Windows.Forms.Label
        Me.Picxplore = New System.Windows.Forms.PictureBox
        Me.picspinso = New System.Windows.Forms.PictureBox
        Me.ttsplash = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnvideo = New System.Windows.Forms.Button
        Me.btnIAgreeNew = New System.Windows.Forms.Button
        Me.btnLoginExit = New System.Windows.Forms.Button
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picREgister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picxplore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnIagree
        '
        Me.btnIagree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIagree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIagree.ForeColor = System.Drawing.Color.Maroon
        Me.btnIagree.Location = New System.Drawing.Point(524, 288)
        Me.btnIagree.Name = "btnIagree"
        Me.btnIagree.Size = New System.Drawing.Size(75, 23)
        Me.btnIagree.TabIndex = 0
        Me.btnIagree.Text = "I Agree"
        Me.btnIagree.UseVisualStyleBackColor = True
        Me.btnIagree.Visible = False
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.Transparent
        Me.picExit.Location = New System.Drawing.Point(341, 50)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(23, 22)
        Me.picExit.TabIndex = 17
        Me.picExit.TabStop = False
        '
        'picIagree
        '
        Me.picIagree.BackColor = System.Drawing.Color.Transparent
        Me.picIagree.Location = New System.Drawing.Point(248, 14)
        Me.picIagree.Name = "picIagree"
        Me.picIagree.Size = New System.Drawing.Size(78, 28)
        Me.picIagree.TabIndex = 18
        Me.picIagree.TabStop = False
        Me.picIagree.Visible = False
        '
        'lblGalbetia
        '
        Me.lblGalbetia.AutoSize = True
        Me.lblGalbetia.BackColor = System.Drawing.Color.Transparent
        Me.lblGalbetia.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGalbetia.ForeColor = System.Drawing.Color.White
        Me.lblGalbetia.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblGalbetia.LinkColor = System.Drawing.Color.White
        Me.lblGalbetia.Location = New System.Drawing.Point(203, 288)
        Me.lblGalbetia.Name = "lblGalbetia"
        Me.lblGalbetia.Size = New System.Drawing.Size(106, 16)
        Me.lblGalbetia.TabIndex = 19
        Me.lblGalbetia.TabStop = True
        Me.lblGalbetia.Text = "www.vendor.example"
        Me.lblGalbetia.Visible = False
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Gray
        Me.lblText.Location = New System.Drawing.Point(1, 314)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(198, 17)
        Me.lblText.TabIndex = 20
        Me.lblText.Text = "a software product company"
        Me.lblText.Visible = False
        '
        'picREgister
        '
        Me.picREgister.BackColor = System.Drawing.Color.Transparent
        Me.picREgister.Location = New System.Drawing.Point(218, 246)
        Me.picREgister.Name = "picREgister"
        Me.picREgister.Size = New System.Drawing.Size(136, 28)
        Me.picREgister.TabIndex = 21
        Me.picREgister.TabStop = False
        Me.picREgister.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(529, 267)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 23)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Test -2"
        Me.Label2.Visible = False
        '
        'lblTrial
        '
        Me.lblTrial.BackColor = System.Drawing.Color.Transparent
        Me.lblTrial.Font = New System.Drawing.Font("Trebuchet MS", 12.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblTrial.ForeColor = System.Drawing.Color.Black
        Me.lblTrial.Location = New System.Drawing.Point(176, 76)
        Me.lblTrial.Name = "lblTrial"
        Me.lblTrial.Size = New System.Drawing.Size(445, 37)
        Me.lblTrial.TabIndex = 32
        Me.lblTrial.Text = "Thank you for evaluating Xplore"
        '
        'lblwarning
        '
        Me.lblwarning.BackColor = System.Drawing.Color.Transparent
        Me.lblwarning.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwarning.ForeColor = System.Drawing.Color.Black
        Me.lblwarning.Location = New System.Drawing.Point(181, 102)
        Me.lblwarning.Name = "lblwarning"
        Me.lblwarning.Size = New System.Drawing.Size(326, 158)
        Me.lblwarning.TabIndex = 33
        Me.lblwarning.Text = resources.GetString("lblwarning.Text")
        '
        'Picxplore
        '
        Me.Picxplore.BackColor = System.Drawing.Color.Transparent
        Me.Picxplore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Picxplore.Location = New System.Drawing.Point(12, 14)
        Me.Picxplore.Name = "Picxplore"
        Me.Picxplore.Size = New System.Drawing.Size(109, 45)
        Me.Picxplore.TabIndex = 44
        Me.Picxplore.TabStop = False
        Me.ttsplash.SetToolTip(Me.Picxplore, "Visit Xplore page")
        '
        'picspinso
        '
        Me.picspinso.BackColor = System.Drawing.Color.Transparent
        Me.picspinso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picspinso.Location = New System.Drawing.Point(377, 35)
        Me.picspinso.Name = "picspinso"
        Me.picspinso.Size = New System.Drawing.Size(80, 24)
        Me.picspinso.TabIndex = 45
        Me.picspinso.TabStop = False
        Me.ttsplash.SetToolTip(Me.picspinso, "Visit vendor.example")
        '
        'btnvideo
        '
        Me.btnvideo.BackColor = System.Drawing.Color.Gray
        Me.btnvideo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnvideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnvideo.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnvideo.ForeColor = System.Drawing.Color.White
        Me.btnvideo.Location = New System.Drawing.Point(4, 282)
        Me.btnvideo.Name = "btnvideo"
        Me.btnvideo.Size = New System.Drawing.Size(107, 28)
        Me.btnvideo.TabIndex = 46
        Me.btnvideo.Text = "Watch video"
        Me.btnvideo.UseVisualStyleBackColor = False
        Me.btnvideo.Visible = False
        '
        'btnIAgreeNew
        '
        Me.btnIAgreeNew.BackColor = System.Drawing.Color.White
        Me.btnIAgreeNew.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnIAgreeNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnIAgreeNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIAgreeNew.ForeColor = System.Drawing.Color.Black
        Me.btnIAgreeNew.Location = New System.Drawing.Point(425, 282)
        Me.btnIAgreeNew.Name = "btnIAgreeNew"
        Me.btnIAgreeNew.Size = New System.Drawing.Size(75, 28)
        Me.btnIAgreeNew.TabIndex = 47
        Me.btnIAgreeNew.Text = "I Agree"
        Me.btnIAgreeNew.UseVisualStyleBackColor = False
        '
        'btnLoginExit
        '
        Me.btnLoginExit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLoginExit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnLoginExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnLoginExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoginExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoginExit.ForeColor = System.Drawing.Color.Maroon
        Me.btnLoginExit.Location = New System.Drawing.Point(473, 8)
        Me.btnLoginExit.Name = "btnLoginExit"
        Me.btnLoginExit.Size = New System.Drawing.Size(32, 28)
        Me.btnLoginExit.TabIndex = 53
        Me.btnLoginExit.Text = "X"
        Me.btnLoginExit.UseVisualStyleBackColor = False
        '
        'frmTrialSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.I_Agree
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(512, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLoginExit)
        Me.Controls.Add(Me.btnIAgreeNew)
        Me.Controls.Add(Me.btnvideo)
        Me.Controls.Add(Me.picspinso)
        Me.Controls.Add(Me.Picxplore)
        Me.Controls.Add(Me.lblwarning)
        Me.Controls.Add(Me.lblTrial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picREgister)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblGalbetia)
        Me.Controls.Add(Me.picIagree)
        Me.Controls.Add(Me.picExit)
        Me.Controls.Add(Me.btnIagree)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTrialSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picREgister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picxplore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnIagree As System.Windows.Forms.Button
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picIagree As System.Windows.Forms.PictureBox
    Friend WithEvents lblGalbetia As System.Windows.Forms.LinkLabel
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picREgister As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTrial As System.Windows.Forms.Label
    Friend WithEvents lblwarning As System.Windows.Forms.Label
    Friend WithEvents Picxplore As System.Windows.Forms.PictureBox
    Friend WithEvents picspinso As System.Windows.Forms.PictureBox
    Friend WithEvents ttsplash As System.Windows.Forms.ToolTip
    Friend WithEvents btnvideo As System.Windows.Forms.Button
    Friend WithEvents btnIAgreeNew As System.Windows.Forms.Button
    Friend WithEvents btnLoginExit As System.Windows.Forms.Button
End Class
