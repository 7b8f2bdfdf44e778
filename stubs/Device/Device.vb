' Stand-in for the modulator bias controller, which is not rebuilt: it reads command lines ended by
' CR on standard input and answers each with one line on standard output, after the protocol and the
' plain model of DESIGN.md. socat joins it to the pseudo-terminal that lorviRix opens as its port.
Module Device

    Private Const Vpi As Double = 5000
    Private ReadOnly PowerOn As New Dictionary(Of String, Integer) From {
        {"RM", 0}, {"BV", 0}, {"AC", 0}, {"DF", 400}, {"DA", 100}, {"PP", 0}, {"PG", 50},
        {"BA", 10000}, {"TL", 500}, {"KP", 5}, {"W", 1}, {"DE", 1}}
    Private ReadOnly Ranges As New Dictionary(Of String, Integer()) From {
        {"RM", {0, 1}}, {"BV", {-10000, 10000}}, {"AC", {0, 2}}, {"DF", {0, 1400}}, {"DA", {0, 1000}},
        {"PP", {0, 1}}, {"PG", {0, 127}}, {"BA", {-10000, 10000}}, {"TL", {-1000, 1000}},
        {"KP", {1, 255}}, {"W", {0, 255}}, {"DE", {0, 1}}}
    Private ReadOnly Memorised As String() = {"RM", "BV", "AC", "DF", "DA", "PP", "PG", "BA", "TL"}
    ' Lock points of AUTO, in mV, for AC 0 QUAD, 1 MIN, 2 MAX.
    Private ReadOnly LockPoints As Integer() = {2500, 5000, 0}
    Private ReadOnly Values As New Dictionary(Of String, Integer)(PowerOn)
    Private ReadOnly Memories As Dictionary(Of String, Integer)() = {
        New Dictionary(Of String, Integer)(PowerOn), New Dictionary(Of String, Integer)(PowerOn),
        New Dictionary(Of String, Integer)(PowerOn)}
    Private SerialNumber As String = "SCP0001"
    Private Alarm As Boolean

    Sub Main()
        Dim line As New Text.StringBuilder()
        Dim c As Integer = Console.In.Read()
        While c >= 0
            If c = 13 Then
                Console.Out.Write(Answer(line.ToString().Trim()) & vbCr)
                Console.Out.Flush()
                line.Clear()
            ElseIf c <> 10 Then
                line.Append(ChrW(c))
            End If
            c = Console.In.Read()
        End While
    End Sub

    Private Function Answer(ByVal command As String) As String
        Dim reply As String = Execute(command)
        If Math.Abs(Values("BV")) > Math.Abs(Values("BA")) Then Alarm = True
        Return reply
    End Function

    Private Function Execute(ByVal command As String) As String
        Dim space As Integer = command.IndexOf(" "c)
        If space < 0 Then
            Select Case command
                Case "SR"
                    Values("BV") = 0
                    Return "OK"
                Case "RA"
                    Alarm = False
                    Return "OK"
                Case "AL?"
                    Return If(Alarm, "1", "0")
                Case "SN?"
                    Return SerialNumber
                Case "BV?"
                    If Values("RM") = 0 Then
                        Dim target As Integer = LockPoints(Values("AC"))
                        Values("BV") += Math.Max(-500, Math.Min(500, target - Values("BV")))
                    End If
            End Select
            If command.EndsWith("?") AndAlso Values.ContainsKey(command.TrimEnd("?"c)) Then
                Return Values(command.TrimEnd("?"c)).ToString()
            End If
            Return "ERR"
        End If
        Dim name As String = command.Substring(0, space)
        Dim text As String = command.Substring(space + 1).Trim()
        If name = "SN" Then
            If text.Length < 1 OrElse text.Length > 7 Then Return "ERR"
            SerialNumber = text
            Return "OK"
        End If
        Dim v As Integer
        If Not Integer.TryParse(text, v) Then Return "ERR"
        Select Case name
            Case "SC", "LC"
                If v < 1 OrElse v > 3 Then Return "ERR"
                For Each key As String In Memorised
                    If name = "SC" Then Memories(v - 1)(key) = Values(key) Else Values(key) = Memories(v - 1)(key)
                Next
                Return "OK"
            Case "H"
                If v < -10000 OrElse v > 10000 Then Return "ERR"
                Values("BV") = v
                Dim k As Double = Values("DA") * Values("PG") / 100 * If(Values("PP") = 1, -1, 1) * Values("DE")
                Return Math.Round(k * Math.Sin(Math.PI * v / Vpi)).ToString() & ";" &
                       Math.Round(k * Math.Cos(Math.PI * v / Vpi)).ToString()
        End Select
        If Not Ranges.ContainsKey(name) OrElse v < Ranges(name)(0) OrElse v > Ranges(name)(1) Then Return "ERR"
        If name = "BV" AndAlso Values("RM") = 0 Then Return "ERR"
        Values(name) = v
        Return "OK"
    End Function

End Module
