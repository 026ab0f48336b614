' The program's jobs, run on a real display: every test stops its timers and closes the forms it opens,
' also when an assertion fails, so that no message loop is left waiting.
Public Class FrmMainTests

    <Fact>
    Public Sub StartsOnFrmMainAndEndsWhenItCloses()
        Dim seen As Form = Nothing
        Dim ticks = 0
        ' A Windows Forms timer ticks inside the message loop that the entry point runs, so it can
        ' act while the Invoke below is blocked; at 100 ms, tick 21 comes about two seconds in.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   ' The seen check means the first open form is closed only once;
                                   ' later ticks just count.
                                   If seen Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                       seen = Application.OpenForms(0)
                                       seen.Close()
                                   End If
                                   ' The program did not end when its form closed.
                                   If ticks > 20 Then Application.ExitThread()
                               End Sub
        timer.Start()
        Try
            ' Main gets one argument, an empty string array, and Invoke returns only when its
            ' message loop ends.
            GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            timer.Dispose()
        End Try
        Assert.IsType(Of frmMain)(seen)
        Assert.Equal("Array Example 1", seen.Text)
        ' Tick 21 forces ExitThread, so a count above 20 means the loop did not end when the form
        ' closed.
        Assert.True(ticks <= 20)
    End Sub

    <Fact>
    Public Sub LooksUpTheWinner()
        WithShownForm(Sub(form)
                          Assert.Null(Ask(form, "3"))
                          Assert.Equal("Jets", form.Controls("txtWinningTeam").Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub RefusesAGameItDoesNotKnowAndKeepsTheAnswer()
        WithShownForm(Sub(form)
                          ' Setting the answer first shows that a refused number leaves the box
                          ' unchanged.
                          form.Controls("txtWinningTeam").Text = "Jets"
                          Assert.Equal("Sorry...", Ask(form, "7"))
                          Assert.Equal("Jets", form.Controls("txtWinningTeam").Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub AnswersOneToFourOnly()
        WithShownForm(Sub(form)
                          Assert.Null(Ask(form, "1"))
                          Assert.Equal("Packers", form.Controls("txtWinningTeam").Text)
                          Assert.Null(Ask(form, "4"))
                          Assert.Equal("Chiefs", form.Controls("txtWinningTeam").Text)
                          ' Zero, five and an empty box all fall outside the games it knows.
                          For Each number In {"0", "5", ""}
                              Assert.Equal("Sorry...", Ask(form, number))
                          Next
                      End Sub)
    End Sub

    Private Shared Sub WithShownForm(test As Action(Of Form))
        Dim form As New frmMain
        form.Show()
        Try
            test(form)
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open.
            form.Close()
        End Try
    End Sub

    ' Types the number and clicks "Who Won?"; returns the title of the message box that this brought, or Nothing.
    Private Shared Function Ask(form As Form, number As String) As String
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        ' PerformClick runs the click handler at once; while it waits on a modal window, this tick
        ' closes the first open form other than the one under test and keeps its title.
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open IsNot form Then
                                           title = open.Text
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            form.Controls("mtbSBNumber").Text = number
            CType(form.Controls("btnWinner"), Button).PerformClick()
        Finally
            ' Disposing stops the timer so it cannot close windows in later tests; if nothing else
            ' opened, title stays Nothing.
            timer.Dispose()
        End Try
        Return title
    End Function
End Class
