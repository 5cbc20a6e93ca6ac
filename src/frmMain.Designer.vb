<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.tsmiMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCategoryMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiProductMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiScreenSaver = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiControlPanel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOnlineTutorialVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmWebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmwwwspinsolitecom = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmwwwspinsocom = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUsrInterf = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmShowSteps = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrlogout = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.BackColor = System.Drawing.Color.Gray
        Me.mnuMain.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMain.GripMargin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMaster, Me.tsmiReports, Me.tsmiAdmin, Me.tsmHelp, Me.tsmiUsrInterf, Me.tsmExit, Me.tsmWindow})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mnuMain.Size = New System.Drawing.Size(804, 32)
        Me.mnuMain.TabIndex = 3
        Me.mnuMain.Text = "Main Menu"
        '
        'tsmiMaster
        '
        Me.tsmiMaster.BackColor = System.Drawing.Color.Gray
        Me.tsmiMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCategoryMaster, Me.tsmiProductMaster, Me.tsmiScreenSaver})
        Me.tsmiMaster.ForeColor = System.Drawing.Color.White
        Me.tsmiMaster.Image = My.Resources.Resources.Master_icon24_1
        Me.tsmiMaster.Name = "tsmiMaster"
        Me.tsmiMaster.Size = New System.Drawing.Size(86, 28)
        Me.tsmiMaster.Text = "Master"
        '
        'tsmiCategoryMaster
        '
        Me.tsmiCategoryMaster.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmiCategoryMaster.ForeColor = System.Drawing.Color.Black
        Me.tsmiCategoryMaster.Name = "tsmiCategoryMaster"
        Me.tsmiCategoryMaster.Size = New System.Drawing.Size(170, 26)
        Me.tsmiCategoryMaster.Text = "Category"
        '
        'tsmiProductMaster
        '
        Me.tsmiProductMaster.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmiProductMaster.ForeColor = System.Drawing.Color.Black
        Me.tsmiProductMaster.Name = "tsmiProductMaster"
        Me.tsmiProductMaster.Size = New System.Drawing.Size(170, 26)
        Me.tsmiProductMaster.Text = "Product"
        '
        'tsmiScreenSaver
        '
        Me.tsmiScreenSaver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmiScreenSaver.ForeColor = System.Drawing.Color.Black
        Me.tsmiScreenSaver.Name = "tsmiScreenSaver"
        Me.tsmiScreenSaver.Size = New System.Drawing.Size(170, 26)
        Me.tsmiScreenSaver.Text = "Screen Saver"
        '
        'tsmiReports
        '
        Me.tsmiReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiReport})
        Me.tsmiReports.ForeColor = System.Drawing.Color.White
        Me.tsmiReports.Image = My.Resources.Resources.Report_icon24
        Me.tsmiReports.Name = "tsmiReports"
        Me.tsmiReports.Size = New System.Drawing.Size(92, 28)
        Me.tsmiReports.Text = "Reports"
        '
        'tsmiReport
        '
        Me.tsmiReport.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmiReport.Name = "tsmiReport"
        Me.tsmiReport.Size = New System.Drawing.Size(127, 26)
        Me.tsmiReport.Text = "Report"
        '
        'tsmiAdmin
        '
        Me.tsmiAdmin.BackColor = System.Drawing.Color.Gray
        Me.tsmiAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSettings, Me.DataToolStripMenuItem})
        Me.tsmiAdmin.ForeColor = System.Drawing.Color.White
        Me.tsmiAdmin.Image = My.Resources.Resources.admin_icon24_3
        Me.tsmiAdmin.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAdmin.Name = "tsmiAdmin"
        Me.tsmiAdmin.Size = New System.Drawing.Size(92, 28)
        Me.tsmiAdmin.Text = "Admin"
        '
        'tsmiSettings
        '
        Me.tsmiSettings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmiSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiControlPanel, Me.tsmiRegister})
        Me.tsmiSettings.ForeColor = System.Drawing.Color.Black
        Me.tsmiSettings.Name = "tsmiSettings"
        Me.tsmiSettings.Size = New System.Drawing.Size(136, 26)
        Me.tsmiSettings.Text = "Settings"
        '
        'tsmiControlPanel
        '
        Me.tsmiControlPanel.Name = "tsmiControlPanel"
        Me.tsmiControlPanel.Size = New System.Drawing.Size(173, 26)
        Me.tsmiControlPanel.Text = "Control Panel"
        '
        'tsmiRegister
        '
        Me.tsmiRegister.Name = "tsmiRegister"
        Me.tsmiRegister.Size = New System.Drawing.Size(173, 26)
        Me.tsmiRegister.Text = "Registered To"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBup, Me.tsmiRestore})
        Me.DataToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'tsmiBup
        '
        Me.tsmiBup.Name = "tsmiBup"
        Me.tsmiBup.Size = New System.Drawing.Size(133, 26)
        Me.tsmiBup.Text = "Backup"
        '
        'tsmiRestore
        '
        Me.tsmiRestore.Name = "tsmiRestore"
        Me.tsmiRestore.Size = New System.Drawing.Size(133, 26)
        Me.tsmiRestore.Text = "Restore"
        '
        'tsmHelp
        '
        Me.tsmHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutUsToolStripMenuItem, Me.tsmOnlineTutorialVideo, Me.tsmWebsite})
        Me.tsmHelp.ForeColor = System.Drawing.Color.White
        Me.tsmHelp.Image = My.Resources.Resources.Help_icon24_1
        Me.tsmHelp.Name = "tsmHelp"
        Me.tsmHelp.Size = New System.Drawing.Size(70, 28)
        Me.tsmHelp.Text = "Help"
        '
        'AboutUsToolStripMenuItem
        '
        Me.AboutUsToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AboutUsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AboutUsToolStripMenuItem.Name = "AboutUsToolStripMenuItem"
        Me.AboutUsToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.AboutUsToolStripMenuItem.Text = "About Us"
        Me.AboutUsToolStripMenuItem.Visible = False
        '
        'tsmOnlineTutorialVideo
        '
        Me.tsmOnlineTutorialVideo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmOnlineTutorialVideo.ForeColor = System.Drawing.Color.Black
        Me.tsmOnlineTutorialVideo.Name = "tsmOnlineTutorialVideo"
        Me.tsmOnlineTutorialVideo.Size = New System.Drawing.Size(144, 26)
        Me.tsmOnlineTutorialVideo.Text = "Help"
        '
        'tsmWebsite
        '
        Me.tsmWebsite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmWebsite.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmwwwspinsolitecom, Me.tsmwwwspinsocom})
        Me.tsmWebsite.ForeColor = System.Drawing.Color.Black
        Me.tsmWebsite.Name = "tsmWebsite"
        Me.tsmWebsite.Size = New System.Drawing.Size(144, 26)
        Me.tsmWebsite.Text = "&Website"
        '
        'tsmwwwspinsolitecom
        '
        Me.tsmwwwspinsolitecom.Name = "tsmwwwspinsolitecom"
        Me.tsmwwwspinsolitecom.Size = New System.Drawing.Size(275, 26)
        Me.tsmwwwspinsolitecom.Text = "Free apps - FreeApps.example"
        Me.tsmwwwspinsolitecom.Visible = False
        '
        'tsmwwwspinsocom
        '
        Me.tsmwwwspinsocom.Name = "tsmwwwspinsocom"
        Me.tsmwwwspinsocom.Size = New System.Drawing.Size(275, 26)
        Me.tsmwwwspinsocom.Text = "Licensed apps - Vendor.example "
        Me.tsmwwwspinsocom.Visible = False
        '
        'tsmiUsrInterf
        '
        Me.tsmiUsrInterf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiUsrInterf.ForeColor = System.Drawing.Color.White
        Me.tsmiUsrInterf.Name = "tsmiUsrInterf"
        Me.tsmiUsrInterf.Size = New System.Drawing.Size(156, 28)
        Me.tsmiUsrInterf.Text = "View User Interface"
        '
        'tsmExit
        '
        Me.tsmExit.ForeColor = System.Drawing.Color.White
        Me.tsmExit.Image = My.Resources.Resources.Exit_icon24
        Me.tsmExit.Name = "tsmExit"
        Me.tsmExit.Size = New System.Drawing.Size(62, 28)
        Me.tsmExit.Text = "Exit"
        '
        'tsmWindow
        '
        Me.tsmWindow.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsmWindow.Checked = True
        Me.tsmWindow.CheckOnClick = True
        Me.tsmWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmWindow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmShowSteps})
        Me.tsmWindow.ForeColor = System.Drawing.Color.White
        Me.tsmWindow.Name = "tsmWindow"
        Me.tsmWindow.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsmWindow.Size = New System.Drawing.Size(80, 28)
        Me.tsmWindow.Text = "Window"
        Me.tsmWindow.Visible = False
        '
        'tsmShowSteps
        '
        Me.tsmShowSteps.Name = "tsmShowSteps"
        Me.tsmShowSteps.Size = New System.Drawing.Size(160, 26)
        Me.tsmShowSteps.Text = "Show Steps"
        '
        'tmrlogout
        '
        Me.tmrlogout.Interval = 300000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Main_Menu_3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.mnuMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Xplore Basic Edition"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmwwwspinsolitecom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmwwwspinsocom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmShowSteps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmOnlineTutorialVideo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCategoryMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiProductMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutUsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiScreenSaver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrlogout As System.Windows.Forms.Timer
    Friend WithEvents tsmiReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiControlPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUsrInterf As System.Windows.Forms.ToolStripMenuItem

End Class
