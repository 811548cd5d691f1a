Namespace My

    ' The compiler's My template supplies Sub Main and runs this application; Form1 is the main form.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SystemInformation.Form1
        End Sub

    End Class

End Namespace
