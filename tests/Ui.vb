' The controls share one UI thread's message loop, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui
    ''' <summary>
    ''' Shows the control on a Form of its own, as a program would place it.
    ''' </summary>
    Function Host(ByVal ctl As Control) As Form
        Dim f As New Form
        f.ClientSize = New Size(600, 200)
        f.Controls.Add(ctl)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Pumps messages, so the slide's Timer ticks, until done holds or two seconds pass.
    ''' </summary>
    Function PumpUntil(ByVal done As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until done()
            If watch.ElapsedMilliseconds > 2000 Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' A selector holding count panels, "Panel i" with the tooltip "Tip i".
    ''' </summary>
    Function NewSelector(ByVal count As Integer) As ScrollSelector
        Dim sel As New ScrollSelector
        For i As Integer = 0 To count - 1
            sel.Panels.Add(New ScrollPanel With {.Text = "Panel " & i, .ButtonToolTip = "Tip " & i})
        Next
        Return sel
    End Function

    Function VisiblePanels(ByVal sel As ScrollSelector) As String
        Dim shown As String = ""
        For i As Integer = 0 To sel.Panels.Count - 1
            If sel.Panels(i).Visible Then shown &= CStr(i)
        Next
        Return shown
    End Function
End Module
