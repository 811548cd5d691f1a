<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user would: shows it, clicks its buttons and reads its grid.
''' </summary>
Module FormDriver

    Function ShowForm1() As SystemInformation.Form1
        Dim frm As New SystemInformation.Form1
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Writes the machine's WMI data, which the WMI stand-in reads from the file in WMI_DATA.
    ''' </summary>
    Sub UseMachine(ByVal sData As String)
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "SystemInformation.Tests.wmi")
        IO.File.WriteAllText(sFile, sData)
        Environment.SetEnvironmentVariable("WMI_DATA", sFile)
    End Sub

    ''' <summary>
    ''' Clicks a button, or chooses an option, by its name.
    ''' </summary>
    Sub Click(ByVal frm As Form, ByVal sControl As String)
        Dim ctl As Object = frm.Controls(sControl)
        ctl.PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks a button that opens the modal message box, and presses the box's button sAnswer
    ''' from a timer. Gives the texts that the box showed.
    ''' </summary>
    Function ClickAndAnswer(ByVal frm As Form, ByVal sButton As String, ByVal sAnswer As String) As String
        Dim sShown As String = Nothing
        Dim tmrAnswer As New Timer With {.Interval = 100}
        AddHandler tmrAnswer.Tick, _
            Sub()
                Dim frmMessage = Application.OpenForms.OfType(Of SystemInformation.ShowMessage).FirstOrDefault()
                If frmMessage Is Nothing Then Return
                tmrAnswer.Stop()
                sShown = String.Join("|", frmMessage.Controls.OfType(Of Label).Select(Function(lbl) lbl.Text.Trim()))
                Dim cmdAnswer As Object = frmMessage.Controls.OfType(Of Button).Single(Function(cmd) cmd.Text = sAnswer)
                cmdAnswer.PerformClick()
            End Sub
        tmrAnswer.Start()
        Click(frm, sButton)
        tmrAnswer.Dispose()
        Return sShown
    End Function

    ''' <summary>
    ''' The grid's rows, each as its three cells joined by "|".
    ''' </summary>
    Function GridRows(ByVal frm As Form) As List(Of String)
        Dim Rows As New List(Of String)
        For Each Row As DataGridViewRow In CType(frm.Controls("dgvMain"), DataGridView).Rows
            Rows.Add(String.Join("|", Row.Cells(0).Value, Row.Cells(1).Value, Row.Cells(2).Value))
        Next
        Return Rows
    End Function

End Module
