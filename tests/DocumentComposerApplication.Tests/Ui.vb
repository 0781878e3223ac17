' Drives the form as a user would. Message boxes and dialogs are modal, so they are answered from
' the ticks of a timer that keeps running inside their modal loop.
Friend Module Ui

    ''' <summary>
    ''' Runs the action; every message box it opens is closed and its text returned, and every other
    ''' modal dialog is handed to answer.
    ''' </summary>
    Function Run(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().ToList()
                        If box.GetType().Name = "MessageBoxForm" Then
                            shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                            box.Close()
                        ElseIf box.Modal AndAlso answer IsNot Nothing Then
                            ' Answered after this tick, so that a box it opens is closed by the next one.
                            box.BeginInvoke(answer, box)
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    ' A label has no PerformClick: its OnClick raises Click as a mouse click would.
    Sub ClickLabel(ByVal label As Label)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
    End Sub

    ' Types the path into the file dialog and presses Open.
    Sub Pick(ByVal dialog As Form, ByVal name As String)
        Dim all As New List(Of Control) From {dialog}
        Dim i = 0
        Do While i < all.Count
            all.AddRange(all(i).Controls.Cast(Of Control)())
            i += 1
        Loop
        all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) And c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
        all.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
    End Sub

End Module
