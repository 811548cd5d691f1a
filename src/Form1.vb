Public Class Form1
    Dim objMain As main
    Dim sSender As String = ""

    Private Sub lblTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown
        mDown(sender, e)
    End Sub
    Private Sub lblTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseMove
        If sender.name = "lblTitle" Then
            mMove(sender, e, Me)
        End If
    End Sub

    Private Sub lblTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseUp
        mUp(sender)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objMain = New main()
        Dim sVersion As String = String.Format("Version {0}- 2015 ", My.Application.Info.Version.ToString)
        Me.Text = "         Fabrikam Support| " & sVersion
        lblTitle.Text = "         Fabrikam Support| " & sVersion
        ' optAll's CheckedChanged ran inside InitializeComponent before its Name was set.
        sSender = optAll.Name
        ' Passed as a plain string, so it must stay equal to optAll's Name.
        GetInformation("optAll")
    End Sub

    Private Sub GetInformation(ByVal Sender As String)

        ' Clears old rows so each selection shows only its own categories.
        If dgvMain.Rows.Count >= 1 Then
            dgvMain.Rows.Clear()
        End If
        ' Lets the cleared grid repaint before the WMI queries hold the UI thread.
        Application.DoEvents()

        ' Compared against control names, so the strings passed in must match the designer names;
        ' an unmatched value leaves the grid empty.
        Select Case Sender
            Case optAll.Name
                OperatingSystem()
                ComputerSystem()
                Processor()
                SoundDevices()
                VideoController()
                Network()
                Printers()
                OnboardDevices()
            Case optComputerSystem.Name
                ComputerSystem()
            Case optNetwork.Name
                Network()
            Case optOperatingSystem.Name
                OperatingSystem()
            Case optProcessor.Name
                Processor()
            Case optSoundDrive.Name
                SoundDevices()
            Case optVideoControl.Name
                VideoController()
            Case optOnboard.Name
                OnboardDevices()
            Case optPrinters.Name
                Printers()
        End Select



    End Sub
    
    Private Sub optAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged, _
                                                            optComputerSystem.CheckedChanged, _
                                                            optOperatingSystem.CheckedChanged, _
                                                            optProcessor.CheckedChanged, _
                                                            optSoundDrive.CheckedChanged, _
                                                            optNetwork.CheckedChanged, _
                                                            optVideoControl.CheckedChanged, _
                                                            optOnboard.CheckedChanged, _
                                                            optPrinters.CheckedChanged

        ' The sender is late-bound; it is any of the option buttons listed in Handles.
        If sender.checked = True Then
            sender.image = My.Resources.checked_option
        Else
            sender.image = My.Resources.uncheck_option
        End If
        ' Remembers the last option that raised the event so cmdGet can reload that category.
        sSender = sender.name

    End Sub


