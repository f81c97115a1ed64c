''' <summary>Answers the modal dialog that an action opens, as a user would, by pressing a button.</summary>
Public Module Dialogs

    ''' <summary>
    ''' Runs the action and presses the button named answer in the first modal dialog, after typing
    ''' the file name into a file dialog's name box if one is given; returns the dialog's caption.
    ''' </summary>
    Public Function Answering(answer As String, action As Action, Optional fileName As String = Nothing) As String
        Dim caption As String = Nothing
        Dim watch As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    Dim button As Button = Controls(dialog).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
                    If button IsNot Nothing Then
                        watch.Stop()
                        caption = dialog.Text
                        If fileName IsNot Nothing Then Controls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                        button.PerformClick()
                    End If
                Next
            End Sub
        watch.Start()
        Try
            action()
        Finally
            watch.Stop()
        End Try
        Return caption
    End Function

    Public Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

End Module
