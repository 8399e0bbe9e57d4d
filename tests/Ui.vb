<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a person would: pumps the message loop and answers modal dialogs.
''' </summary>
Module Ui

    ''' <summary>Pumps the message loop until done() holds or the seconds pass.</summary>
    Function WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim giveUp = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>The first open window of type T.</summary>
    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Closes every window that a test left open.</summary>
    Sub CloseWindows()
        For Each window In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
    End Sub

    ''' <summary>Starts the program as Windows would and hands its main window to whenShown.</summary>
    Sub RunProgram(whenShown As Action(Of Form1))
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim browser = Open(Of Form1)()
                If browser Is Nothing OrElse Not browser.Visible Then Return
                timer.Stop()
                whenShown(browser)
            End Sub
        timer.Start()
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        timer.Dispose()
    End Sub

    ''' <summary>The text of a message box.</summary>
    Function Message(dialog As Form) As String
        Return CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
    End Function

    ''' <summary>
    ''' Runs action, which opens modal dialogs, and answers each dialog in turn with the next of answers.
    ''' Returns the dialogs that showed.
    ''' </summary>
    Function Answering(action As Action, ParamArray answers As Action(Of Form)()) As List(Of Form)
        Dim shown As New List(Of Form)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If dialog Is Nothing OrElse shown.Contains(dialog) OrElse shown.Count = answers.Length Then Return
                shown.Add(dialog)
                ' Answered after the tick, so that the timer goes on to answer a dialog this answer opens.
                dialog.BeginInvoke(answers(shown.Count - 1), dialog)
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return shown
    End Function

    ''' <summary>Puts text into the field that has the focus and clicks the button that Enter clicks.</summary>
    Function Entering(Optional text As String = Nothing) As Action(Of Form)
        Return Sub(dialog)
                   If text IsNot Nothing Then dialog.ActiveControl.Text = text
                   CType(dialog.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks the button that Escape clicks.</summary>
    Function Cancelling() As Action(Of Form)
        Return Sub(dialog) CType(dialog.CancelButton, Button).PerformClick()
    End Function

End Module
