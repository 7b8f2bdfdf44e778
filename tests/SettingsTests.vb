''' <summary>
''' Checks MainForm's settings against the device: a test writes a value by command or control,
''' presses the form's button, then reads it back with a query ending in "?". Connection tests look
''' at what the form enables after CheckModemsButton, including on a port that never answers.
''' Culture is pinned where the form's number handling depends on it and restored in Finally, so
''' later code on the thread keeps the original.
''' </summary>
Public Class SettingsTests

    <Fact>
    Sub ConnectReadsTheSerialNumberAndEnablesTheForm()
        WithForm(Sub(f)
                     ' The serial number shown after connecting must equal the SN? answer read now
                     ' on the same port.
                     Assert.Equal(Ask(f, "SN?"), f.SelectedModemTextbox.Text)
                     Assert.All({f.TabSettings, f.TabMonitor, f.TabExpert, f.TabUsine}, Sub(t) Assert.True(t.Enabled))
                     Assert.True(f.ExpertToolStripMenuItem.Enabled And f.LoadToolStripMenuItem1.Enabled And f.Timer1.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub ConnectToASilentPortClosesItAndEnablesNothing()
        ' WithForm is told not to connect, so the only connection attempt is the one to the silent
        ' port.
        WithForm(Sub(f)
                     ' sleep 60 keeps the pseudo-terminal open but never writes, so the form gets
                     ' no reply.
                     Dim silent As Process = Port("/dev/ttyUSB2", "sleep 60")
                     Try
                         f.ReloadCOMToolStripMenuItem.PerformClick()
                         f.ComboBox1.SelectedItem = "/dev/ttyUSB2"
                         f.CheckModemsButton.PerformClick()
                         Assert.Equal("No answer", f.SelectedModemTextbox.Text)
                         Assert.False(CType(Field(f, "CommPort"), IO.Ports.SerialPort).IsOpen)
                         Assert.False(f.TabSettings.Enabled Or f.LoadToolStripMenuItem1.Enabled Or f.Timer1.Enabled)
                     Finally
                         [End](silent)
                     End Try
                 End Sub, False)
    End Sub

    <Fact>
    Sub RefreshScreenReadsTheDeviceValues()
        WithForm(Sub(f)
                     ' Each command must answer OK before Rescan reads the values back into the
                     ' controls.
                     For Each command As String In {"RM 1", "BV -1500", "DF 800", "DA 250", "PP 1", "PG 20", "BA 3000", "TL -200"}
                         Assert.Equal("OK", Ask(f, command))
                     Next
                     Click(f.Rescan)
                     Assert.True(f.RmMan.Checked And Not f.RmAuto.Checked And f.PdInv.Checked And Not f.PdNot.Checked)
                     ' Device units are scaled: BV -1500 gives -1.5, BA 3000 gives 3, TL -200
                     ' gives -20, while DF, DA and PG pass unchanged.
                     Assert.Equal({-1.5D, 800D, 250D, 20D, 3D, -20D},
                                  {f.DcBiasVal.Value, f.DitFreqVal.Value, f.DitAmpVal.Value, f.PdGainVal.Value, f.BiasAlVal.Value, f.TransLvlVal.Value})
                 End Sub)
    End Sub

    <Fact>
    Sub ManualBiasIsSentOnlyInManAndStepsFollowTheList()
        WithForm(Sub(f)
                     ' In Man a new bias is sent at once, 2.5 becoming 2500; after switching to
                     ' Auto, setting -1 leaves the device at 2500.
                     Click(f.RmMan)
                     f.DcBiasVal.Value = 2.5D
                     Assert.Equal("2500", Ask(f, "BV?"))
                     Click(f.RmAuto)
                     Ask(f, "RM 1")
                     f.DcBiasVal.Value = -1D
                     Assert.Equal("2500", Ask(f, "BV?"))
                     Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                     ' The increment taken from the step list depends on culture here; with en-US,
                     ' index 2 must give 0.01.
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                     Try
                         f.StepBias.SelectedIndex = 2
                         Assert.Equal(0.01D, f.DcBiasVal.Increment)
                     Finally
                         Threading.Thread.CurrentThread.CurrentCulture = culture
                     End Try
                 End Sub)
    End Sub

    <Fact>
    Sub ScanRestartPutsTheBiasBackToZero()
        WithForm(Sub(f)
                     Ask(f, "RM 1")
                     Ask(f, "BV 3000")
                     ' ScanRestart must bring a bias of 3000 back to 0.
                     Click(f.ScanRestart)
                     Assert.Equal("0", Ask(f, "BV?"))
                 End Sub)
    End Sub

    ' Each button that sends a value, with the control that holds it; the device is set to another
    ' value first, then read back.
    <Theory>
    <InlineData("RmMan", Nothing, Nothing, "RM", "1")>
    <InlineData("RmAuto", Nothing, Nothing, "RM", "0")>
    <InlineData("AC_QUAD", Nothing, Nothing, "AC", "0")>
    <InlineData("AC_MIN", Nothing, Nothing, "AC", "1")>
    <InlineData("AC_MAX", Nothing, Nothing, "AC", "2")>
    <InlineData("DitFreq", "DitFreqVal", "720", "DF", "720")>
    <InlineData("DitAmp", "DitAmpVal", "310", "DA", "310")>
    <InlineData("PdInv", Nothing, Nothing, "PP", "1")>
    <InlineData("PdNot", Nothing, Nothing, "PP", "0")>
    <InlineData("PdGain", "PdGainVal", "77", "PG", "77")>
    <InlineData("BiasAl", "BiasAlVal", "-2.5", "BA", "-2500")>
    <InlineData("TransLvl", "TransLvlVal", "12.5", "TL", "125")>
    <InlineData("Send_SN", "Sn_txt", "SCP1540", "SN", "SCP1540")>
    <InlineData("Send_Kp", "Kp", "0.07", "KP", "7")>
    <InlineData("SendW", "Omega", "9", "W", "9")>
    <InlineData("DE1", Nothing, Nothing, "DE", "1")>
    <InlineData("DE2", Nothing, Nothing, "DE", "0")>
    Sub EachButtonSendsItsValue(ByVal button As String, ByVal holder As String, ByVal value As String, ByVal parameter As String, ByVal expected As String)
        ' The device is first set to 0, or to 1 when 1 is expected, so a button that sent nothing
        ' fails the read-back; scaled rows show the factors, as BiasAl -2.5 giving -2500, TransLvl
        ' 12.5 giving 125 and Kp 0.07 giving 7.
        WithForm(Sub(f)
                     Click(f.Settings)
                     If holder = "Sn_txt" Then f.Sn_txt.Text = value
                     ' Values are parsed with InvariantCulture so the decimal point reads the same
                     ' in any culture; Sn_txt holds text and is set directly.
                     If holder IsNot Nothing AndAlso holder <> "Sn_txt" Then Ctl(f, holder).Value = Decimal.Parse(value, Globalization.CultureInfo.InvariantCulture)
                     Assert.Equal("OK", Ask(f, parameter & If(expected = "1", " 0", " 1")))
                     Click(Ctl(f, button))
                     Assert.Equal(expected, Ask(f, parameter & "?"))
                 End Sub)
    End Sub

    <Fact>
    Sub SaveConfigThenLoadConfigRestoresTheMemory()
        WithForm(Sub(f)
                     ' Slot index 1 is selected once, so saving and loading use the same slot.
                     f.Num_config.SelectedIndex = 1
                     Ask(f, "DF 900")
                     Click(f.SaveParam)
                     ' DF is changed after saving, so only the load can bring back 900, and the
                     ' control must follow.
                     Ask(f, "DF 100")
                     Click(f.LD_conf)
                     Assert.Equal("900", Ask(f, "DF?"))
                     Assert.Equal(900D, f.DitFreqVal.Value)
                 End Sub)
    End Sub

    <Fact>
    Sub AdvancedShowsTheGroupsAndUsineAndASecondClickUndoesIt()
        WithForm(Sub(f)
                     Click(f.Settings)
                     ' The first click shows the four groups, hides PictureBox2 and adds TabUsine;
                     ' BAGB must overlap no other group and hold every child inside its client
                     ' area.
                     Assert.True(f.PD_SetGB.Visible And f.Dith_setGB.Visible And f.TLGB.Visible And f.BAGB.Visible And Not f.PictureBox2.Visible)
                     Assert.Contains(f.TabUsine, f.TabMBC.TabPages.Cast(Of TabPage))
                     For Each other As Control In {f.TLGB, f.PD_SetGB, f.Dith_setGB, f.GlobalBox}
                         Assert.False(f.BAGB.Bounds.IntersectsWith(other.Bounds), other.Name)
                     Next
                     Assert.All(f.BAGB.Controls.Cast(Of Control), Sub(c) Assert.True(f.BAGB.ClientRectangle.Contains(c.Bounds), c.Name))
                     ' The second click must undo each of these changes.
                     Click(f.Settings)
                     Assert.False(f.PD_SetGB.Visible Or f.Dith_setGB.Visible Or f.TLGB.Visible Or f.BAGB.Visible Or Not f.PictureBox2.Visible)
                     Assert.DoesNotContain(f.TabUsine, f.TabMBC.TabPages.Cast(Of TabPage))
                 End Sub)
    End Sub

End Class
