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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ScrollSelector1 = New RENRAVEL.Components.ScrollSelector()
        Me.ScrollPanel1 = New RENRAVEL.Components.ScrollPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtGoogle = New System.Windows.Forms.TextBox()
        Me.ScrollPanel2 = New RENRAVEL.Components.ScrollPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtYahoo = New System.Windows.Forms.TextBox()
        Me.ScrollPanel3 = New RENRAVEL.Components.ScrollPanel()
        Me.txtBing = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ScrollSelector1.SuspendLayout()
        Me.ScrollPanel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ScrollSelector1
        '
        Me.ScrollSelector1.BackColor = System.Drawing.Color.White
        Me.ScrollSelector1.Controls.Add(Me.ScrollPanel3)
        Me.ScrollSelector1.Controls.Add(Me.ScrollPanel1)
        Me.ScrollSelector1.Controls.Add(Me.ScrollPanel2)
        Me.ScrollSelector1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ScrollSelector1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScrollSelector1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.ScrollSelector1.HeaderHeight = "20"
        Me.ScrollSelector1.Location = New System.Drawing.Point(0, 0)
        Me.ScrollSelector1.Name = "ScrollSelector1"
        Me.ScrollSelector1.Panels.Add(Me.ScrollPanel1)
        Me.ScrollSelector1.Panels.Add(Me.ScrollPanel2)
        Me.ScrollSelector1.Panels.Add(Me.ScrollPanel3)
        Me.ScrollSelector1.SelectedIndex = 1
        Me.ScrollSelector1.Size = New System.Drawing.Size(754, 83)
        Me.ScrollSelector1.TabIndex = 0
        '
        'ScrollPanel1
        '
        Me.ScrollPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ScrollPanel1.ButtonToolTip = "Go to Google Search"
        Me.ScrollPanel1.Controls.Add(Me.PictureBox2)
        Me.ScrollPanel1.Controls.Add(Me.txtGoogle)
        Me.ScrollPanel1.Location = New System.Drawing.Point(0, 20)
        Me.ScrollPanel1.Name = "ScrollPanel1"
        Me.ScrollPanel1.Size = New System.Drawing.Size(722, 63)
        Me.ScrollPanel1.TabIndex = 2
        Me.ScrollPanel1.Text = "Search Google"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(180, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'txtGoogle
        '
        Me.txtGoogle.Location = New System.Drawing.Point(190, 19)
        Me.txtGoogle.Name = "txtGoogle"
        Me.txtGoogle.Size = New System.Drawing.Size(514, 20)
        Me.txtGoogle.TabIndex = 2
        '
        'ScrollPanel2
        '
        Me.ScrollPanel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ScrollPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ScrollPanel2.ButtonToolTip = "Go to Yahoo Search"
        Me.ScrollPanel2.Controls.Add(Me.PictureBox1)
        Me.ScrollPanel2.Controls.Add(Me.txtYahoo)
        Me.ScrollPanel2.Location = New System.Drawing.Point(0, 20)
        Me.ScrollPanel2.Name = "ScrollPanel2"
        Me.ScrollPanel2.Size = New System.Drawing.Size(722, 63)
        Me.ScrollPanel2.TabIndex = 3
        Me.ScrollPanel2.Text = "Search Yahoo"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(238, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'txtYahoo
        '
        Me.txtYahoo.Location = New System.Drawing.Point(247, 20)
        Me.txtYahoo.Name = "txtYahoo"
        Me.txtYahoo.Size = New System.Drawing.Size(455, 20)
        Me.txtYahoo.TabIndex = 1
        '
        'ScrollPanel3
        '
        Me.ScrollPanel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ScrollPanel3.BackColor = System.Drawing.Color.Black
        Me.ScrollPanel3.BackgroundImage = CType(resources.GetObject("ScrollPanel3.BackgroundImage"), System.Drawing.Image)
        Me.ScrollPanel3.ButtonToolTip = "Go to Bing Search"
        Me.ScrollPanel3.Controls.Add(Me.txtBing)
        Me.ScrollPanel3.Location = New System.Drawing.Point(0, 20)
        Me.ScrollPanel3.Name = "ScrollPanel3"
        Me.ScrollPanel3.Size = New System.Drawing.Size(722, 63)
        Me.ScrollPanel3.TabIndex = 4
        Me.ScrollPanel3.Text = "Search Bing"
        '
        'txtBing
        '
        Me.txtBing.Location = New System.Drawing.Point(181, 19)
        Me.txtBing.Name = "txtBing"
        Me.txtBing.Size = New System.Drawing.Size(515, 20)
        Me.txtBing.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(754, 367)
        Me.Panel1.TabIndex = 1
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(750, 363)
        Me.WebBrowser1.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 450)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ScrollSelector1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENRAVEL ScrollSelector Demo Application"
        Me.ScrollSelector1.ResumeLayout(False)
        Me.ScrollPanel1.ResumeLayout(False)
        Me.ScrollPanel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollPanel2.ResumeLayout(False)
        Me.ScrollPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollPanel3.ResumeLayout(False)
        Me.ScrollPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ScrollSelector1 As RENRAVEL.Components.ScrollSelector
    Friend WithEvents ScrollPanel1 As RENRAVEL.Components.ScrollPanel
    Friend WithEvents ScrollPanel2 As RENRAVEL.Components.ScrollPanel
    Friend WithEvents ScrollPanel3 As RENRAVEL.Components.ScrollPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtGoogle As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtYahoo As System.Windows.Forms.TextBox
    Friend WithEvents txtBing As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
