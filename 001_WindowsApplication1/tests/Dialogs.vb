Friend Module Dialogs
    ''' <summary>
    ''' While the returned timer runs, each modal dialog that opens is answered: with its accept
    ''' button or, where it names none, its OK or Yes button, or with its cancel (or Cancel or No) button.
    ''' </summary>
    Friend Function AnswerDialogs(ByVal accept As Boolean) As Timer
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' The last modal form is the one on top, such as a message box over its file dialog.
                Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.Modal)
                If f IsNot Nothing Then
                    Dim button = If(accept, f.AcceptButton, f.CancelButton)
                    If button Is Nothing Then
                        Dim names = If(accept, {"OK", "Yes"}, {"Cancel", "No"})
                        button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) names.Contains(b.Text.Replace("&", "")))
                    End If
                    ' Clicked after this tick ends, so that a message box the click opens is answered by the next tick.
                    f.BeginInvoke(New Action(AddressOf button.PerformClick))
                End If
            End Sub
        timer.Start()
        Return timer
    End Function
End Module
