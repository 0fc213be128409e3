''' <summary>
''' Drives the programs' windows from a test: lets their timers tick, and acts on a window once it
''' is open, from inside the message loop that shows it.
''' </summary>
Module Ui

    ''' <summary>
    ''' Runs the message queue for a while, so that the browsers' 50 ms timers redraw.
    ''' </summary>
    Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Calls start; once a visible T is open and ready, act runs on it and must close it if it is
    ''' modal. A failure in act closes the window and fails the test; a window that never opens
    ''' fails it too.
    ''' </summary>
    Sub WhenOpen(Of T As Form)(ByVal start As Action, ByVal act As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing)
        Dim failure As Exception = Nothing
        Dim found As Boolean = False
        Dim tmr As New Timer()
        tmr.Interval = 1
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If TypeOf f Is T AndAlso f.Visible AndAlso (ready Is Nothing OrElse ready(CType(f, T))) Then
                                         found = True
                                         tmr.Stop()
                                         Try
                                             act(CType(f, T))
                                         Catch ex As Exception
                                             failure = ex
                                             f.Close()
                                         End Try
                                         Exit Sub
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        start()
        tmr.Stop()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.IsTrue(found, GetType(T).Name & " did not open")
    End Sub

    ''' <summary>
    ''' Starts the study bible through its Main module, as its exe does, and runs act once both
    ''' panes show a verse; act's window is closed afterwards.
    ''' </summary>
    Sub RunStudyBible(ByVal act As Action(Of GrkEng_Parallel_Study_Bible.frmMDI))
        WhenOpen(Of GrkEng_Parallel_Study_Bible.frmMDI)(Sub() GrkEng_Parallel_Study_Bible.Main.main(), _
            Sub(f)
                act(f)
                f.Close()
            End Sub, _
            Function(f) f.BibleBrowser1.rtfViewer.Text <> "" AndAlso f.BibleBrowser2.rtfViewer.Text <> "")
    End Sub

    ''' <summary>
    ''' Raises a protected event method of a control, as a key press or the mouse would.
    ''' </summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>
    ''' Clicks the button of a window, or of a panel in it, that bears the given text.
    ''' </summary>
    Function ClickButton(ByVal parent As Control, ByVal text As String) As Boolean
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Return True
            End If
            If ClickButton(c, text) Then Return True
        Next
        Return False
    End Function

End Module
