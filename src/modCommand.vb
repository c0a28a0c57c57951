''' <summary>
''' Holds the command text sent to a PSW-type power supply and reads the firmware version out of its
''' identification reply. Every command field stays Nothing until InitPswCmd fills it, so InitPswCmd
''' must run before any field is read or sent. Query strings are sent as they are and end in "?",
''' sometimes followed by MAX or MIN. Most set strings end in a space, so the caller appends the
''' value to send. GetFirmVer works on its own and touches none of the command fields.
''' </summary>
Module modCommand
    ''' <summary>
    ''' Query commands: each one is the full text of a request whose reply the caller reads back;
    ''' the Max and Min variants ask for the limits instead of the present setting.
    ''' </summary>
    Public cmdQryInf As String
    Public cmdQryVoltMax As String
    Public cmdQryVoltMin As String
    Public cmdQryVolt As String
    Public cmdQryCurrMax As String
    Public cmdQryCurrMin As String
    Public cmdQryCurr As String
    Public cmdQryVoltProtMax As String
    Public cmdQryVoltProtMin As String
    Public cmdQryVoltProt As String
    Public cmdQryCurrProtMax As String
    Public cmdQryCurrProtMin As String
    Public cmdQryCurrProt As String
    Public cmdQryResMax As String
    Public cmdQryResMin As String
    Public cmdQryRes As String
    Public cmdQryOutpMode As String
    Public cmdQryVoltSlewRisMax As String
    Public cmdQryVoltSlewRisMin As String
    Public cmdQryVoltSlewRis As String
    Public cmdQryVoltSlewFallMax As String
    Public cmdQryVoltSlewFallMin As String
    Public cmdQryVoltSlewFall As String
    Public cmdQryCurrSlewRisMax As String
    Public cmdQryCurrSlewRisMin As String
    Public cmdQryCurrSlewRis As String
    Public cmdQryCurrSlewFallMax As String
    Public cmdQryCurrSlewFallMin As String
    Public cmdQryCurrSlewFall As String
    Public cmdQryDelOff As String
    Public cmdQryDelOn As String
    Public cmdQryConfBleederStat As String
    Public cmdQryConfBeepStat As String
    Public cmdQryOutp As String
    Public cmdQryConfVoltCtrl As String
    Public cmdQryConfCurrCtrl As String
    Public cmdQryConfOutpPon As String
    Public cmdQryConfMsl As String
    Public cmdQryConfBtrProt As String
    Public cmdQryConfOutpExtMode As String
    Public cmdQryCommGpibAddr As String
    Public cmdQryCommLanMac As String
    Public cmdQryCommLanHost As String
    Public cmdQryCommLanDhcp As String
    Public cmdQryCommLanIpad As String
    Public cmdQryCommLanSmas As String
    Public cmdQryCommLanGate As String
    Public cmdQryCommLanDns As String
    Public cmdQryCommEnableLan As String
    Public cmdQryCommEnableSock As String
    Public cmdQryCommEnableWeb As String
    Public cmdQryCommLanWebPact As String
    Public cmdQryCommLanWebPass As String

    ''' <summary>
    ''' Set commands: the ones ending in a space are prefixes that need a value appended; the Max
    ''' and Min variants, and the Sock and Web enable strings, are complete on their own.
    ''' </summary>
    Public cmdSetInf As String
    Public cmdSetVoltMax As String
    Public cmdSetVoltMin As String
    Public cmdSetVolt As String
    Public cmdSetCurrMax As String
    Public cmdSetCurrMin As String
    Public cmdSetCurr As String
    Public cmdSetVoltProtMax As String
    Public cmdSetVoltProtMin As String
    Public cmdSetVoltProt As String
    Public cmdSetCurrProtMax As String
    Public cmdSetCurrProtMin As String
    Public cmdSetCurrProt As String
    Public cmdSetResMax As String
    Public cmdSetResMin As String
    Public cmdSetRes As String
    Public cmdSetOutpMode As String
    Public cmdSetVoltSlewRisMax As String
    Public cmdSetVoltSlewRisMin As String
    Public cmdSetVoltSlewRis As String
    Public cmdSetVoltSlewFallMax As String
    Public cmdSetVoltSlewFallMin As String
    Public cmdSetVoltSlewFall As String
    Public cmdSetCurrSlewRisMax As String
    Public cmdSetCurrSlewRisMin As String
    Public cmdSetCurrSlewRis As String
    Public cmdSetCurrSlewFallMax As String
    Public cmdSetCurrSlewFallMin As String
    Public cmdSetCurrSlewFall As String
    Public cmdSetDelOff As String
    Public cmdSetDelOn As String
    Public cmdSetConfBleederStat As String
    Public cmdSetConfBeepStat As String
    Public cmdSetOutp As String
    Public cmdSetConfVoltCtrl As String
    Public cmdSetConfCurrCtrl As String
    Public cmdSetConfOutpPon As String
    Public cmdSetConfMsl As String
    Public cmdSetConfBtrProt As String
    Public cmdSetConfOutpExtMode As String
    Public cmdSetCommGpibAddr As String
    Public cmdSetCommLanMac As String
    Public cmdSetCommLanHost As String
    Public cmdSetCommLanDhcp As String
    Public cmdSetCommLanIpad As String
    Public cmdSetCommLanSmas As String
    Public cmdSetCommLanGate As String
    Public cmdSetCommLanDns As String
    Public cmdSetCommEnableLan As String
    Public cmdSetCommEnableSock As String
    Public cmdSetCommEnableWeb As String
    Public cmdSetCommLanWebPact As String
    Public cmdSetCommLanWebPass As String

    ''' <summary>
    ''' Assigns every query and set field in one pass; calling it again only writes the same text
    ''' back, so repeat calls do no harm.
    ''' </summary>
    Public Sub InitPswCmd()

        ' The reply to this query has the shape GetFirmVer parses.
        cmdQryInf = "SYST:INF?"
        ' MAX and MIN come after the "?" as parameters, separated by one space, so the same header
        ' serves all three variants of each setting.
        cmdQryVoltMax = "VOLT? MAX"
        cmdQryVoltMin = "VOLT? MIN"
        cmdQryVolt = "VOLT?"
        cmdQryCurrMax = "CURR? MAX"
        cmdQryCurrMin = "CURR? MIN"
        cmdQryCurr = "CURR?"
        cmdQryVoltProtMax = "VOLT:PROT? MAX"
        cmdQryVoltProtMin = "VOLT:PROT? MIN"
        cmdQryVoltProt = "VOLT:PROT?"
        cmdQryCurrProtMax = "CURR:PROT? MAX"
        cmdQryCurrProtMin = "CURR:PROT? MIN"
        cmdQryCurrProt = "CURR:PROT?"
        cmdQryResMax = "RES? MAX"
        cmdQryResMin = "RES? MIN"
        cmdQryRes = "RES?"
        cmdQryOutpMode = "OUTPut:MODE?"
        cmdQryVoltSlewRisMax = "VOLT:SLEW:RIS? MAX"
        cmdQryVoltSlewRisMin = "VOLT:SLEW:RIS? MIN"
        cmdQryVoltSlewRis = "VOLT:SLEW:RIS?"
        cmdQryVoltSlewFallMax = "VOLT:SLEW:FALL? MAX"
        cmdQryVoltSlewFallMin = "VOLT:SLEW:FALL? MIN"
        cmdQryVoltSlewFall = "VOLT:SLEW:FALL?"
        cmdQryCurrSlewRisMax = "CURR:SLEW:RIS? MAX"
        cmdQryCurrSlewRisMin = "CURR:SLEW:RIS? MIN"
        cmdQryCurrSlewRis = "CURR:SLEW:RIS?"
        cmdQryCurrSlewFallMax = "CURR:SLEW:FALL? MAX"
        cmdQryCurrSlewFallMin = "CURR:SLEW:FALL? MIN"
        cmdQryCurrSlewFall = "CURR:SLEW:FALL?"
        cmdQryDelOff = "OUTP:DEL:OFF?"
        cmdQryDelOn = "OUTP:DEL:ON?"
        cmdQryConfBleederStat = "SYST:CONF:BLE:STAT?"
        cmdQryConfBeepStat = "SYST:CONF:BEEP:STAT?"
        cmdQryOutp = "OUTP?"
        cmdQryConfVoltCtrl = "SYST:CONF:VOLT:CONT?"
        cmdQryConfCurrCtrl = "SYST:CONF:CURR:CONT?"
        cmdQryConfOutpPon = "SYST:CONF:OUTP:PON?"
        cmdQryConfMsl = "SYST:CONF:MSL?"
        cmdQryConfBtrProt = "SYST:CONF:BTR:PROT?"
        cmdQryConfOutpExtMode = "SYST:CONF:OUTP:EXT:MODE?"
        cmdQryCommGpibAddr = "SYST:COMM:GPIB:ADDR?"
        cmdQryCommLanMac = "SYST:COMM:LAN:MAC?"
        cmdQryCommLanHost = "SYST:COMM:LAN:HOST?"
        cmdQryCommLanDhcp = "SYST:COMM:LAN:DHCP?"
        cmdQryCommLanIpad = "SYST:COMM:LAN:IPAD?"
        cmdQryCommLanSmas = "SYST:COMM:LAN:SMAS?"
        cmdQryCommLanGate = "SYST:COMM:LAN:GATE?"
        cmdQryCommLanDns = "SYST:COMM:LAN:DNS?"
        ' The interface name (LAN, SOCK, WEB) goes after the "?" as a parameter, so these three
        ' queries share one header.
        cmdQryCommEnableLan = "SYST:COMM:ENAB? LAN"
        cmdQryCommEnableSock = "SYST:COMM:ENAB? SOCK"
        cmdQryCommEnableWeb = "SYST:COMM:ENAB? WEB"
        cmdQryCommLanWebPact = "SYST:COMM:LAN:WEB:PACT?"
        cmdQryCommLanWebPass = "SYST:COMM:LAN:WEB:PASS?"

        ' From here on, prefixes end in one space so that, for example, cmdSetVolt & "5" yields
        ' "VOLT 5".
        cmdSetInf = "SYST:INF "
        ' These fixed forms put two spaces between the header and MAX or MIN, unlike the one space
        ' in the query forms.
        cmdSetVoltMax = "VOLT  MAX"
        cmdSetVoltMin = "VOLT  MIN"
        ' The bare form has no value; sending it without appending one leaves a header with only a
        ' trailing space.
        cmdSetVolt = "VOLT "
        cmdSetCurrMax = "CURR  MAX"
        cmdSetCurrMin = "CURR  MIN"
        cmdSetCurr = "CURR "
        cmdSetVoltProtMax = "VOLT:PROT  MAX"
        cmdSetVoltProtMin = "VOLT:PROT  MIN"
        cmdSetVoltProt = "VOLT:PROT "
        cmdSetCurrProtMax = "CURR:PROT  MAX"
        cmdSetCurrProtMin = "CURR:PROT  MIN"
        cmdSetCurrProt = "CURR:PROT "
        cmdSetResMax = "RES  MAX"
        cmdSetResMin = "RES  MIN"
        cmdSetRes = "RES "
        cmdSetOutpMode = "OUTP:MODE "
        cmdSetVoltSlewRisMax = "VOLT:SLEW:RIS  MAX"
        cmdSetVoltSlewRisMin = "VOLT:SLEW:RIS  MIN"
        cmdSetVoltSlewRis = "VOLT:SLEW:RIS "
        cmdSetVoltSlewFallMax = "VOLT:SLEW:FALL  MAX"
        cmdSetVoltSlewFallMin = "VOLT:SLEW:FALL  MIN"
        cmdSetVoltSlewFall = "VOLT:SLEW:FALL "
        cmdSetCurrSlewRisMax = "CURR:SLEW:RIS  MAX"
        cmdSetCurrSlewRisMin = "CURR:SLEW:RIS  MIN"
        cmdSetCurrSlewRis = "CURR:SLEW:RIS "
        cmdSetCurrSlewFallMax = "CURR:SLEW:FALL  MAX"
        cmdSetCurrSlewFallMin = "CURR:SLEW:FALL  MIN"
        cmdSetCurrSlewFall = "CURR:SLEW:FALL "
        cmdSetDelOff = "OUTP:DEL:OFF "
        cmdSetDelOn = "OUTP:DEL:ON "
        cmdSetConfBleederStat = "SYST:CONF:BLE:STAT "
        cmdSetConfBeepStat = "SYST:CONF:BEEP:STAT "
        cmdSetOutp = "OUTP "
        cmdSetConfVoltCtrl = "SYST:CONF:VOLT:CONT "
        cmdSetConfCurrCtrl = "SYST:CONF:CURR:CONT "
        cmdSetConfOutpPon = "SYST:CONF:OUTP:PON "
        cmdSetConfMsl = "SYST:CONF:MSL "
        cmdSetConfBtrProt = "SYST:CONF:BTR:PROT "
        cmdSetConfOutpExtMode = "SYST:CONF:OUTP:EXT:MODE "
        cmdSetCommGpibAddr = "SYST:COMM:GPIB:ADDR "
        cmdSetCommLanMac = "SYST:COMM:LAN:MAC "
        cmdSetCommLanHost = "SYST:COMM:LAN:HOST "
        cmdSetCommLanDhcp = "SYST:COMM:LAN:DHCP "
        cmdSetCommLanIpad = "SYST:COMM:LAN:IPAD "
        cmdSetCommLanSmas = "SYST:COMM:LAN:SMAS "
        cmdSetCommLanGate = "SYST:COMM:LAN:GATE "
        cmdSetCommLanDns = "SYST:COMM:LAN:DNS "
        ' Unlike the next two strings, this one carries no interface name, so the caller must
        ' append the target and its state.
        cmdSetCommEnableLan = "SYST:COMM:ENAB "
        ' The Sock and Web forms already name their interface and carry two spaces before it;
        ' anything the caller adds follows the name.
        cmdSetCommEnableSock = "SYST:COMM:ENAB  SOCK"
        cmdSetCommEnableWeb = "SYST:COMM:ENAB  WEB"
        cmdSetCommLanWebPact = "SYST:COMM:LAN:WEB:PACT "
        cmdSetCommLanWebPass = "SYST:COMM:LAN:WEB:PASS "
    End Sub

    ''' <summary>
    ''' Returns the major and minor firmware numbers from an identification reply, or an empty
    ''' string when the reply does not contain "PSW".
    ''' </summary>
    Public Function GetFirmVer(ByVal sIDN As String) As String
        Dim retVal As String = ""
        ' InStr gives a 1-based position and 0 when the text is absent or sIDN is Nothing, so both
        ' cases skip parsing and return "".
        If InStr(sIDN, "PSW") > 0 Then
            ' The reply is taken as comma-separated fields. A reply with "PSW" but fewer than four
            ' fields makes the next line throw IndexOutOfRangeException.
            Dim psw() As String = sIDN.Split(","c)
            ' The fourth field (index 3) is read as the version. Any leading space in it is kept,
            ' because nothing trims it.
            Dim firmvers As String = psw(3)
            ' At least one "." is required. A version with no dot gives a one-element array, and
            ' reading vers(1) below then throws.
            Dim vers() As String = firmvers.Split("."c)
            ' Keeps only the first two dotted parts. For example, "MAKER,PSW 30-36,SN001,V1.46.20"
            ' gives psw(3) = "V1.46.20", split into "V1", "46" and "20", so the result is "V1.46".
            retVal = vers(0) & "." & vers(1)
        End If
        ' retVal keeps its initial "" unless the "PSW" branch ran to completion.
        Return retVal

    End Function

End Module
