''' <summary>Closes the modal windows that an action opens, so that no test waits on one.</summary>
Public Module MessageBoxes
    ''' <summary>Runs an action while a timer on the window thread looks at each open form.</summary>
    Private Sub Watching(ByVal action As Action, ByVal look As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub(s As Object, e As EventArgs)
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       look(open)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Runs an action that may show message boxes, closes them and tells the first one's caption and text.</summary>
    Public Function Shown(ByVal action As Action) As String
        Dim seen As String = Nothing
        Watching(action, Sub(open)
                             If Not open.GetType().Name.Contains("MessageBox") Then Return
                             Dim text As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                             If seen Is Nothing Then seen = open.Text & ": " & CStr(text.GetValue(open))
                             open.Close()
                         End Sub)
        Return seen
    End Function

    ''' <summary>Runs an action that opens a modal window with the title given, hands the window to
    ''' inspect, then closes it.</summary>
    Public Sub WhileOpen(ByVal title As String, ByVal action As Action, ByVal inspect As Action(Of Form))
        Watching(action, Sub(open)
                             If open.Text <> title OrElse Not open.Visible Then Return
                             Try
                                 inspect(open)
                             Finally
                                 open.Close()
                             End Try
                         End Sub)
    End Sub
End Module
