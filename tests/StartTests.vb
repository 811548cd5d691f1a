''' <summary>
''' Checks Form1 right after Show. The window title starts with the product name and " Version ",
''' lblTitle carries the same text, and every section of the all view appears in the grid. Pressing
''' Get before any option is chosen reloads that same view row for row. Dragging the title label
''' moves the window by the mouse's offset from the press point, and only until the button is
''' released.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' These are header rows as GridRows joins them: text in the first cell and two empty cells.
    ''' Only their presence is checked, not their order.
    ''' </summary>
    Private ReadOnly AllSections() As String = {"Opratings System||", "Computer System||", "Hard Drives (HDD) status||", _
        "CD Drive status||", "Processor status||", "Sound drive status||", "Video drive status||", "Onboard Devices Status||"}

    <Fact>
    Public Sub StartShowsTitleWithVersionAndTheAllView()
        Using frm = ShowForm1()
            Assert.StartsWith("Fabrikam Support| Version ", frm.Text.Trim())
            Assert.Equal(frm.Text, frm.Controls("lblTitle").Text)
            Dim Rows = GridRows(frm)
            For Each sSection In AllSections
                Assert.Contains(sSection, Rows)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub GetInfoRightAfterTheStartReloadsTheAllView()
        Using frm = ShowForm1()
            Dim Before = GridRows(frm)
            Click(frm, "cmdGet")
            Assert.Equal(Before, GridRows(frm))
            Assert.Contains("Computer System||", Before)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingTheTitleMovesTheWindowUntilReleased()
        Using frm = ShowForm1()
            Dim lblTitle = frm.Controls("lblTitle")
            frm.Location = New Point(100, 50)
            Mouse(lblTitle, "OnMouseDown", 10, 5)
            Mouse(lblTitle, "OnMouseMove", 14, 8)
            ' The press was at (10, 5) and the move at (14, 8), so the window shifts by (4, 3),
            ' from (100, 50) to (104, 53).
            Assert.Equal(New Point(104, 53), frm.Location)
            Mouse(lblTitle, "OnMouseUp", 14, 8)
            Mouse(lblTitle, "OnMouseMove", 30, 30)
            ' After OnMouseUp, a move leaves the location unchanged.
            Assert.Equal(New Point(104, 53), frm.Location)
        End Using
    End Sub

    ''' <summary>
    ''' OnMouseDown, OnMouseMove and OnMouseUp are protected on Control, so they are found with the
    ''' NonPublic and Instance flags. Each is invoked with a left-button event at (x, y) in the
    ''' label's own coordinates.
    ''' </summary>
    Private Sub Mouse(ByVal ctl As Control, ByVal sHandler As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(sHandler, BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(ctl, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

End Class
