<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDonationVB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDonationVB))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnDonate = New System.Windows.Forms.Button
        Me.btnDonationDone = New System.Windows.Forms.Button
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.TransparentLabel4 = New RENRAVEL.Components.TransparentLabel
        Me.TransparentLabel3 = New RENRAVEL.Components.TransparentLabel
        Me.TransparentLabel2 = New RENRAVEL.Components.TransparentLabel
        Me.TransparentLabel1 = New RENRAVEL.Components.TransparentLabel
        Me.Label1 = New RENRAVEL.Components.TransparentLabel
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(485, 102)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(0, 102)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(485, 250)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'btnDonate
        '
        Me.btnDonate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDonate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDonate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDonate.Location = New System.Drawing.Point(230, 315)
        Me.btnDonate.Name = "btnDonate"
        Me.btnDonate.Size = New System.Drawing.Size(91, 23)
        Me.btnDonate.TabIndex = 2
        Me.btnDonate.Text = "Donate now!"
        Me.btnDonate.UseVisualStyleBackColor = True
        '
        'btnDonationDone
        '
        Me.btnDonationDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDonationDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDonationDone.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDonationDone.Location = New System.Drawing.Point(327, 315)
        Me.btnDonationDone.Name = "btnDonationDone"
        Me.btnDonationDone.Size = New System.Drawing.Size(146, 23)
        Me.btnDonationDone.TabIndex = 3
        Me.btnDonationDone.Text = "I have already donated!"
        Me.btnDonationDone.UseVisualStyleBackColor = True
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.White
        Me.picLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(12, 271)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(54, 67)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 19
        Me.picLogo.TabStop = False
        '
        'TransparentLabel4
        '
        Me.TransparentLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.TransparentLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentLabel4.Location = New System.Drawing.Point(12, 234)
        Me.TransparentLabel4.Name = "TransparentLabel4"
        Me.TransparentLabel4.Size = New System.Drawing.Size(461, 16)
        Me.TransparentLabel4.TabIndex = 22
        Me.TransparentLabel4.Text = "The World Wildlife Fund."
        Me.TransparentLabel4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'TransparentLabel3
        '
        Me.TransparentLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.TransparentLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentLabel3.Location = New System.Drawing.Point(12, 212)
        Me.TransparentLabel3.Name = "TransparentLabel3"
        Me.TransparentLabel3.Size = New System.Drawing.Size(461, 16)
        Me.TransparentLabel3.TabIndex = 21
        Me.TransparentLabel3.Text = "clause in the license agreement and makes a $10 donation PER USER to"
        Me.TransparentLabel3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'TransparentLabel2
        '
        Me.TransparentLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.TransparentLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentLabel2.Location = New System.Drawing.Point(12, 190)
        Me.TransparentLabel2.Name = "TransparentLabel2"
        Me.TransparentLabel2.Size = New System.Drawing.Size(461, 16)
        Me.TransparentLabel2.TabIndex = 20
        Me.TransparentLabel2.Text = "condition that the person or company that uses it agrees to the donation"
        Me.TransparentLabel2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'TransparentLabel1
        '
        Me.TransparentLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.TransparentLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentLabel1.Location = New System.Drawing.Point(12, 168)
        Me.TransparentLabel1.Name = "TransparentLabel1"
        Me.TransparentLabel1.Size = New System.Drawing.Size(461, 16)
        Me.TransparentLabel1.TabIndex = 8
        Me.TransparentLabel1.Text = "Is NOT freeware. The copyright owner has released the software under the"
        Me.TransparentLabel1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(461, 29)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "RENRAVEL ScrollSelector Control for Visual Studio"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDonationVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 352)
        Me.ControlBox = False
        Me.Controls.Add(Me.TransparentLabel4)
        Me.Controls.Add(Me.TransparentLabel3)
        Me.Controls.Add(Me.TransparentLabel2)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.TransparentLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDonationDone)
        Me.Controls.Add(Me.btnDonate)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDonationVB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDonate As System.Windows.Forms.Button
    Friend WithEvents btnDonationDone As System.Windows.Forms.Button
    Friend WithEvents Label1 As RENRAVEL.Components.TransparentLabel
    Friend WithEvents TransparentLabel1 As RENRAVEL.Components.TransparentLabel
    Private WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TransparentLabel2 As RENRAVEL.Components.TransparentLabel
    Friend WithEvents TransparentLabel3 As RENRAVEL.Components.TransparentLabel
    Friend WithEvents TransparentLabel4 As RENRAVEL.Components.TransparentLabel
End Class
