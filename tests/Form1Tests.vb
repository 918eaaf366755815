''' <summary>
''' Drives Form1 through its startup and closing paths, checking its status-strip labels and whether
''' a close asks for confirmation first. Each fact starts a 200 ms WinForms timer before a blocking
''' call, so the tick runs inside the message loop or modal dialog that call enters. Answering wraps
''' a close in such a timer and clicks a button on whichever other form appears. Label reads one
''' status-strip item's text.
''' </summary>
Public Class Form1Tests

    Private Shared Function Label(form As Form, name As String) As String
        ' A missing StatusDisplay control or item name ends in an exception rather than an empty
        ' result.
        Return CType(form.Controls("StatusDisplay"), StatusStrip).Items(name).Text
    End Function

    ' Runs close while answering the message box it shows, if any: Nothing presses the default
    ' button, which has the focus as Enter finds it; a text clicks that button. Returns whether it asked.
    Private Shared Function Answering(form As Form, answer As String, close As Action) As Boolean
        Dim asked = False
        ' The timer ticks on this thread, so it fires only while close pumps messages, as a modal
        ' dialog does; if no other form opens, asked stays False and disposal stops the timer.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms
                        If dialog IsNot form Then
                            timer.Stop()
                            asked = True
                            ' Single throws unless exactly one direct child button has the
                            ' answer's text.
                            Dim button = If(answer Is Nothing, dialog.ActiveControl, dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = answer))
                            CType(button, Button).PerformClick()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            close()
        End Using
        Return asked
    End Function

    <Fact>
    Public Sub StartShowsComputerNameAndOpeningTime()
        ' One second of slack lets a time displayed without fractions still fall inside the range.
        Dim before = Now.AddSeconds(-1)
        Dim shown As Form = Nothing, labels As String() = Nothing, asked = False
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    timer.Stop()
                    shown = Application.OpenForms(0)
                    labels = {Label(shown, "TermNameStatusDisplay"), Label(shown, "MessageStatusDisplay"), Label(shown, "DateStatusDisplay")}
                    asked = Answering(shown, "OK", AddressOf Application.Exit)
                End Sub
            timer.Start()
            ' Runs the program's entry point with no arguments; it blocks in the message loop
            ' until the tick's Application.Exit ends it.
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        End Using
        Assert.IsType(Of Form1)(shown)
        Assert.Equal(Environment.MachineName, labels(0))
        Assert.Equal("", labels(1))
        Assert.InRange(Date.Parse(labels(2)), before, Now)
        Assert.True(asked)
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub AsksBeforeAUserClose()
        Using form As New Form1()
            form.Show()
            ' The default button must leave the form open, while OK must close and dispose it.
            Assert.True(Answering(form, Nothing, AddressOf form.Close))
            Assert.True(form.Visible)
            Assert.True(Answering(form, "OK", AddressOf form.Close))
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ClosesAtOnceForAWindowsShutdown()
        Using form As New Form1()
            form.Show()
            Dim e As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
            ' OnFormClosing is protected, so reflection raises closing with a WindowsShutDown
            ' reason without a real shutdown.
            Dim onFormClosing = GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' Cancel is only what would be clicked; the fact expects no dialog at all.
            Assert.False(Answering(form, "Cancel", Sub() onFormClosing.Invoke(form, {e})))
            Assert.False(e.Cancel)
        End Using
    End Sub

End Class
