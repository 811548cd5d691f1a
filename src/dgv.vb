''' <summary>
''' One grid row as CreateEmailText writes it into the e-mail's HTML table.
''' </summary>
Public Class dgv
    Public Property First As String
    Public Property Second As String
    Public Property Third As String
    Public Property Style As String
End Class
