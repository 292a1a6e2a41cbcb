''' <summary>
''' Starts frmCalc as the program does (created, shown, so Load runs) and acts on it as a user would.
''' </summary>
Module Helpers
    ''' <summary>The settings file the program uses: beside Application.ExecutablePath, here the runner's.</summary>
    Function SettingsFile() As String
        Return IO.Path.ChangeExtension(Application.ExecutablePath, ".ini")
    End Function

    ''' <summary>A shown frmCalc; without keepSettings it starts with no settings file.</summary>
    Function StartForm(Optional keepSettings As Boolean = False) As frmCalc
        If Not keepSettings Then IO.File.Delete(SettingsFile())
        Dim form As New frmCalc()
        form.Show()
        Return form
    End Function

    ''' <summary>The texts shown, without the padding that the "# ##0.00" format leaves.</summary>
    Function Shown(ParamArray controls() As Control) As String()
        Return controls.Select(Function(c) c.Text.Trim()).ToArray()
    End Function

    ''' <summary>Focus leaves the control: raises its Leave event.</summary>
    Sub LeaveField(ctl As Control)
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next file dialog with this name, as a user types it and presses Save or Open.</summary>
    Sub AnswerFileDialog(fileName As String)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) TypeOf form IsNot frmCalc)
                If dialog Is Nothing Then Return
                timer.Dispose()
                dialog.ActiveControl.Text = fileName
                dialog.AcceptButton.PerformClick()
            End Sub
        timer.Start()
    End Sub
End Module
