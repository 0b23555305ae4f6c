''' <summary>
''' Answers the next dialog that the code opens, the way a user would: a file dialog with a path
''' typed into its file name box and its accept button, a message box with one of its buttons.
''' </summary>
Public Module Dialogs
    Private Sub WhenOpen(formType As String, answer As Action(Of Form))
        ' The form is answered once it has been seen open on two ticks in a row, so that the
        ' dialog has finished setting itself up.
        Dim t As New Timer With {.Interval = 100}
        Dim seen As Form = Nothing
        AddHandler t.Tick, Sub()
                               Dim open = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(fm) fm.GetType().Name = formType AndAlso fm.Visible)
                               If open IsNot Nothing AndAlso open Is seen Then
                                   t.Stop()
                                   answer(open)
                               End If
                               seen = open
                           End Sub
        t.Start()
    End Sub

    Public Sub AnswerFile(path As String)
        WhenOpen("DialogForm", Sub(fm)
                                   fm.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                   CType(fm.AcceptButton, Button).PerformClick()
                               End Sub)
    End Sub

    Public Sub AnswerMessage(buttonText As String)
        WhenOpen("MessageBoxForm", Sub(fm) fm.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = buttonText).PerformClick())
    End Sub

    Public Function NewFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "cybevia-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function
End Module
