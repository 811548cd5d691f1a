''' <summary>
''' Checks the exit button's confirmation box. Answering No leaves Form1 visible and among the open
''' forms, and answering Yes closes and disposes it. In both cases the box's title and text are
''' checked as ClickAndAnswer joins them.
''' </summary>
Public Class ExitTests

    <Fact>
    Public Sub AfsluitenAnsweredNoKeepsTheWindowOpen()
        Using frm = ShowForm1()
            Assert.Equal("Let op!|Afsluiten?", ClickAndAnswer(frm, "cmdExit", "No"))
            Assert.True(frm.Visible)
            Assert.Contains(frm, Application.OpenForms.Cast(Of Form))
        End Using
    End Sub

    <Fact>
    Public Sub AfsluitenAnsweredYesEndsTheProgram()
        Dim frm = ShowForm1()
        Assert.Equal("Let op!|Afsluiten?", ClickAndAnswer(frm, "cmdExit", "Yes"))
        Assert.DoesNotContain(frm, Application.OpenForms.Cast(Of Form))
        Assert.True(frm.IsDisposed)
    End Sub

End Class
