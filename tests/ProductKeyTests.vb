''' <summary>
''' The Operation System view's Windows section, read from Mono's own registry. Each test leaves
''' the registry as it found it.
''' </summary>
Public Class ProductKeyTests
    Implements IDisposable

    ''' <summary>
    ''' This is the path under LocalMachine that holds both values the Windows rows read,
    ''' DigitalProductId and ProductId.
    ''' </summary>
    Private Const sKeyPath As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
    ' The uppermost key that the test creates, or Nothing where the whole path was there.
    Private ReadOnly sCreatedKey As String
    ''' <summary>
    ''' Holds the values found before the test, by name. A saved Nothing means the value was absent,
    ''' so Dispose deletes it.
    ''' </summary>
    Private ReadOnly SavedValues As New Dictionary(Of String, Object)

    ''' <summary>
    ''' An empty WMI file gives no instances, so the grid holds only headers and registry rows. The
    ''' path is opened one level at a time, the first missing level is recorded and the walk stops.
    ''' Values are saved only when the full path exists.
    ''' </summary>
    Public Sub New()
        UseMachine("")
        Dim sPath As String = ""
        For Each sPart In sKeyPath.Split("\"c)
            sPath = If(sPath = "", sPart, sPath & "\" & sPart)
            Using Key = Registry.LocalMachine.OpenSubKey(sPath)
                If Key Is Nothing Then
                    sCreatedKey = sPath
                    Exit For
                End If
                If sPath = sKeyPath Then
                    SavedValues("DigitalProductId") = Key.GetValue("DigitalProductId")
                    SavedValues("ProductId") = Key.GetValue("ProductId")
                End If
            End Using
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deleting the uppermost created key also removes everything CreateSubKey added below it,
        ' so no values are restored in that case.
        If sCreatedKey IsNot Nothing Then
            Registry.LocalMachine.DeleteSubKeyTree(sCreatedKey)
            Return
        End If
        Using Key = Registry.LocalMachine.OpenSubKey(sKeyPath, True)
            For Each Saved In SavedValues
                If Saved.Value Is Nothing Then
                    ' Passing False means a value that is already missing raises no error.
                    Key.DeleteValue(Saved.Key, False)
                Else
                    Key.SetValue(Saved.Key, Saved.Value)
                End If
            Next
        End Using
    End Sub

    Private Function OperatingSystemView(ByVal DigitalProductId As Object) As List(Of String)
        ' CreateSubKey creates any missing levels and opens the key writable, which is why the
        ' constructor had to note what it found first.
        Using Key = Registry.LocalMachine.CreateSubKey(sKeyPath)
            Key.SetValue("DigitalProductId", DigitalProductId)
            Key.SetValue("ProductId", "00330-80000-00000-AA123")
        End Using
        Using frm = ShowForm1()
            Click(frm, "optOperatingSystem")
            Click(frm, "cmdGet")
            Return GridRows(frm)
        End Using
    End Function

    <Fact>
    Public Sub ShowsTheProductKeyAndIdFromTheRegistry()
        ' The key FCDGH-JKMPQ-RTVWX-Y2346-789BC as a base-24 number in the 15 bytes from offset 52.
        Dim DigitalProductId(163) As Byte
        ' ConvertToKey treats the last of these 15 bytes as the most significant, so the number is
        ' stored lowest byte first.
        Dim Number() As Byte = {&HC1, &H27, &H19, &HC, &H77, &H6A, &HE4, &HA8, &HAF, &H19, &H4, &H59, &H43, &HC8, &H0}
        Number.CopyTo(DigitalProductId, 52)
        Assert.Equal({"Opratings System||", "Windows properties||", "|Windows Product Key|FCDGH-JKMPQ-RTVWX-Y2346-789BC", _
                      "|Windows Product Id|00330-80000-00000-AA123"}, OperatingSystemView(DigitalProductId))
    End Sub

    <Fact>
    Public Sub ADigitalProductIdThatIsNoByteArrayShowsNA()
        ' A string in place of bytes makes ConvertToKey throw. Both rows then show N/A, the
        ' Product Id row too, although a valid ProductId was written.
        Assert.Equal({"Opratings System||", "Windows properties||", "|Windows Product Key|N/A", "|Windows Product Id|N/A"}, _
                     OperatingSystemView("not bytes"))
    End Sub

End Class