#Region "Email"

    Private Sub CreateEmailText()
        Dim sb As New System.Text.StringBuilder
        ' Marks the All option, which only updates its image and the remembered sender; the grid
        ' is not rebuilt here, so the table holds the rows currently shown.
        If optAll.Checked = False Then
            optAll.Checked = True
        End If
        ' One instance is reused for every row; all four fields are assigned on each pass before
        ' being written.
        Dim DgvValue As dgv = New dgv
        Try
            sb.AppendLine("<table style='border:1px solid green; width:800px;height:auto;font-family:tahoma;font-size:12px;' border='1' cellpadding='5' cellspacing='0'>")
            sb.AppendLine("<tr><td style='width:150px;'>System Informations</td>")
            sb.AppendLine("<td style='width:200px;'>&nbsp;</td>")
            sb.AppendLine("<td style='width:400px;'>&nbsp;</td></tr>")
            For i As Integer = 0 To dgvMain.Rows.Count - 1

                DgvValue.First = dgvMain.Rows(i).Cells(0).Value
                DgvValue.Second = dgvMain.Rows(i).Cells(1).Value
                DgvValue.Third = dgvMain.Rows(i).Cells(2).Value
                ' AddToGrid trims every cell, so a header row arrives with an empty second cell
                ' and a non-empty first cell; detail rows have an empty first cell. That pair
                ' picks out headers for the green row.
                If String.IsNullOrEmpty(Trim(DgvValue.Second)) And Not String.IsNullOrEmpty(DgvValue.First) Then
                    DgvValue.Style = "style='background-color:#87E187;'"
                Else
                    DgvValue.Style = "style='background-color:white;'"
                End If
                sb.AppendLine(String.Format("<tr valign='top' {0}>", DgvValue.Style))
                sb.AppendLine(String.Format("<td >{0}</td>", DgvValue.First))
                sb.AppendLine(String.Format("<td >{0}</td>", DgvValue.Second))
                sb.AppendLine(String.Format("<td >{0}</td>", DgvValue.Third))
                sb.AppendLine("</tr>")

            Next

        Catch ex As Exception
        Finally
            ' Closing the table in Finally keeps the HTML balanced even when reading a row throws.
            sb.AppendLine("</table>")
        End Try

        ' The hidden label only carries the HTML from here to cmdEmail_Click.
        lbl4Email.Text = sb.ToString

    End Sub

    Private Sub cmdEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmail.Click
        Dim sMessage As String = ""
        Dim bemail As Boolean = False
        objMain = New main()

        Try

            CreateEmailText()

            Dim strSubject As String = "Computer gegevens"
            Dim sBody As String = "<div style='font-family:tahoma;font-size:12px'><strong>De gegevenes van computer is : </strong><br/><br/>" & vbCrLf
            sBody += lbl4Email.Text & "<br/><br/>" & vbCrLf
            ' The returned flag alone decides which message is shown.
            bemail = objMain.EnviarCorreo("info@fabrikam.example", _
                                          "Fabrikam Support", _
                                          "support@fabrikam.example", _
                                          "Fabrikam Support", _
                                          strSubject, _
                                          sBody, _
                                          "smtp.vevida.com", _
                                          "25", _
                                          System.Configuration.ConfigurationManager.AppSettings("SmtpUser"), System.Configuration.ConfigurationManager.AppSettings("SmtpPassword"), _
                                          "", True)


            If bemail = True Then
                sMessage = "Email is success verzonden"
            Else
                sMessage = "Email is NIET success verzonden"
            End If

        Catch excError As Exception
            sMessage = "Email is NIET success verzonden"
        End Try
        ShowMessage.ShowMsg(sMessage, "Fabrikam Support", ShowMessage.ShowMsgImage.Info, ShowMessage.ShowMsgButtons.OkOnly, ShowMessage.ShowMsgDefaultButton.Button1)
    End Sub

#End Region


#Region "Buttons"

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ExitAll()
    End Sub

#End Region

