''' <summary>
''' Form1's helpers: WMI codes as text, the Windows product key and sending the e-mail.
''' </summary>
Public Class main

    ' Win32_CDROMDrive.Availability, codes 1 to 21.
    Private Shared ReadOnly CdStatus() As String = {"Other", "Unknown", "Running/Full Power", "Warning", "In Test", _
        "Not Applicable", "Power Off", "Off Line", "Off Duty", "Degraded", "Not Installed", "Install Error", _
        "Power Save - Unknown", "Power Save - Low Power Mode", "Power Save - Standby", "Power Cycle", _
        "Power Save - Warning", "Paused", "Not Ready", "Not Configured", "Quiesced"}
    ' Win32_OnBoardDevice.DeviceType, codes 1 to 7.
    Private Shared ReadOnly OnboardDeviceTypes() As String = {"Other", "Unknown", "Video", "SCSI Controller", "Ethernet", "Token Ring", "Sound"}

    Public Function GetCdStatus(ByVal sAvailability As String) As String
        Return CodeText(CdStatus, sAvailability)
    End Function

    Public Function GetOnboardDeviceType(ByVal sDeviceType As String) As String
        Return CodeText(OnboardDeviceTypes, sDeviceType)
    End Function

    ''' <summary>
    ''' The text of a code counted from 1; a code that the list does not hold stays as it is.
    ''' </summary>
    Private Function CodeText(ByVal sTexts() As String, ByVal sCode As String) As String
        Dim iCode As Integer
        If Integer.TryParse(sCode, iCode) AndAlso iCode >= 1 AndAlso iCode <= sTexts.Length Then
            Return sTexts(iCode - 1)
        End If
        Return sCode
    End Function

    ''' <summary>
    ''' The product key held in DigitalProductId: the 15 bytes from offset 52 are a base-24 number,
    ''' written as 25 characters in five groups of five. Anything but such a byte array throws.
    ''' </summary>
    Public Function ConvertToKey(ByVal DigitalProductId() As Byte) As String
        Const sChars As String = "BCDFGHJKMPQRTVWXY2346789"
        Dim bNumber(14) As Byte
        Dim sKey As String = ""
        Array.Copy(DigitalProductId, 52, bNumber, 0, 15)
        For i As Integer = 24 To 0 Step -1
            ' Divides the number by 24; the remainder is the next character from the right.
            Dim iRemainder As Integer = 0
            For j As Integer = 14 To 0 Step -1
                iRemainder = iRemainder * 256 + bNumber(j)
                bNumber(j) = CByte(iRemainder \ 24)
                iRemainder = iRemainder Mod 24
            Next
            sKey = sChars(iRemainder) & sKey
            If i Mod 5 = 0 AndAlso i > 0 Then
                sKey = "-" & sKey
            End If
        Next
        Return sKey
    End Function

    ''' <summary>
    ''' Sends the message and gives True when the server took it. A host named in the .config
    ''' file's system.net/mailSettings takes the place of the given server and port.
    ''' </summary>
    Public Function EnviarCorreo(ByVal sFromAddress As String, ByVal sFromName As String, _
                                 ByVal sToAddress As String, ByVal sToName As String, _
                                 ByVal sSubject As String, ByVal sBody As String, _
                                 ByVal sServer As String, ByVal sPort As String, _
                                 ByVal sUser As String, ByVal sPassword As String, _
                                 ByVal sAttachment As String, ByVal bIsHtml As Boolean) As Boolean
        Try
            Using Message As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(sFromAddress, sFromName), _
                                                             New System.Net.Mail.MailAddress(sToAddress, sToName))
                Message.Subject = sSubject
                Message.Body = sBody
                Message.IsBodyHtml = bIsHtml
                If Not String.IsNullOrEmpty(sAttachment) Then
                    Message.Attachments.Add(New System.Net.Mail.Attachment(sAttachment))
                End If
                Using Smtp As New System.Net.Mail.SmtpClient()
                    If String.IsNullOrEmpty(Smtp.Host) Then
                        Smtp.Host = sServer
                        Smtp.Port = CInt(sPort)
                    End If
                    Smtp.Credentials = New System.Net.NetworkCredential(sUser, sPassword)
                    Smtp.Send(Message)
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
