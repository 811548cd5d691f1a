''' <summary>
''' Gives Form1 one WMI data set with several instances of most classes. For each option it clicks
''' the option and Get, then compares every grid row in order. The data covers how codes become
''' text: CD availability, onboard device types, Enabled values and a printer's Default flag. The
''' second disk's class and property names use other letter case, and lookups ignore case. A last
''' test leaves out one computer-system property to show where a section stops.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' The OS Name value contains "|", so its joined row shows an extra separator. Board Sound's
    ''' empty Enabled value is shown as "Not active", the same as False.
    ''' </summary>
    Private Const sMachine As String = "
[Win32_OperatingSystem]
Name=Windows Test|C:\WIN
Version=10.0.1
CSName=PC1
WindowsDirectory=C:\WIN
[Win32_ComputerSystem]
Name=PC1
Manufacturer=Maker
Model=M7
SystemType=x64-based PC
SystemFamily=Family
TotalPhysicalMemory=1024
[Win32_DiskDrive]
Caption=Disk A
Size=100
Status=OK
[win32_diskdrive]
caption=Disk B
SIZE=200
Status=Pred Fail
[Win32_CDROMDrive]
Name=CD A
MediaType=DVD Writer
Drive=D:
Caption=CD A
Availability=3
[Win32_CDROMDrive]
Name=CD B
MediaType=CD-ROM
Drive=E:
Caption=CD B
Availability=8
[Win32_Processor]
Name=CPU A
[Win32_Processor]
Name=CPU B
[Win32_SoundDevice]
Description=Sound A
[Win32_SoundDevice]
Description=Sound B
[Win32_VideoController]
Description=Video A
CurrentVerticalResolution=768
CurrentHorizontalResolution=1024
[Win32_VideoController]
Description=Video B
CurrentVerticalResolution=1080
CurrentHorizontalResolution=1920
[Win32_NetworkAdapter]
ProductName=Net A
[Win32_NetworkAdapter]
ProductName=Net B
[Win32_OnBoardDevice]
DeviceType=3
Description=Board Video
Enabled=True
[Win32_OnBoardDevice]
DeviceType=5
Description=Board LAN
Enabled=False
[Win32_OnBoardDevice]
DeviceType=7
Description=Board Sound
Enabled=
[Win32_Printer]
Caption=Printer A
Default=False
[Win32_Printer]
Caption=Printer B
Default=True
"

    ''' <summary>
    ''' Each test writes the file afresh, so a test that calls UseMachine again does not affect the
    ''' others.
    ''' </summary>
    Public Sub New()
        UseMachine(sMachine)
    End Sub

    ''' <summary>
    ''' Availability 3 gives "Running/Full Power" and 8 gives "Off Line". Device types 3, 5 and 7
    ''' give Video, Ethernet and Sound. Resolution is shown as horizontal x vertical, and the
    ''' processor view also shows Windows Directory and System Family.
    ''' </summary>
    <Theory>
    <InlineData("optOperatingSystem", "Opratings System||", "|OS Name|Windows Test|C:\WIN", "|OS Version|10.0.1", "|Computer Name|PC1", _
                "|Windows Directory|C:\WIN", "Windows properties||", "|Windows Product Key|N/A", "|Windows Product Id|N/A")>
    <InlineData("optComputerSystem", "Computer System||", "|Computer Name|PC1", "|Computer Manufacturer|Maker", "|Computer Model|M7", _
                "|System Type|x64-based PC", "|System Family|Family", "|Total Physical Memory (Byte)|1024", _
                "Hard Drives (HDD) status||", "|1) Name|Disk A", "|1) Size (Byte)|100", "|1) Status|OK", _
                "|2) Name|Disk B", "|2) Size (Byte)|200", "|2) Status|Pred Fail", _
                "CD Drive status||", "|Cd Drive Name|CD A", "|Cd Drive Media Type|DVD Writer", "|Cd Drive Type|D:", _
                "|Cd Drive Caption|CD A", "|Cd Drive Availability|Running/Full Power", _
                "|Cd Drive Name|CD B", "|Cd Drive Media Type|CD-ROM", "|Cd Drive Type|E:", _
                "|Cd Drive Caption|CD B", "|Cd Drive Availability|Off Line")>
    <InlineData("optProcessor", "Processor status||", "|Processor Family|CPU A", "|Processor Family|CPU B", _
                "|Windows Directory|C:\WIN", "|System Family|Family")>
    <InlineData("optSoundDrive", "Sound drive status||", "|Sound Device|Sound A", "|Sound Device|Sound B")>
    <InlineData("optVideoControl", "Video drive status||", "|Video device|Video A", "|Current resolutie|1024 x 768", _
                "|Video device|Video B", "|Current resolutie|1920 x 1080")>
    <InlineData("optNetwork", "Netwerk information||", "|Netwerk (01)|Net A", "|Netwerk (02)|Net B")>
    <InlineData("optOnboard", "Onboard Devices Status||", "|Video (Active)|Board Video", "|Ethernet (Not active)|Board LAN", _
                "|Sound (Not active)|Board Sound")>
    <InlineData("optPrinters", "Installed Printers||", "|Printer Name|Printer A", "|Printer Name  (Default printer)|Printer B")>
    Public Sub EachOptionShowsItsOwnSections(ByVal sOption As String, ByVal ParamArray Expected() As String)
        Using frm = ShowForm1()
            Click(frm, sOption)
            Click(frm, "cmdGet")
            Assert.Equal(Expected, GridRows(frm))
        End Using
    End Sub

    <Fact>
    Public Sub AMissingPropertyEndsTheSectionAfterTheRowsAlreadyAdded()
        ' This file replaces the constructor's and is read when Get is clicked. Model is missing,
        ' so the section ends after Manufacturer and SystemType is never shown. The disk and CD
        ' sections keep only their headers because there are no instances.
        UseMachine("[Win32_ComputerSystem]" & vbLf & "Name=PC1" & vbLf & "Manufacturer=Maker" & vbLf & "SystemType=x64")
        Using frm = ShowForm1()
            Click(frm, "optComputerSystem")
            Click(frm, "cmdGet")
            Assert.Equal({"Computer System||", "|Computer Name|PC1", "|Computer Manufacturer|Maker", _
                          "Hard Drives (HDD) status||", "CD Drive status||"}, GridRows(frm))
        End Using
    End Sub

End Class
