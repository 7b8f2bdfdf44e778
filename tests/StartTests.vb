''' <summary>
''' Checks start-up: the start script must open a titled window and keep running, and a fresh form
''' lists the ports with its tabs disabled until a connection.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartShowsTheWindowAndStaysUp()
        Dim p As Process = Run(IO.Path.Combine(Root, "stubs/start"), "", False)
        Try
            Dim window As String = ""
            ' Up to 150 tries 200 ms apart, about 30 seconds, for xdotool to find the window by
            ' title.
            For i As Integer = 1 To 150
                window = Run("xdotool", "search --name ""DG MBC Control""")
                If window <> "" Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.NotEqual("", window)
            ' The process must still be running two seconds after the window appears.
            Threading.Thread.Sleep(2000)
            Assert.False(p.HasExited)
        Finally
            ' The program is ended by matching its command line, whichever process started it.
            Run("pkill", "-f src/bin/Debug/net48/lorviRix.exe")
            p.WaitForExit()
        End Try
    End Sub

    <Fact>
    Sub LoadShowsTwoDisabledTabsAndListsThePorts()
        WithForm(Sub(f)
                     Assert.Equal({"Settings", "Monitoring"}, f.TabMBC.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
                     Assert.All({f.TabSettings, f.TabMonitor, f.TabExpert, f.TabUsine}, Sub(t) Assert.False(t.Enabled))
                     Assert.Equal("1", f.Num_config.Text)
                     Assert.False(f.UserCommandTextbox.Visible Or f.SendUserCommandButton.Visible Or f.Clear.Visible)
                     Assert.Contains("/dev/ttyUSB0", f.ComboBox1.Items.Cast(Of String))
                     Assert.Equal(0, f.ComboBox1.SelectedIndex)
                 End Sub, False)
    End Sub

    <Fact>
    Sub ReloadComListsANewPortOnce()
        WithForm(Sub(f)
                     Dim second As Process = Port("/dev/ttyUSB1", "cat")
                     Try
                         ' The button is disabled first so the test can see that the reload
                         ' enables it again.
                         f.CheckModemsButton.Enabled = False
                         f.ReloadCOMToolStripMenuItem.PerformClick()
                         Dim items As List(Of String) = f.ComboBox1.Items.Cast(Of String).ToList()
                         ' Reloading must not duplicate entries, and the first port stays
                         ' selected.
                         Assert.Equal(items.Distinct().Count(), items.Count)
                         Assert.Contains("/dev/ttyUSB0", items)
                         Assert.Contains("/dev/ttyUSB1", items)
                         Assert.Equal(0, f.ComboBox1.SelectedIndex)
                         Assert.True(f.CheckModemsButton.Enabled)
                     Finally
                         [End](second)
                     End Try
                 End Sub, False)
    End Sub

End Class
