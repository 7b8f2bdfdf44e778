' Runs a device on a serial port from a Windows Forms window, and every control talks to it
' through SendCommand's one-line request and answer on CommPort. Loading fills the port list and
' locks the tabs. The connect button opens the chosen port and asks for a serial number; any
' answer unlocks the tabs, reads all settings back into the controls and starts Timer1. Timer1
' polls one value into a chart, Timer2 appends it to a file while recording, and TimerH runs a
' stepped sweep whose two-part answers feed two charts and a file. Handlers share the single port,
' so each answer is matched to its request only by order.
Imports System
Imports System.IO.Ports   ' Sériální porty
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing.Imaging

Imports System.Object
Imports System.Double
Imports System.Math
Imports System.ValueType
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so DcBiasVal_ValueChanged can handle it; it holds volts while the device
    ''' works in thousandths, so 1.5 goes out as "BV 1500".
    ''' </summary>
    Public WithEvents DcBiasVal As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Shows only the message text; the timer ticks below call it directly, wrapping their caught
    ''' exception in ThreadExceptionEventArgs.
    ''' </summary>
    Private Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        System.Windows.Forms.MessageBox.Show(e.Exception.Message)
    End Sub

    ''' <summary>
    ''' Reports only exceptions that end the process, showing the full text of the exception object;
    ''' other reports are ignored.
    ''' </summary>
    Public Sub UnhandledExceptionEventRaised(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        If e.IsTerminating Then

            Windows.Forms.MessageBox.Show(e.ExceptionObject.ToString())

        End If
    End Sub

    ''' <summary>
    ''' The tabs stay disabled until a device answers, and Expert and Usine are taken off TabMBC so
    ''' that they come back only through the Expert menu and the Settings toggle.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TabSettings.Enabled = False
        TabMonitor.Enabled = False
        TabExpert.Enabled = False
        TabUsine.Enabled = False
        ' The empty Catch swallows any failure here, so the form still opens with whatever steps
        ' had finished.
        Try
            TabMBC.TabPages.Remove(TabExpert)
            TabMBC.TabPages.Remove(TabUsine)
            ' NewLine is used by both WriteLine and ReadLine, so the device's answers must also
            ' end in CR.
            CommPort.NewLine = vbCr  ' Vysila retezec ukonceny CR (Carriage Return = chr(13))
            CommPort.ReadTimeout = 500      ' Nastavuje cas vyprseni z time-outu na 500 ms
            CommPort.WriteTimeout = 500     ' ...pro sériový port
            ' The list is filled only when ports exist, because SelectedIndex = 0 would throw on
            ' an empty list.
            If SerialPort.GetPortNames.Length = 0 Then 'v SerialPort.GetPortNames.Length je pocet COM portu v systemu.
                CheckModemsButton.Enabled = False
            Else
                ComboBox1.Items.AddRange(SerialPort.GetPortNames)   '/// Naplni ListBox jmeny vsech seriovych portu
                ComboBox1.SelectedIndex = 0                         ' Zobrazi prvni Com Port ze SerialPort.GetPortNames
            End If
            SelectedModemTextbox.Enabled = True
            ' Zpocatku se editovaci okenko a tlacitko z COM porty nedaji pouzivat.
            SendUserCommandButton.Visible = False
            UserCommandTextbox.Visible = False
            Clear.Visible = False
            Me.Enabled = True
            ' Num_config picks the slot number sent by SaveParam and LD_conf.
            Num_config.SelectedIndex = 0

        Catch
            ' Pokud nastane fatalni chyba
        End Try

    End Sub

    ''' <summary>
    ''' The timers are stopped first so that no later tick writes to the port after it is closed.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        Timer1.Stop()
        Timer2.Stop()
        TimerH.Stop()
        If CommPort.IsOpen Then CommPort.Close()
    End Sub

    ''' <summary>
    ''' Sends one command line and returns the device's one-line answer.
    ''' </summary>
    Private Function SendCommand(ByVal command As String) As String
        ' ReadLine blocks until a CR-ended line arrives or the 500 ms ReadTimeout throws
        ' TimeoutException.
        CommPort.WriteLine(command)
        Return CommPort.ReadLine()
    End Function

    ''' <summary>
    ''' Timer1 is stopped so that its polling does not use the port while it is reopened under
    ''' another name.
    ''' </summary>
    Private Sub CheckModemsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckModemsButton.Click
        Timer1.Stop()
        If CommPort.IsOpen Then CommPort.Close()
        CommPort.PortName = ComboBox1.Text
        CommPort.BaudRate = Baudrate
        CommPort.Open()
        Try
            ' Any reply to SN? counts as a found device and is shown as its serial number; only a
            ' timeout leads to "No answer" and closes the port.
            SelectedModemTextbox.Text = SendCommand("SN?")
        Catch ex As TimeoutException
            SelectedModemTextbox.Text = "No answer"
            CommPort.Close()
            Return
        End Try
        IsModemFound = True
        Comok = True
        TabSettings.Enabled = True
        TabMonitor.Enabled = True
        TabExpert.Enabled = True
        TabUsine.Enabled = True
        ExpertToolStripMenuItem.Enabled = True
        LoadToolStripMenuItem1.Enabled = True
        SendUserCommandButton.Visible = True
        UserCommandTextbox.Visible = True
        StatusTextbox.Visible = True
        Clear.Visible = True
        ' The controls are filled from the device before Timer1 starts, so the first poll comes
        ' after they hold device values.
        Rescan_Click(sender, e)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Reads each setting with one request per control and undoes the device scaling: BV and BA in
    ''' thousandths ("2500" shows 2.5), TL in tenths ("35" shows 3.5). Setting DcBiasVal.Value
    ''' raises ValueChanged, which in manual mode sends the value straight back as BV.
    ''' </summary>
    Private Sub Rescan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rescan.Click
        ' The mode is read first, so RmMan already reflects the device when DcBiasVal changes
        ' below; an answer of "1" checks RmMan, and anything else checks RmAuto.
        RmMan.Checked = SendCommand("RM?") = "1"
        RmAuto.Checked = Not RmMan.Checked
        DcBiasVal.Value = CDec(SendCommand("BV?")) / 1000
        DitFreqVal.Value = CDec(SendCommand("DF?"))
        DitAmpVal.Value = CDec(SendCommand("DA?"))
        PdInv.Checked = SendCommand("PP?") = "1"
        PdNot.Checked = Not PdInv.Checked
        PdGainVal.Value = CDec(SendCommand("PG?"))
        BiasAlVal.Value = CDec(SendCommand("BA?")) / 1000
        TransLvlVal.Value = CDec(SendCommand("TL?")) / 10
    End Sub

    ''' <summary>
    ''' Click, not CheckedChanged, is handled, so the Checked changes made in Rescan_Click send
    ''' nothing.
    ''' </summary>
    Private Sub RmAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RmAuto.Click
        SendCommand("RM 0")
    End Sub

    Private Sub RmMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RmMan.Click
        SendCommand("RM 1")
    End Sub

    ''' <summary>
    ''' The value is sent only in manual mode, scaled by 1000 and rounded by CInt to even: 1.2345
    ''' gives 1234.5, then 1234.
    ''' </summary>
    Private Sub DcBiasVal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DcBiasVal.ValueChanged
        If RmMan.Checked Then SendCommand("BV " & CInt(DcBiasVal.Value * 1000))
    End Sub

    ''' <summary>
    ''' An item such as "0,1" becomes 0.1.
    ''' </summary>
    Private Sub StepBias_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepBias.SelectedIndexChanged
        ' The items are written with a decimal comma; Val reads a point whatever the culture.
        DcBiasVal.Increment = CDec(Val(StepBias.SelectedItem.ToString().Replace(",", ".")))
    End Sub

    Private Sub ScanRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanRestart.Click
        SendCommand("SR")
    End Sub

    ''' <summary>
    ''' The three AC buttons send 0, 1 and 2 for QUAD, MIN and MAX.
    ''' </summary>
    Private Sub AC_QUAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AC_QUAD.Click
        SendCommand("AC 0")
    End Sub

    Private Sub AC_MIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AC_MIN.Click
        SendCommand("AC 1")
    End Sub

    Private Sub AC_MAX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AC_MAX.Click
        SendCommand("AC 2")
    End Sub

    ''' <summary>
    ''' Unlike the bias, the dither and detector values go to the device only on their buttons, not
    ''' as they change.
    ''' </summary>
    Private Sub DitFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DitFreq.Click
        SendCommand("DF " & CInt(DitFreqVal.Value))
    End Sub

    Private Sub DitAmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DitAmp.Click
        SendCommand("DA " & CInt(DitAmpVal.Value))
    End Sub

    Private Sub PdInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdInv.Click
        SendCommand("PP 1")
    End Sub

    Private Sub PdNot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdNot.Click
        SendCommand("PP 0")
    End Sub

    Private Sub PdGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PdGain.Click
        SendCommand("PG " & CInt(PdGainVal.Value))
    End Sub

    ''' <summary>
    ''' The ×1000 here and the ×10 in TransLvl_Click mirror the divisions in Rescan_Click.
    ''' </summary>
    Private Sub BiasAl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BiasAl.Click
        SendCommand("BA " & CInt(BiasAlVal.Value * 1000))
    End Sub

    Private Sub TransLvl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransLvl.Click
        SendCommand("TL " & CInt(TransLvlVal.Value * 10))
    End Sub

    ''' <summary>
    ''' The button is hidden at once; Timer1 shows it again on its next poll if AL? still answers
    ''' "1".
    ''' </summary>
    Private Sub RstBa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RstBa.Click
        SendCommand("RA")
        RstBa.Visible = False
    End Sub

    Private Sub SaveParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveParam.Click
        SendCommand("SC " & Num_config.Text)
    End Sub

    ''' <summary>
    ''' The controls are re-read after loading so they show the configuration the device now holds.
    ''' </summary>
    Private Sub LD_conf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LD_conf.Click
        SendCommand("LC " & Num_config.Text)
        Rescan_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The state is read before it changes: with TabUsine absent, advanced is True, so the four
    ''' group boxes appear, PictureBox2 hides and the tab is added, and the next press reverses it.
    ''' </summary>
    Private Sub Settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Settings.Click
        ' The Usine tab is there exactly while advanced mode is on.
        Dim advanced As Boolean = Not TabMBC.TabPages.Contains(TabUsine)
        PD_SetGB.Visible = advanced
        Dith_setGB.Visible = advanced
        TLGB.Visible = advanced
        BAGB.Visible = advanced
        PictureBox2.Visible = Not advanced
        If advanced Then TabMBC.TabPages.Add(TabUsine) Else TabMBC.TabPages.Remove(TabUsine)
    End Sub


    ''' <summary>
    ''' Rebuilds the port list and hides the command box; the open port and Timer1 stay as they are.
    ''' </summary>
    Private Sub ReloadCOMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadCOMToolStripMenuItem.Click
        ComboBox1.Items.Clear()
        SelectedModemTextbox.Clear()
        If SerialPort.GetPortNames.Length = 0 Then
            CheckModemsButton.Enabled = False
        Else
            ComboBox1.Items.AddRange(SerialPort.GetPortNames)   '///nactou COM porty
            ComboBox1.SelectedIndex = 0                         '///prvni co nacetou
            CheckModemsButton.Enabled = True
        End If
        SelectedModemTextbox.Enabled = True
        ' Zpocatku se editovaci okenko a tlacitko z COM porty nedaji pouzivat.
        SendUserCommandButton.Visible = False
        UserCommandTextbox.Visible = False
        StatusTextbox.Visible = False
        Clear.Visible = False
    End Sub

    ''' <summary>
    ''' Each timer's tick stops its timer and hands a failure to OnThreadException itself, so that a
    ''' device that stops answering gives one message, and does not end the program under Mono.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick costs two exchanges, BV? and AL?, and any failure stops Timer1 until the next
        ' connect.
        Try
            ' A reply of "2500" shows as "2.5 V".
            Dim bias As Decimal = CDec(SendCommand("BV?")) / 1000
            LblDB.Text = bias & " V"
            DC_lbl.Text = "DC BIAS : " & bias & " V"
            ' X is the count of ticks, not seconds, so point spacing follows Timer1's interval;
            ' only Clear_graph resets it.
            Chart1.Series("Series1").Points.AddXY(time, bias)
            time += 1
            RstBa.Visible = SendCommand("AL?") = "1"
        Catch ex As Exception
            Timer1.Stop()
            OnThreadException(sender, New ThreadExceptionEventArgs(ex))
        End Try
    End Sub

    Private Sub Clear_graph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_graph.Click
        Chart1.Series("Series1").Points.Clear()
        time = 0
    End Sub

    Private Sub save_Graph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_Graph.Click
        ' The image is written as PNG whatever extension is chosen.
        If SaveGraphDialog.ShowDialog() = DialogResult.OK Then Chart1.SaveImage(SaveGraphDialog.FileName, ImageFormat.Png)
    End Sub

    ''' <summary>
    ''' Toggles recording: stopping keeps the file as written, while starting empties the chosen
    ''' file and sets the time base.
    ''' </summary>
    Private Sub Records_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Records.Click
        If Rec Then
            Timer2.Stop()
            Rec = False
            Records.Text = "Records"
        ElseIf SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            cheminfichier = SaveFileDialog1.FileName
            IO.File.WriteAllText(cheminfichier, "")
            starttime = Environment.TickCount
            ' TimeVal is in seconds, so 5 gives a 5000 ms interval.
            Timer2.Interval = CInt(TimeVal.Value) * 1000
            Rec = True
            Records.Text = "Stop"
            Timer2.Start()
        End If
    End Sub

    ''' <summary>
    ''' Each row is "seconds;volts": at 12 s with a reply of "1500" it writes "12;1.5".
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' The tick count wraps every 49.7 days; the mask keeps the elapsed time right across it.
            TimeSec = CInt(((Environment.TickCount - CLng(starttime)) And &HFFFFFFFFL) / 1000)
            IO.File.AppendAllText(cheminfichier, TimeSec & ";" & CDec(SendCommand("BV?")) / 1000 & vbCrLf)
            ' TotalTime is in hours, and 0 means recording runs until stopped; with 2, recording
            ' stops once TimeSec reaches 7200 because Rec is True.
            If TotalTime.Value > 0 AndAlso TimeSec >= TotalTime.Value * 3600 Then Records_Click(sender, e)
        Catch ex As Exception
            ' Rec is True here, so this call ends the recording before the message is shown.
            Records_Click(sender, e)
            OnThreadException(sender, New ThreadExceptionEventArgs(ex))
        End Try
    End Sub

    Private Sub ExpertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpertToolStripMenuItem.Click
        ' The tab is added only when absent, so repeated menu clicks do not add it twice.
        If Not TabMBC.TabPages.Contains(TabExpert) Then TabMBC.TabPages.Add(TabExpert)
        TabMBC.SelectedTab = TabExpert
    End Sub

    ''' <summary>
    ''' Clears both charts and the file and resets the step count; StartH stays disabled so that a
    ''' second sweep cannot overlap.
    ''' </summary>
    Private Sub StartH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartH.Click
        If SaveDialogH1H2.ShowDialog() = DialogResult.OK Then
            FichierH1H2 = SaveDialogH1H2.FileName
            IO.File.WriteAllText(FichierH1H2, "")
            Chart2.Series(0).Points.Clear()
            Chart3.Series(0).Points.Clear()
            step_interval = 0
            StartH.Enabled = False
            TimerH.Start()
        End If
    End Sub

    Private Sub TimerH_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerH.Tick
        ' step_interval counts the steps of the sweep, from -10000 mV upward.
        Dim v As Integer = -10000 + step_interval * CInt(Step_Bias.Value)
        Try
            ' The answer must hold at least two ";"-separated integers; fewer parts throw
            ' IndexOutOfRangeException, which ends the sweep here.
            Dim h As String() = SendCommand("H " & v).Split(";"c)
            Chart2.Series(0).Points.AddXY(v, CInt(h(0)))
            Chart3.Series(0).Points.AddXY(v, CInt(h(1)))
            IO.File.AppendAllText(FichierH1H2, v & ";" & h(0) & ";" & h(1) & vbCrLf)
        Catch ex As Exception
            TimerH.Stop()
            StartH.Enabled = True
            OnThreadException(sender, New ThreadExceptionEventArgs(ex))
            Return
        End Try
        ' The counter advances only after a step succeeds.
        step_interval += 1
        ' The sweep stops when the next step would pass 10000: with a step of 300 the last point
        ' is 9800.
        If v + Step_Bias.Value > 10000 Then
            TimerH.Stop()
            StartH.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes eight NAME=value lines with the same scaling as the set commands, such as BV=2500 for
    ''' 2.5 V.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            IO.File.WriteAllLines(SaveFileDialog2.FileName, {
                "RM=" & If(RmMan.Checked, 1, 0), "BV=" & CInt(DcBiasVal.Value * 1000),
                "DF=" & CInt(DitFreqVal.Value), "DA=" & CInt(DitAmpVal.Value), "PP=" & If(PdInv.Checked, 1, 0),
                "PG=" & CInt(PdGainVal.Value), "BA=" & CInt(BiasAlVal.Value * 1000), "TL=" & CInt(TransLvlVal.Value * 10)})
        End If
    End Sub

    Private Sub LoadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            For Each line As String In IO.File.ReadAllLines(OpenFileDialog1.FileName)
                ' Each line is replayed as a command by turning every "=" into a space, so
                ' "BV=2500" becomes "BV 2500"; names are sent unchecked.
                SendCommand(line.Replace("=", " "))
            Next
            ' Re-reads the device so the controls match what was loaded.
            Rescan_Click(sender, e)
        End If
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub AboutUsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutUsToolStripMenuItem1.Click
        MessageBox.Show(My.Application.Info.Title & " " & My.Application.Info.Version.ToString())
    End Sub

    Private Sub Send_SN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send_SN.Click
        ' A blank box sends nothing.
        If Sn_txt.Text <> "" Then SendCommand("SN " & Sn_txt.Text)
    End Sub

    Private Sub Send_Kp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send_Kp.Click
        ' Kp is sent in hundredths: 1.25 becomes "KP 125".
        SendCommand("KP " & CInt(Kp.Value * 100))
    End Sub

    Private Sub SendW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendW.Click
        SendCommand("W " & CInt(Omega.Value))
    End Sub

    ''' <summary>
    ''' DE1 sends 1 and DE2 sends 0.
    ''' </summary>
    Private Sub DE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DE1.Click
        SendCommand("DE 1")
    End Sub

    Private Sub DE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DE2.Click
        SendCommand("DE 0")
    End Sub

    Private Sub SendUserCommandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendUserCommandButton.Click
        If UserCommandTextbox.Text <> "" Then
            ' The raw text goes out unchanged, and the log line reads "command : reply".
            StatusTextbox.AppendText(UserCommandTextbox.Text & " : " & SendCommand(UserCommandTextbox.Text) & vbCrLf)
        End If
    End Sub

    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        StatusTextbox.Clear()
    End Sub

End Class
