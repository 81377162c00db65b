Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScrollSelector
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        'This stops ObjectDisposedExceptions when your project is destroyed
        On Error Resume Next

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        'Get rid of any Child controls nicely.
        If m_Panels.Count > 0 Then
            Dim panel As ScrollPanel
            With m_Panels.GetEnumerator
                Do While .MoveNext
                    panel = CType(.Current, ScrollPanel)
                    Controls.Remove(panel)
                    panel.Dispose()
                Loop
            End With
        End If

        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScrollSelector))
        Me.lblHeader = New System.Windows.Forms.Label
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.pnlButtons2 = New System.Windows.Forms.Panel
        Me.btnDown = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlButtons.SuspendLayout()
        Me.pnlButtons2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.DarkGray
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(504, 20)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "[Header]"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.pnlButtons2)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlButtons.Location = New System.Drawing.Point(472, 20)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(32, 63)
        Me.pnlButtons.TabIndex = 1
        '
        'pnlButtons2
        '
        Me.pnlButtons2.Controls.Add(Me.btnDown)
        Me.pnlButtons2.Controls.Add(Me.btnUp)
        Me.pnlButtons2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons2.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons2.Name = "pnlButtons2"
        Me.pnlButtons2.Size = New System.Drawing.Size(32, 61)
        Me.pnlButtons2.TabIndex = 2
        '
        'btnDown
        '
        Me.btnDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(0, 30)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(32, 31)
        Me.btnDown.TabIndex = 2
        Me.btnDown.TabStop = False
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnUp
        '
        Me.btnUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.Location = New System.Drawing.Point(0, 0)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(32, 31)
        Me.btnUp.TabIndex = 1
        Me.btnUp.TabStop = False
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'ScrollSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblHeader)
        Me.DoubleBuffered = True
        Me.Name = "ScrollSelector"
        Me.Size = New System.Drawing.Size(504, 83)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlButtons2 As System.Windows.Forms.Panel
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button

End Class