#Region "Functions"

    Private Sub AddToGrid(ByVal First As String, ByVal Second As String, ByVal Third As String, ByVal isHeader As Boolean)
        Dim iRow As Integer = 0
        Try
            ' Trimming turns the " " placeholders into empty strings, which the e-mail builder
            ' relies on to tell header rows from detail rows.
            dgvMain.Rows.Add(New String() {Trim(First), Trim(Second), Trim(Third)})
            iRow = dgvMain.Rows.Count - 1
            If isHeader Then
                dgvMain.Rows(iRow).Cells(0).Style.BackColor = Color.FromArgb(128, 255, 128)
                dgvMain.Rows(iRow).Cells(1).Style.BackColor = Color.FromArgb(128, 255, 128)
                dgvMain.Rows(iRow).Cells(2).Style.BackColor = Color.FromArgb(128, 255, 128)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Dim objOS As System.Management.ManagementObjectSearcher
    Private Sub OperatingSystem()
        Try
            objOS = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")

            AddToGrid("Opratings System", " ", " ", True)
            ' A WMI property that is null makes ToString throw; the Catch then ends this section,
            ' keeping only the rows already added. The same holds for every section below.
            For Each objMgmt As System.Management.ManagementObject In objOS.Get
                AddToGrid(" ", "OS Name", objMgmt("name").ToString, False)
                AddToGrid(" ", "OS Version", objMgmt("version").ToString, False)
                AddToGrid(" ", "Computer Name", objMgmt("csname").ToString, False)
                ' Kept in a field so Processor can repeat it; it is only set once OperatingSystem
                ' has run, which the All order guarantees.
                WindowsDirectory = objMgmt("windowsdirectory").ToString
                AddToGrid(" ", "Windows Directory", WindowsDirectory, False)

            Next

        Catch excError As Exception
        Finally
            ' Runs in Finally so the Windows key section is always added after the OS rows, even
            ' when the WMI query throws partway.
            sGetXPKey()

        End Try

    End Sub

    Dim objCS As System.Management.ManagementObjectSearcher
    Dim objSD As System.Management.ManagementObjectSearcher
    Dim objVD As System.Management.ManagementObjectSearcher
    Dim objPR As System.Management.ManagementObjectSearcher
    Dim WindowsDirectory As String = ""
    Dim SystemFamily As String
    Private Sub ComputerSystem()
        Try
            objCS = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
            AddToGrid("Computer System", " ", " ", True)
            For Each objMgmt As System.Management.ManagementObject In objCS.Get

                AddToGrid(" ", "Computer Name", objMgmt("Name").ToString, False)
                AddToGrid(" ", "Computer Manufacturer", objMgmt("manufacturer").ToString, False)
                AddToGrid(" ", "Computer Model", objMgmt("model").ToString, False)
                AddToGrid(" ", "System Type", objMgmt("systemtype").ToString, False)
                AddToGrid(" ", "System Family", objMgmt("SystemFamily").ToString, False)
                ' Kept for Processor, which runs after ComputerSystem in the All order and reads
                ' this field instead of querying again.
                SystemFamily = objMgmt("SystemFamily").ToString
                AddToGrid(" ", "Total Physical Memory (Byte)", objMgmt("totalphysicalmemory").ToString, False)

            Next

        Catch excError As Exception
        Finally
            ' Called from Finally so the drive sections follow the computer rows whether or not
            ' the Win32_ComputerSystem loop completed.
            HardDrive()
            CDRoomStatus()
        End Try

    End Sub


    Private Sub CDRoomStatus()
        Try
            objCS = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_CDROMDrive")
            AddToGrid("CD Drive status", " ", " ", True)
            For Each objMgmt As System.Management.ManagementObject In objCS.Get
                AddToGrid(" ", "Cd Drive Name", objMgmt("Name").ToString, False)
                AddToGrid(" ", "Cd Drive Media Type", objMgmt("MediaType").ToString, False)
                AddToGrid(" ", "Cd Drive Type", objMgmt("Drive").ToString, False)
                AddToGrid(" ", "Cd Drive Caption", objMgmt("Caption").ToString, False)
                AddToGrid(" ", "Cd Drive Availability", objMain.GetCdStatus(objMgmt("Availability").ToString), False)
            Next

        Catch excError As Exception
        End Try

    End Sub


    Private Sub HardDrive()
        ' A Byte counter; a 256th increment would overflow and the Catch would end the drive list
        ' there.
        Dim count As Byte = 1
        Try
            objCS = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
            AddToGrid("Hard Drives (HDD) status", " ", " ", True)

            For Each objMgmt As System.Management.ManagementObject In objCS.Get
                AddToGrid(" ", count.ToString & ") Name ", objMgmt("Caption").ToString, False)
                AddToGrid(" ", count.ToString & ") Size (Byte)", objMgmt("Size").ToString, False)
                AddToGrid(" ", count.ToString & ") Status", objMgmt("Status").ToString, False)
                count += 1
            Next

        Catch excError As Exception
        End Try

    End Sub

    Private Sub Processor()
        Try
            objPR = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
            AddToGrid("Processor status", " ", " ", True)

            For Each objMgmt As System.Management.ManagementObject In objPR.Get
                AddToGrid(" ", "Processor Family ", objMgmt("Name").ToString, False)
            Next
            ' These two rows read fields filled by OperatingSystem and ComputerSystem, so they
            ' depend on those running first.
            AddToGrid(" ", "Windows Directory ", WindowsDirectory, False)
            AddToGrid(" ", " System Family ", SystemFamily, False)
        Catch excError As Exception
        End Try

    End Sub


    Private Sub SoundDevices()
        Try
            objSD = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_SoundDevice")
            AddToGrid("Sound drive status", " ", " ", True)
            For Each objMgmt As System.Management.ManagementObject In objSD.Get
                AddToGrid(" ", "Sound Device", objMgmt("Description").ToString, False)
            Next

        Catch excError As Exception
        End Try

    End Sub


    Private Sub VideoController()
        Try
            objVD = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_VideoController")
            AddToGrid("Video drive status", " ", " ", True)

            For Each objMgmt As System.Management.ManagementObject In objVD.Get

                AddToGrid(" ", "Video device ", objMgmt("Description").ToString, False)
                AddToGrid(" ", "Current resolutie", objMgmt("CurrentHorizontalResolution").ToString & " x " & objMgmt("CurrentVerticalResolution").ToString, False)
            Next

        Catch excError As Exception
        End Try

    End Sub


    Private Sub Network()
        Try
            Dim counts As Integer = 1
            Dim nesSearcher As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_NetworkAdapter")
            AddToGrid("Netwerk information", " ", " ", True)
            For Each queryObject As System.Management.ManagementObject In nesSearcher.Get()
                ' Pads the counter to two digits: 1 gives "01", 12 stays "12", 100 stays "100".
                AddToGrid(" ", "Netwerk (" & counts.ToString.PadLeft(2, "0") & ")", queryObject("ProductName").ToString, False)
                counts = counts + 1
            Next
        Catch excError As Exception
        End Try

    End Sub

    Public Sub sGetXPKey()

        Dim sValueName As String = "DigitalProductId"
        Const sRegKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\"
        Dim sWindowsProductKey As String
        Dim sWindowsProductId As String
        Dim oRegistryValue As Object
        Try

            ' GetValue gives Nothing only when the key is absent; if the key exists but the value
            ' does not, the default 0 comes back instead.
            oRegistryValue = My.Computer.Registry.GetValue(sRegKey, sValueName, 0)

            If oRegistryValue Is Nothing Then
                sWindowsProductKey = "N/A"
                sWindowsProductId = "N/A"
                ' Leaving here adds no Windows section at all, while an exception below still adds
                ' the section with N/A values.
                Exit Sub
            End If

            sWindowsProductKey = objMain.ConvertToKey(oRegistryValue)
            ' Uses the same default 0 when ProductId is missing.
            sWindowsProductId = My.Computer.Registry.GetValue(sRegKey, "ProductId", 0)
        Catch excError As Exception
            sWindowsProductKey = "N/A"
            sWindowsProductId = "N/A"

        End Try
        AddToGrid("Windows properties", " ", " ", True)
        AddToGrid(" ", "Windows Product Key", sWindowsProductKey, False)
        AddToGrid(" ", "Windows Product Id", sWindowsProductId, False)


    End Sub

    Public Sub OnboardDevices()

        Dim sDeviceDescription As String
        Dim sDeviceEnabled As String
        Dim sDeviceType As String
        Try
            objVD = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_OnBoardDevice")

            AddToGrid("Onboard Devices Status", " ", " ", True)
            For Each objMgmt As System.Management.ManagementObject In objVD.Get

                sDeviceType = objMain.GetOnboardDeviceType(objMgmt("DeviceType").ToString)
                sDeviceDescription = objMgmt("Description").ToString
                sDeviceEnabled = objMgmt("Enabled").ToString

                If String.IsNullOrEmpty(sDeviceEnabled) Then
                    sDeviceEnabled = " (Not active)"
                ElseIf sDeviceEnabled = "Waar" Or sDeviceEnabled = "True" Then
                    sDeviceEnabled = " (Active)"
                Else
                    sDeviceEnabled = " (Not active)"
                End If

                sDeviceType &= sDeviceEnabled
                AddToGrid(" ", sDeviceType, sDeviceDescription, False)
            Next

        Catch excError As Exception
        End Try


    End Sub

    Public Sub Printers()

        Dim sPrinter As String
        Dim sDefaultPrinter As String

        Try
            Dim nesSearcher As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Printer")
            AddToGrid("Installed Printers ", " ", " ", True)
            For Each queryObject As System.Management.ManagementObject In nesSearcher.Get()
                sPrinter = queryObject("Caption").ToString
                sDefaultPrinter = queryObject("Default").ToString

                If String.IsNullOrEmpty(sDefaultPrinter) Then
                    sDefaultPrinter = " "
                ElseIf sDefaultPrinter.ToLower = "waar" Or sDefaultPrinter.ToLower = "true" Then
                    sDefaultPrinter = " (Default printer)"
                Else
                    sDefaultPrinter = " "
                End If


                AddToGrid(" ", "Printer Name " & sDefaultPrinter, sPrinter, False)
            Next
        Catch excError As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Reloads whichever category was last stored by the option handler.
    ''' </summary>
    Private Sub cmdGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGet.Click
        GetInformation(sSender)

    End Sub

End Class
