' Drives Form1 under Xvfb as a user would: real clicks and keys through xdotool, the grid's drag
' events raised as Windows Forms raises them, and the InputBox prompts answered as they open.
Friend Module Ui
    Function Open() As E_PE_ME_MPE_MAE_MAPE.Form1
        Dim form As New E_PE_ME_MPE_MAE_MAPE.Form1()
        form.Show()
        Pump()
        Return form
    End Function

    ' Lets the open forms handle what has been sent to them.
    Sub Pump()
        For i As Integer = 1 To 30
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    Sub Xdo(args As String)
        Process.Start("xdotool", args).WaitForExit()
        Pump()
    End Sub

    Sub ClickAt(target As Control, x As Integer, y As Integer, button As Integer)
        Dim at As Point = target.PointToScreen(New Point(x, y))
        Xdo($"mousemove {at.X} {at.Y} click {button}")
    End Sub

    Sub Raise(target As Control, onEvent As String, args As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ' Answers the InputBox prompts that open from now on, in turn, and returns the prompts seen.
    Function Answer(ParamArray answers As String()) As List(Of String)
        Dim prompts As New List(Of String)
        Dim answered As Form = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(o) o.AcceptButton IsNot Nothing AndAlso o.Visible)
                If box Is Nothing OrElse box Is answered Then Return
                answered = box
                prompts.Add(box.Controls.OfType(Of Label)().First().Text)
                box.Controls.OfType(Of TextBox)().First().Text = answers(prompts.Count - 1)
                If prompts.Count = answers.Length Then timer.Stop()
                box.AcceptButton.PerformClick()
            End Sub
        timer.Start()
        Return prompts
    End Function

    ' A column of the grid as "a|b|c", an empty cell as nothing between the bars.
    Function Shown(grid As DataGridView, column As Integer) As String
        Return String.Join("|", grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(column).Value)))
    End Function
End Module
