''' <summary>Runs an action that may show message boxes, closes them and tells the first one's caption and text.</summary>
Public Module MessageBoxes
    Public Function Shown(ByVal action As Action) As String
        Dim seen As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub(s As Object, e As EventArgs)
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If open.GetType().Name.Contains("MessageBox") Then
                                           Dim text As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           If seen Is Nothing Then seen = open.Text & ": " & CStr(text.GetValue(open))
                                           open.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Runs an action that opens a modal window with the title given, hands the window to
    ''' inspect, then closes it.</summary>
    Public Sub WhileOpen(ByVal title As String, ByVal action As Action, ByVal inspect As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub(s As Object, e As EventArgs)
                                   Dim open As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = title AndAlso f.Visible)
                                   If open Is Nothing Then Return
                                   timer.Stop()
                                   Try
                                       inspect(open)
                                   Finally
                                       open.Close()
                                   End Try
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub
End Module
