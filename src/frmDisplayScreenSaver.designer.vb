<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayScreenSaver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDisplayScreenSaver))
        Me.tmrDSS = New System.Windows.Forms.Timer(Me.components)
        Me.picScreenSaver = New System.Windows.Forms.PictureBox()
        CType(Me.picScreenSaver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrDSS
        '
        Me.tmrDSS.Interval = 3000
        '
        'picScreenSaver
        '
        Me.picScreenSaver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picScreenSaver.Location = New System.Drawing.Point(0, 0)
        Me.picScreenSaver.Name = "picScreenSaver"
        Me.picScreenSaver.Size = New System.Drawing.Size(804, 601)
        Me.picScreenSaver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScreenSaver.TabIndex = 0
        Me.picScreenSaver.TabStop = False
        '
        'frmDisplayScreenSaver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(804, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.picScreenSaver)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmDisplayScreenSaver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picScreenSaver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tmrDSS As System.Windows.Forms.Timer
    Friend WithEvents picScreenSaver As System.Windows.Forms.PictureBox
End Class
