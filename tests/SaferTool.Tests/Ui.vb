<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows as a user does, on the test's own thread.</summary>
Friend Module Ui
    ''' <summary>
    ''' Runs action; while it runs, each window that opens (modal ones and message boxes too) is
    ''' handed to onWindow, if any, and then closed. Gives the windows seen, in order.
    ''' </summary>
    Function WhileShowing(action As Action, Optional onWindow As Action(Of Form) = Nothing) As List(Of Form)
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim opened As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If window.Visible AndAlso Not seen.Contains(window) Then
                        seen.Add(window)
                        opened.Add(window)
                        If onWindow IsNot Nothing Then onWindow(window)
                        window.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return opened
    End Function

    ''' <summary>The text of a message box window.</summary>
    Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub
End Module
