''' <summary>
''' Exercises the monitoring side of MainForm through Harness: each test opens a connected form,
''' sets device state with Ask on the form's own port, then drives buttons, timers and file dialogs
''' and checks charts, labels, files and timer states. Timers only advance while Pump runs, so every
''' expected point or line count follows from real seconds pumped against the timer intervals. A
''' file dialog must be armed with Answer before the click that opens it, because the dialog is
''' modal and Answer's callback runs inside it. The last test joins a second port with socat and
''' ends it mid-run to see how the timers give up.
''' </summary>
Public Class MonitorTests

    <Fact>
    Sub Timer1PlotsTheBiasClimbingInAutoAndClearGraphStartsAgain()
        WithForm(Sub(f)
                     Ask(f, "RM 0")
                     Ask(f, "AC 0")
                     Ask(f, "SR")
                     ' After 2.5 s at least two points must exist: x goes 0 then 1, one step per
                     ' tick, and the bias reads 0.5 then 1.0, climbing by 0.5 each tick.
                     Pump(2.5)
                     Dim points = f.Chart1.Series("Series1").Points
                     Assert.Equal({0.5, 1.0}, points.Take(2).Select(Function(p) p.YValues(0)))
                     Assert.Equal({0.0, 1.0}, points.Take(2).Select(Function(p) p.XValue))
                     ' The label must show the newest plotted y value followed by " V".
                     Assert.Equal(points.Last().YValues(0) & " V", f.LblDB.Text)
                     ' points still refers to the collection read before the click, so Clear_graph
                     ' must empty it in place; after 1.2 s the next point restarts at x 0 instead
                     ' of continuing the old count.
                     Click(f.Clear_graph)
                     Assert.Empty(points)
                     Pump(1.2)
                     Assert.Equal(0.0, points(0).XValue)
                 End Sub)
    End Sub

    <Fact>
    Sub TheLatchedAlarmShowsResetAlarmWhichClearsIt()
        WithForm(Sub(f)
                     Click(f.Settings)
                     Ask(f, "RM 1")
                     ' A bias of 2000 against an alarm level of 1000 is over the level, so within
                     ' one 1.2 s pump the form must have shown RstBa.
                     Ask(f, "BV 2000")
                     Ask(f, "BA 1000")
                     Pump(1.2)
                     Assert.True(f.RstBa.Visible)
                     ' The level is raised above the bias before the reset, so after the click AL?
                     ' reads 0 and the button hides.
                     Ask(f, "BA 10000")
                     Click(f.RstBa)
                     Assert.False(f.RstBa.Visible)
                     Assert.Equal("0", Ask(f, "AL?"))
                 End Sub)
    End Sub

    <Fact>
    Sub SaveGraphWritesAPng()
        WithForm(Sub(f)
                     Dim path As String = TempFile(".png")
                     Answer(f.SaveGraphDialog, path)
                     Click(f.save_Graph)
                     ' Only the first four bytes of the written file are compared, not the image
                     ' itself.
                     Assert.Equal({&H89, &H50, &H4E, &H47}, IO.File.ReadAllBytes(path).Take(4).Select(Function(b) CInt(b)))
                 End Sub)
    End Sub

    <Fact>
    Sub RecordsWritesLinesUntilTheSecondClickOrTheTotalTime()
        WithForm(Sub(f)
                     Ask(f, "RM 1")
                     ' In manual mode with bias -1250 each record line reads -1.25, the device
                     ' value divided by 1000.
                     Ask(f, "BV -1250")
                     Dim path As String = TempFile(".txt")
                     ' The file already holds a line; the first expected line is a record, so the
                     ' save replaces the old content rather than appending.
                     IO.File.WriteAllText(path, "an earlier record" & vbCrLf)
                     Answer(f.SaveFileDialog1, path)
                     Click(f.Records)
                     ' 2.5 s gives at least two lines numbered 1 and 2; the second click stops
                     ' recording and turns the button text back.
                     Pump(2.5)
                     Click(f.Records)
                     Dim lines As String() = IO.File.ReadAllLines(path)
                     Assert.Equal({"1;-1.25", "2;-1.25"}, lines.Take(2))
                     Assert.Equal("Records", f.Records.Text)
                     ' Another 1.2 s must add no lines, so stopping also stopped the writing.
                     Pump(1.2)
                     Assert.Equal(lines.Length, IO.File.ReadAllLines(path).Length)
                     ' A tiny TotalTime makes recording end by itself: the button reads Stop right
                     ' after the click and Records again within 3.5 s.
                     f.TotalTime.Value = 0.0005D
                     Answer(f.SaveFileDialog1, TempFile(".txt"))
                     Click(f.Records)
                     Assert.Equal("Stop", f.Records.Text)
                     Pump(3.5)
                     Assert.Equal("Records", f.Records.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub DiagnosticShowsExpertAndASweepFillsBothChartsAndTheFile()
        WithForm(Sub(f)
                     For Each command As String In {"DA 100", "PG 50", "PP 0", "DE 1"}
                         Ask(f, command)
                     Next
                     f.ExpertToolStripMenuItem.PerformClick()
                     Assert.Same(f.TabExpert, f.TabMBC.SelectedTab)
                     ' A 10 ms TimerH interval lets the 21-step sweep end well inside the 20 s
                     ' wait.
                     f.TimerH.Interval = 10
                     Dim path As String = TempFile(".txt")
                     IO.File.WriteAllText(path, "an earlier sweep" & vbCrLf)
                     Answer(f.SaveDialogH1H2, path)
                     Click(f.StartH)
                     Assert.False(f.StartH.Enabled)
                     Dim until As Date = Date.Now.AddSeconds(20)
                     ' StartH stays disabled while sweeping, so its re-enabling marks the end.
                     While Not f.StartH.Enabled And Date.Now < until
                         Pump(0.1)
                     End While
                     Assert.Equal(21, f.Chart2.Series(0).Points.Count)
                     Assert.Equal(21, f.Chart3.Series(0).Points.Count)
                     Dim lines As String() = IO.File.ReadAllLines(path)
                     Assert.Equal({"-10000;0;50", "-5000;0;-50", "0;0;50", "10000;0;50"}, {lines(0), lines(5), lines(10), lines(20)})
                     Assert.Equal(21, lines.Length)
                 End Sub)
    End Sub

    <Fact>
    Sub TheTimersStopWithOneMessageEachWhenTheDeviceStopsAnswering()
        WithForm(Sub(f)
                     ' socat joins /dev/ttyUSB3 to a separate device process so the test can end
                     ' it while the form is running.
                     Dim device As Process = Port("/dev/ttyUSB3", "mono " & IO.Path.Combine(Root, "stubs/Device/bin/Debug/net48/Device.exe"))
                     Dim boxes As New HashSet(Of Form)
                     Dim closer As New Timer With {.Interval = 100}
                     Try
                         f.ReloadCOMToolStripMenuItem.PerformClick()
                         f.ComboBox1.SelectedItem = "/dev/ttyUSB3"
                         f.CheckModemsButton.PerformClick()
                         Answer(f.SaveFileDialog1, TempFile(".txt"))
                         ' Recording and a sweep are both started, so the timers are running when
                         ' the device goes away.
                         Click(f.Records)
                         f.ExpertToolStripMenuItem.PerformClick()
                         f.TimerH.Interval = 500
                         Answer(f.SaveDialogH1H2, TempFile(".txt"))
                         Click(f.StartH)
                     Finally
                         ' Ending the device in Finally also happens when the setup throws.
                         [End](device)
                     End Try
                     ' Every 100 ms each open message box is collected and closed, since a modal
                     ' box would block the pump; the set counts each box once.
                     AddHandler closer.Tick, Sub()
                                                 For Each box As Form In MessageBoxes()
                                                     boxes.Add(box)
                                                     box.Close()
                                                 Next
                                             End Sub
                     closer.Start()
                     Pump(4)
                     closer.Stop()
                     ' Three boxes in all, and not one of the three timers left running.
                     Assert.Equal(3, boxes.Count)
                     Assert.False(f.Timer1.Enabled Or f.Timer2.Enabled Or f.TimerH.Enabled)
                     Assert.True(f.StartH.Enabled)
                     Assert.Equal("Records", f.Records.Text)
                 End Sub)
    End Sub

End Class
