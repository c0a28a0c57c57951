' The simulated PSW supply behind the VISA stand-in (Visa.vb): one per process, reached by every
' resource name, keeping its state while the program runs. Start values, limits and fixed replies
' come from PswSupply.txt, built into this assembly.
Imports System.Globalization
Imports System.IO

Friend Class PswSupply
    Friend Shared ReadOnly ResourceNames As String() = {"ASRL3::INSTR", "TCPIP0::localhost::2268::SOCKET"}
    Friend Shared ReadOnly Instance As New PswSupply()
    Private Shared ReadOnly OutputModes As String() = {"CVHS", "CCHS", "CVLS", "CCLS"}
    ''' <summary>Keyed by short header, or by short header, a space and a parameter ("VOLT MAX").</summary>
    Private ReadOnly values As New Dictionary(Of String, String)

    Private Sub New()
        Dim data As String = New StreamReader(GetType(PswSupply).Assembly.GetManifestResourceStream("PswSupply.txt")).ReadToEnd()
        For Each line As String In data.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim equals As Integer = line.IndexOf("="c)
            If equals > 0 AndAlso Not line.StartsWith("#") Then
                Dim header As String() = line.Substring(0, equals).Split(" "c)
                values(Key(ShortHeader(header(0)), header.Skip(1).ToArray())) = line.Substring(equals + 1).Trim()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The SCPI short form: a keyword of more than four letters keeps four, or three where the
    ''' fourth is a vowel (OUTPut = OUTP, PROTection = PROT, CLEar = CLE).
    ''' </summary>
    Private Shared Function ShortHeader(header As String) As String
        Return String.Join(":", header.ToUpperInvariant().Split(":"c).Select(
            Function(word) If(word.Length <= 4, word, word.Substring(0, If("AEIOU".Contains(word(3)), 3, 4)))))
    End Function

    Private Shared Function Key(header As String, parameters As String()) As String
        Return If(parameters.Length = 0, header, header & " " & ShortHeader(parameters(0)))
    End Function

    Private Function Number(header As String) As Double
        Return Double.Parse(values(header), CultureInfo.InvariantCulture)
    End Function

    Private Shared Function IsNumber(text As String) As Boolean
        Return Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, Nothing)
    End Function

    Private ReadOnly Property OutputOn As Boolean
        Get
            Return values("OUTP") = "1"
        End Get
    End Property

    ''' <summary>Carries out one command; a query gives its reply, anything else Nothing.</summary>
    Friend Function Execute(command As String) As String
        Dim text As String = command.Trim().TrimStart(":"c)
        Dim space As Integer = text.IndexOfAny({" "c, ControlChars.Tab})
        Dim header As String = If(space < 0, text, text.Substring(0, space))
        Dim parameters As String() = If(space < 0, New String() {}, text.Substring(space + 1).Split({","c, " "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries).Select(Function(p) p.Trim(""""c, "'"c)).ToArray())
        Dim isQuery As Boolean = header.EndsWith("?")
        header = ShortHeader(header.TrimEnd("?"c))
        If isQuery Then Return Answer(header, parameters)
        Apply(header, parameters)
        Return Nothing
    End Function

    Private Function Answer(header As String, parameters As String()) As String
        Dim reply As String = Nothing
        Select Case header
            Case "MEAS:VOLT" : Return If(OutputOn, values("VOLT"), "0")
            Case "MEAS:CURR" : Return "0"
            Case "STAT:OPER:COND" : Return If(OutputOn, "256", "0")
            Case "PROG:STAT" : Return values("PROG:STAT") & ",""" & values("PROG:NAME") & """"
            Case "MEM:STAT" : Return If(values.TryGetValue(Key(header, parameters), reply), reply, "0")
        End Select
        ' A header it does not know gets no reply.
        values.TryGetValue(Key(header, parameters), reply)
        Return reply
    End Function

    Private Sub Apply(header As String, parameters As String())
        Select Case header
            Case "OUTP:PROT:CLE"
                values("STAT:QUES:COND") = "0"
            Case "OUTP:MODE"
                Dim mode As Integer = Array.IndexOf(OutputModes, parameters(0).ToUpperInvariant())
                values(header) = If(mode < 0, parameters(0), mode.ToString())
            Case "SYST:COMM:ENAB"
                ' The state and the interface may come in either order.
                Dim state As String = parameters.First(Function(p) IsNumber(p))
                values(Key(header, parameters.Where(Function(p) Not IsNumber(p)).ToArray())) = state
            Case Else
                Dim value As String = String.Join(",", parameters)
                Dim stored As String = Nothing
                ' A numeric setting takes ON and OFF as 1 and 0, and refuses any other non-number.
                If values.TryGetValue(header, stored) AndAlso IsNumber(stored) Then
                    value = If(value.ToUpperInvariant() = "ON", "1", If(value.ToUpperInvariant() = "OFF", "0", value))
                    If Not IsNumber(value) Then Return
                End If
                values(header) = value
        End Select
        ' Over-voltage protection: the output may not stay on above the protection level; the trip
        ' sets bit 0 of the questionable condition until OUTP:PROT:CLE.
        If OutputOn AndAlso Number("VOLT") > Number("VOLT:PROT") Then
            values("OUTP") = "0"
            values("STAT:QUES:COND") = "1"
        End If
    End Sub
End Class
