' Stand-in for WMI (System.Management), which exists only on Windows: the members that
' SystemInformation calls, answered from a plain text file named by the environment variable
' WMI_DATA. In that file a line [Win32_Xxx] begins one instance of that class, and the lines
' Name=Value under it are its properties. No file, no instances.

''' <summary>
''' Runs "SELECT * FROM Win32_Xxx": Get gives the instances of that class.
''' </summary>
Public Class ManagementObjectSearcher

    Private ReadOnly sClassName As String

    Public Sub New(ByVal sQuery As String)
        sClassName = sQuery.Substring(sQuery.IndexOf(" FROM ", StringComparison.OrdinalIgnoreCase) + 6).Trim()
    End Sub

    ''' <summary>
    ''' The scope is the machine's, the only one there is here.
    ''' </summary>
    Public Sub New(ByVal sScope As String, ByVal sQuery As String)
        Me.New(sQuery)
    End Sub

    Public Function [Get]() As List(Of ManagementObject)
        Dim Instances As New List(Of ManagementObject)
        Dim sFile As String = Environment.GetEnvironmentVariable("WMI_DATA")
        If String.IsNullOrEmpty(sFile) OrElse Not IO.File.Exists(sFile) Then
            Return Instances
        End If
        Dim Instance As ManagementObject = Nothing
        For Each sLine As String In IO.File.ReadAllLines(sFile)
            sLine = sLine.Trim()
            If sLine.StartsWith("[") AndAlso sLine.EndsWith("]") Then
                Instance = Nothing
                If String.Equals(sLine.Substring(1, sLine.Length - 2), sClassName, StringComparison.OrdinalIgnoreCase) Then
                    Instance = New ManagementObject
                    Instances.Add(Instance)
                End If
            ElseIf Instance IsNot Nothing AndAlso sLine.Contains("=") Then
                Dim iEquals As Integer = sLine.IndexOf("="c)
                Instance.Properties(sLine.Substring(0, iEquals).Trim()) = sLine.Substring(iEquals + 1)
            End If
        Next
        Return Instances
    End Function

End Class

''' <summary>
''' One instance of a WMI class; property names match without regard to case.
''' </summary>
Public Class ManagementObject

    Friend ReadOnly Properties As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The property's value, or Nothing when the instance has no such property.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal sPropertyName As String) As Object
        Get
            Dim sValue As String = Nothing
            Properties.TryGetValue(sPropertyName, sValue)
            Return sValue
        End Get
    End Property

End Class
