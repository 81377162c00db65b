Imports System.ComponentModel
Imports System.ComponentModel.Design

''' <summary>
''' Does a forms designer's part for the ScrollSelector: hosts it on a DesignSurface in a design-time
''' licence context, so its donation licence and ScrollDesigner run as they would in a designer.
''' </summary>
Module DesignerHost
    <STAThread()> Sub Main()
        LicenseManager.CurrentContext = New DesigntimeLicenseContext
        Using surface As New DesignSurface(GetType(Form))
            Dim host As IDesignerHost = CType(surface.GetService(GetType(IDesignerHost)), IDesignerHost)
            Dim sel As ScrollSelector = CType(host.CreateComponent(GetType(ScrollSelector)), ScrollSelector)
            ' Each panel gets a colour of its own, so the slide between them can be seen.
            Dim colours() As Color = {Color.LightBlue, Color.LightGreen, Color.LightPink}
            For i As Integer = 0 To colours.Length - 1
                Dim panel As ScrollPanel = CType(host.CreateComponent(GetType(ScrollPanel)), ScrollPanel)
                panel.Text = "Panel " & (i + 1)
                panel.BackColor = colours(i)
                sel.Panels.Add(panel)
            Next
            sel.Dock = DockStyle.Top
            CType(host.RootComponent, Form).Controls.Add(sel)

            Dim window As New Form With {.Text = "ScrollSelector on a DesignSurface", .ClientSize = New Size(640, 360)}
            Dim view As Control = CType(surface.View, Control)
            view.Dock = DockStyle.Fill
            window.Controls.Add(view)
            Application.Run(window)
        End Using
    End Sub
End Module
