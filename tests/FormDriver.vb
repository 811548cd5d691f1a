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
