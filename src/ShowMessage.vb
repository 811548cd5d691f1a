''' <summary>
''' The program's own message dialog in the main window's look: a green title, an image, the text and
''' its buttons. ShowMsg gives back the DialogResult of the button pressed.
''' </summary>
Public Class ShowMessage
    Inherits System.Windows.Forms.Form

    Public Enum ShowMsgImage
        Confirm
        Info
    End Enum

    ''' <summary>
    ''' YesNo gives a Yes and a No button, and any other value, OkOnly included, gives a single OK
    ''' button.
    ''' </summary>
    Public Enum ShowMsgButtons
        YesNo
        OkOnly
    End Enum

    Public Enum ShowMsgDefaultButton
        Button1
    End Enum

    ''' <summary>
    ''' A new borderless dialog is built in code on each call. ShowDialog returns the DialogResult
    ''' set on whichever button closed it.
    ''' </summary>
    Public Shared Function ShowMsg(ByVal sText As String, ByVal sTitle As String, ByVal Image As ShowMsgImage, _
                                   ByVal Buttons As ShowMsgButtons, ByVal DefaultButton As ShowMsgDefaultButton) As DialogResult
        Using frmMessage As New ShowMessage
            frmMessage.Text = sTitle
            ' With no border there is no system caption, so the green label at the top carries the
            ' title. Text is still set, and callers can read it.
            frmMessage.FormBorderStyle = FormBorderStyle.None
            frmMessage.StartPosition = FormStartPosition.CenterScreen
            frmMessage.ShowInTaskbar = False
            frmMessage.BackColor = Color.FromArgb(219, 252, 219)
            frmMessage.ClientSize = New Size(420, 170)
            frmMessage.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Pixel)

            Dim lblTitle As New Label With {.Text = "  " & sTitle, .Dock = DockStyle.Top, .Height = 30, _
                                            .BackColor = Color.Green, .ForeColor = Color.White, _
                                            .Font = New Font("Verdana", 14.0!, FontStyle.Bold, GraphicsUnit.Pixel), _
                                            .TextAlign = ContentAlignment.MiddleLeft}
            Dim picImage As New PictureBox With {.Location = New Point(15, 45), .Size = New Size(48, 48), _
                                                 .SizeMode = PictureBoxSizeMode.CenterImage}
            picImage.Image = If(Image = ShowMsgImage.Confirm, My.Resources.Confirm, My.Resources.info_48)
            Dim lblText As New Label With {.Text = sText, .Location = New Point(75, 45), .Size = New Size(330, 60)}
            frmMessage.Controls.AddRange(New Control() {lblTitle, picImage, lblText})

            ' Results fixes both how many buttons there are and their captions, since each caption
            ' is the enum name: "Yes", "No" or "OK".
            Dim Results() As DialogResult = If(Buttons = ShowMsgButtons.YesNo, _
                                               New DialogResult() {DialogResult.Yes, DialogResult.No}, _
                                               New DialogResult() {DialogResult.OK})
            ' The row is right-aligned: buttons are 85 wide and set 95 apart. For YesNo, 420 - 190
            ' - 10 = 220, so Yes sits at x 220 and No at 315, ending at 400.
            Dim iLeft As Integer = frmMessage.ClientSize.Width - 95 * Results.Length - 10
            For i As Integer = 0 To Results.Length - 1
                Dim cmdButton As New Button With {.Text = Results(i).ToString, .DialogResult = Results(i), _
                                                  .Location = New Point(iLeft + 95 * i, 120), .Size = New Size(85, 36), _
                                                  .BackColor = Color.Green, .ForeColor = Color.Yellow, _
                                                  .FlatStyle = FlatStyle.Flat, _
                                                  .Font = New Font("Trebuchet MS", 14.0!, FontStyle.Bold, GraphicsUnit.Pixel)}
                frmMessage.Controls.Add(cmdButton)
                ' Button1 is the first button.
                If i = DefaultButton Then
                    ' AcceptButton lets Enter press this button, and ActiveControl gives it focus
                    ' when the dialog opens.
                    frmMessage.AcceptButton = cmdButton
                    frmMessage.ActiveControl = cmdButton
                End If
            Next
            ' The call blocks until a button with a DialogResult closes the dialog, and the Using
            ' then disposes the form together with the controls added to it.
            Return frmMessage.ShowDialog()
        End Using
    End Function

End Class
