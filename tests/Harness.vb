Imports System.Reflection

' Drives a MainForm as a user would, against the device stand-in that tests/run joins to /dev/ttyUSB0.
Module Harness

    Public ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))

    ' Shows a new form, connects it to /dev/ttyUSB0 unless told not to, runs the test and closes the form.
    Sub WithForm(ByVal test As Action(Of MainForm), Optional ByVal connect As Boolean = True)
        Dim f As New MainForm()
        f.Show()
        Application.DoEvents()
        Try
            If connect Then
                f.ComboBox1.SelectedItem = "/dev/ttyUSB0"
                f.CheckModemsButton.PerformClick()
            End If
            test(f)
        Finally
            f.Close()
        End Try
    End Sub

    ' Sends a command on the form's own port and returns the device's answer.
    Function Ask(ByVal f As MainForm, ByVal command As String) As String
        Dim port As IO.Ports.SerialPort = Field(f, "CommPort")
        port.WriteLine(command)
        Return port.ReadLine()
    End Function

    Function Field(ByVal o As Object, ByVal name As String, Optional ByVal type As Type = Nothing) As Object
        Return If(type, o.GetType()).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    Function Ctl(ByVal f As MainForm, ByVal name As String) As Object
        Return GetType(MainForm).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Clicks a control as a user does: its tab page is shown first.
    Sub Click(ByVal c As Object)
        Dim parent As Control = TryCast(c, Control)
        While parent IsNot Nothing
            If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = parent
            parent = parent.Parent
        End While
        c.PerformClick()
    End Sub

    ' Lets the form's timers run.
    Sub Pump(ByVal seconds As Double)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Runs an action half a second later, inside the modal dialog that a click opens.
    Sub Later(ByVal action As Action)
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               action()
                           End Sub
        t.Start()
    End Sub

    ' Answers the file dialog that the next click opens with the path, and replaces a file that exists.
    Sub Answer(ByVal dialog As FileDialog, ByVal path As String)
        Later(Sub()
                  CType(Field(dialog, "fileNameComboBox", GetType(FileDialog)), ComboBox).Text = path
                  If TypeOf dialog Is SaveFileDialog AndAlso IO.File.Exists(path) Then
                      Later(Sub() MessageBoxes().Single().Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick())
                  End If
                  CType(Field(dialog, "openSaveButton", GetType(FileDialog)), Button).PerformClick()
              End Sub)
    End Sub

    ' The message boxes that are open.
    Function MessageBoxes() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType().Name = "MessageBoxForm").ToList()
    End Function

    Function TempFile(ByVal extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function

    ' Starts a command and returns it, or with wait, waits for it and returns what it printed.
    Function Run(ByVal command As String, ByVal args As String, Optional ByVal wait As Boolean = True) As Object
        Dim p As Process = Process.Start(New ProcessStartInfo(command, args) With {.UseShellExecute = False, .RedirectStandardOutput = wait})
        If Not wait Then Return p
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    ' A second pseudo-terminal port at link, joined by socat to command; ended by the test.
    Function Port(ByVal link As String, ByVal command As String) As Process
        Dim p As Process = Run("socat", "pty,raw,echo=0,link=" & link & " EXEC:""" & command & """", False)
        While Not IO.File.Exists(link)
            Threading.Thread.Sleep(50)
        End While
        Return p
    End Function

    Sub [End](ByVal p As Process)
        Run("kill", p.Id.ToString())
        p.WaitForExit()
    End Sub

End Module
