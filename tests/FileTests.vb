''' <summary>
''' Drives the form's file menu, About box and command box through WithForm, then checks each result
''' by querying the device with Ask or by reading the form's controls. A dialog that a click opens
''' is either prepared beforehand with Answer or handled by a Later callback. That callback has to
''' run inside the dialog's modal loop, because the click does not return until the dialog closes;
''' it reads Mono's private dialog fields by name through Field and then closes the dialog.
''' </summary>
Public Class FileTests

    <Fact>
    Sub SaveThenLoadRestoresTheDeviceValues()
        WithForm(Sub(f)
                     Dim saved As String() = {"RM 1", "BV 1234", "DF 500", "DA 200", "PP 1", "PG 60", "BA 4000", "TL 300"}
                     For Each command As String In saved
                         Ask(f, command)
                     Next
                     ' Saving writes the controls' values, not the device's, so Rescan first
                     ' copies the device's answers into the controls.
                     Click(f.Rescan)
                     Dim path As String = TempFile(".ini")
                     Answer(f.SaveFileDialog2, path)
                     f.SaveToolStripMenuItem1.PerformClick()
                     For Each command As String In {"RM 0", "DF 100", "DA 10", "PP 0", "PG 5", "BA 9000", "TL 0"}
                         Ask(f, command)
                     Next
                     Answer(f.OpenFileDialog1, path)
                     f.LoadToolStripMenuItem1.PerformClick()
                     ' Each saved pair is rebuilt from a query, so "BV 1234" passes only if Ask(f,
                     ' "BV?") replies exactly 1234.
                     Assert.Equal(saved, saved.Select(Function(c) c.Split(" "c)(0) & " " & Ask(f, c.Split(" "c)(0) & "?")))
                     ' The controls hold scaled values: BV 1234 divided by 1000 gives 1.234 and TL
                     ' 300 divided by 10 gives 30, while DF and PG are not scaled.
                     Assert.Equal({1.234D, 500D, 60D, 30D}, {f.DcBiasVal.Value, f.DitFreqVal.Value, f.PdGainVal.Value, f.TransLvlVal.Value})
                 End Sub)
    End Sub

    <Fact>
    Sub LoadListsEveryFileUnderAllFiles()
        WithForm(Sub(f)
                     Dim folder As String = IO.Directory.CreateDirectory(TempFile("")).FullName
                     IO.File.WriteAllText(IO.Path.Combine(folder, "memory.cfg"), "")
                     f.OpenFileDialog1.InitialDirectory = folder
                     Dim shown As String() = Nothing
                     Later(Sub()
                               CType(Field(f.OpenFileDialog1, "fileTypeComboBox", GetType(FileDialog)), ComboBox).SelectedIndex = 1
                               Later(Sub()
                                         shown = CType(Field(f.OpenFileDialog1, "mwfFileView", GetType(FileDialog)), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                         ' Cancelling makes ShowDialog return something other than
                                         ' OK, so the load handler sends no command.
                                         CType(Field(f.OpenFileDialog1, "cancelButton", GetType(FileDialog)), Button).PerformClick()
                                     End Sub)
                           End Sub)
                     f.LoadToolStripMenuItem1.PerformClick()
                     Assert.Equal({"memory.cfg"}, shown)
                 End Sub)
    End Sub

    <Fact>
    Sub ExitClosesTheFormAndItsPort()
        WithForm(Sub(f)
                     Dim port As IO.Ports.SerialPort = Field(f, "CommPort")
                     f.ExitToolStripMenuItem1.PerformClick()
                     Assert.True(f.IsDisposed)
                     ' The form's FormClosing handler stops Timer1 and closes the port, so both
                     ' must be false here.
                     Assert.False(port.IsOpen Or f.Timer1.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheTitleAndVersion()
        WithForm(Sub(f)
                     Dim text As String = Nothing
                     Later(Sub()
                               Dim box As Form = MessageBoxes().Single()
                               text = Field(box, "msgbox_text")
                               box.Close()
                           End Sub)
                     f.AboutUsToolStripMenuItem1.PerformClick()
                     ' The message joins the application title and its four-part version with one
                     ' space.
                     Assert.Equal("lorviRix 1.0.0.0", text)
                 End Sub, False)
    End Sub

    <Fact>
    Sub CustomCommandsShowTheAnswerAndAnEmptyBoxSendsNothing()
        WithForm(Sub(f)
                     Click(f.Settings)
                     Ask(f, "DF 640")
                     For Each command As String In {"DF?", "FOO", ""}
                         f.UserCommandTextbox.Text = command
                         Click(f.SendUserCommandButton)
                     Next
                     ' The empty command adds no line, because the handler sends nothing when the
                     ' box is empty.
                     Assert.Equal("DF? : 640" & vbCrLf & "FOO : ERR" & vbCrLf, f.StatusTextbox.Text)
                     Click(f.Clear)
                     Assert.Equal("", f.StatusTextbox.Text)
                 End Sub)
    End Sub

End Class
