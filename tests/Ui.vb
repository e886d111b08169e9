''' <summary>
''' Drives Form1 as a user would: shows it, answers its InputBox prompts from a timer, and sends
''' real keys through xdotool.
''' </summary>
Friend Module Ui

    Friend Function Shown() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs the action and answers each prompt it opens with the next answer; returns how many
    ''' prompts were answered.
    ''' </summary>
    Friend Function Answering(answers As String(), action As Action) As Integer
        Dim count As Integer = 0
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim prompt = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType() Is GetType(Form) AndAlso f.Visible)
                If prompt Is Nothing OrElse count = answers.Length Then Return
                prompt.Controls.OfType(Of TextBox)().Single().Text = answers(count)
                count += 1
                prompt.DialogResult = DialogResult.OK
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return count
    End Function

    ''' <summary>Calls a handler or an On method that is not public, as its event would.</summary>
    Friend Sub Invoke(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    Friend Sub Xdotool(args As String)
        Process.Start("xdotool", args).WaitForExit()
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    Friend Sub Fill(form As Form1, dane As String(), prognozy As String())
        For i = 0 To dane.Length - 1
            form.DataGridView1.Rows.Add(dane(i), prognozy(i))
        Next
    End Sub

    Friend Function Column(form As Form1, index As Integer) As Object()
        Return form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(index).Value).ToArray()
    End Function
End Module
