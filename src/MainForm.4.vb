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

    Public WithEvents DcBiasVal As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Shows only the exception message, and the form keeps running afterwards.
    ''' </summary>
    Private Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        System.Windows.Forms.MessageBox.Show(e.Exception.Message)
    End Sub

    Public Sub UnhandledExceptionEventRaised(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        ' Only terminating exceptions get a message box. ExceptionObject is typed Object and need
        ' not be an Exception, so ToString is used rather than Message.
        If e.IsTerminating = True Then

            Dim ex As Object = e.ExceptionObject
            Windows.Forms.MessageBox.Show(ex.ToString())

        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All four tab pages start disabled.
        TabSettings.Enabled = False
        TabMonitor.Enabled = False
        TabExpert.Enabled = False
        TabUsine.Enabled = False
        ' An exception at any step here skips every later setup step in the block.
        Try
            ' Removing the pages hides their tabs entirely. The TabPage objects stay in their
            ' fields, so adding them back to TabMBC.TabPages shows them again.
            TabMBC.TabPages.Remove(TabExpert)
            TabMBC.TabPages.Remove(TabUsine)
            ' ReadLine and WriteLine use NewLine as the line terminator, so device replies must
            ' end with CR or a ReadLine waits until the timeout.
            CommPort.NewLine = Chr(13)  ' Vysila retezec ukonceny CR (Carriage Return = chr(13))
            ' A read or write that waits longer than 500 ms throws TimeoutException instead of
            ' blocking the form's thread.
            CommPort.ReadTimeout = 500      ' Nastavuje cas vyprseni z time-outu na 500 ms
            CommPort.WriteTimeout = 500     ' ...pro sériový port
            ' With no ports the list stays empty and SelectedIndex is left alone, because setting
            ' it to 0 on an empty list throws ArgumentOutOfRangeException.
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
            ' This needs at least one item in Num_config, or it throws and ends the block.
            Num_config.SelectedIndex = 0

        Catch
            ' Pokud nastane fatalni chyba
        End Try

    End Sub

    Private Sub Form1_close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing

    End Sub


    Private Sub ReloadCOMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadCOMToolStripMenuItem.Click
        ' The list is cleared first so that reloading does not add the same port names twice.
        ComboBox1.Items.Clear()
        SelectedModemTextbox.Clear()
        If SerialPort.GetPortNames.Length = 0 Then
            CheckModemsButton.Enabled = False
        Else
            ComboBox1.Items.AddRange(SerialPort.GetPortNames)   '///nactou COM porty
            ComboBox1.SelectedIndex = 0                         '///prvni co nacetou
            ' Re-enabled here because an earlier reload that found no ports leaves the button
            ' disabled.
            CheckModemsButton.Enabled = True
        End If
        SelectedModemTextbox.Enabled = True
        ' Zpocatku se editovaci okenko a tlacitko z COM porty nedaji pouzivat.
        SendUserCommandButton.Visible = False
        UserCommandTextbox.Visible = False
        StatusTextbox.Visible = False
        Clear.Visible = False
    End Sub

End Class
