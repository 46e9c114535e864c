''' <summary>
''' The PSU's command texts (shared/psu-commands.md). A text ending in a space takes its value
''' directly; one without takes text that starts with a space.
''' </summary>
Module PsuCmd
    ''' <summary>
    ''' Each text is Nothing until InitPsuCmd runs, so InitPsuCmd must run before any command is
    ''' built. In Visual Basic, Nothing &amp; "12" gives just "12", so the PSU would get the value
    ''' without its header.
    ''' </summary>
    Public cmdQryOutp, cmdSetOutp, cmdQryOutpMode, cmdSetOutpMode As String
    Public cmdQryDelOn, cmdSetDelOn, cmdQryDelOff, cmdSetDelOff As String
    Public cmdQryConfBleederStat, cmdSetConfBleederStat, cmdQryConfBeepStat, cmdSetConfBeepStat As String
    Public cmdQryConfVoltCtrl, cmdSetConfVoltCtrl, cmdQryConfCurrCtrl, cmdSetConfCurrCtrl As String
    Public cmdSetVolt, cmdSetCurr, cmdSetVoltProt, cmdSetCurrProt, cmdSetRes As String
    Public cmdQryVoltSlewRis, cmdQryVoltSlewRisMin, cmdQryVoltSlewRisMax, cmdSetVoltSlewRis As String
    Public cmdQryVoltSlewFall, cmdQryVoltSlewFallMin, cmdQryVoltSlewFallMax, cmdSetVoltSlewFall As String
    Public cmdQryCurrSlewRis, cmdQryCurrSlewRisMin, cmdQryCurrSlewRisMax, cmdSetCurrSlewRis As String
    Public cmdQryCurrSlewFall, cmdQryCurrSlewFallMin, cmdQryCurrSlewFallMax, cmdSetCurrSlewFall As String
    Public cmdQryCommLanMac, cmdSetCommLanMac, cmdQryCommLanHost, cmdSetCommLanHost As String
    Public cmdQryCommEnableLan, cmdSetCommEnableLan, cmdQryCommLanDhcp, cmdSetCommLanDhcp As String
    Public cmdQryCommLanIpad, cmdSetCommLanIpad, cmdQryCommLanSmas, cmdSetCommLanSmas As String
    Public cmdQryCommLanGate, cmdSetCommLanGate, cmdQryCommLanDns, cmdSetCommLanDns As String
    Public cmdQryCommEnableSock, cmdSetCommEnableSock, cmdQryCommEnableWeb, cmdSetCommEnableWeb As String
    ''' <summary>
    ''' The web password has a set text only; no query text is defined for it in this module.
    ''' </summary>
    Public cmdQryCommLanWebPact, cmdSetCommLanWebPact, cmdSetCommLanWebPass As String

    Public Sub InitPsuCmd()
        ' A set text that ends in a space is joined straight to its value: cmdSetOutp & "1" gives
        ' "OUTP 1".
        cmdQryOutp = "OUTP?" : cmdSetOutp = "OUTP "
        ' The mode set text has no trailing space, so its argument must bring its own leading
        ' space, as in cmdSetOutpMode & " " & value.
        cmdQryOutpMode = "OUTP:MODE?" : cmdSetOutpMode = "OUTP:MODE"
        cmdQryDelOn = "OUTP:DEL:ON?" : cmdSetDelOn = "OUTP:DEL:ON "
        cmdQryDelOff = "OUTP:DEL:OFF?" : cmdSetDelOff = "OUTP:DEL:OFF "
        cmdQryConfBleederStat = "CONF:BLE:STAT?" : cmdSetConfBleederStat = "CONF:BLE:STAT "
        cmdQryConfBeepStat = "CONF:BEEP:STAT?" : cmdSetConfBeepStat = "CONF:BEEP:STAT "
        cmdQryConfVoltCtrl = "CONF:VOLT:CTRL?" : cmdSetConfVoltCtrl = "CONF:VOLT:CTRL "
        cmdQryConfCurrCtrl = "CONF:CURR:CTRL?" : cmdSetConfCurrCtrl = "CONF:CURR:CTRL "
        ' A numeric setpoint works the same way: cmdSetVolt & "12.5" gives "VOLT 12.5".
        cmdSetVolt = "VOLT " : cmdSetCurr = "CURR "
        cmdSetVoltProt = "VOLT:PROT " : cmdSetCurrProt = "CURR:PROT "
        cmdSetRes = "RES "
        cmdQryVoltSlewRis = "VOLT:SLEW:RIS?" : cmdSetVoltSlewRis = "VOLT:SLEW:RIS "
        cmdQryVoltSlewFall = "VOLT:SLEW:FALL?" : cmdSetVoltSlewFall = "VOLT:SLEW:FALL "
        cmdQryCurrSlewRis = "CURR:SLEW:RIS?" : cmdSetCurrSlewRis = "CURR:SLEW:RIS "
        cmdQryCurrSlewFall = "CURR:SLEW:FALL?" : cmdSetCurrSlewFall = "CURR:SLEW:FALL "
        ' The MIN and MAX queries are built from the query texts assigned just above, so these
        ' lines must come after them: "VOLT:SLEW:RIS?" & " MIN" gives "VOLT:SLEW:RIS? MIN". If
        ' they were placed earlier, they would read Nothing and hold only " MIN" or " MAX".
        cmdQryVoltSlewRisMin = cmdQryVoltSlewRis & " MIN" : cmdQryVoltSlewRisMax = cmdQryVoltSlewRis & " MAX"
        cmdQryVoltSlewFallMin = cmdQryVoltSlewFall & " MIN" : cmdQryVoltSlewFallMax = cmdQryVoltSlewFall & " MAX"
        cmdQryCurrSlewRisMin = cmdQryCurrSlewRis & " MIN" : cmdQryCurrSlewRisMax = cmdQryCurrSlewRis & " MAX"
        cmdQryCurrSlewFallMin = cmdQryCurrSlewFall & " MIN" : cmdQryCurrSlewFallMax = cmdQryCurrSlewFall & " MAX"
        cmdQryCommLanMac = "SYST:COMM:LAN:MAC?" : cmdSetCommLanMac = "SYST:COMM:LAN:MAC "
        cmdQryCommLanHost = "SYST:COMM:LAN:HOST?" : cmdSetCommLanHost = "SYST:COMM:LAN:HOST "
        ' The LAN query carries its interface inside the text, after the question mark. The set
        ' text ends without a space, so it takes an argument that starts with one.
        cmdQryCommEnableLan = "SYST:COMM:ENAB? LAN" : cmdSetCommEnableLan = "SYST:COMM:ENAB"
        cmdQryCommLanDhcp = "SYST:COMM:LAN:DHCP?" : cmdSetCommLanDhcp = "SYST:COMM:LAN:DHCP"
        cmdQryCommLanIpad = "SYST:COMM:LAN:IPAD?" : cmdSetCommLanIpad = "SYST:COMM:LAN:IPAD "
        cmdQryCommLanSmas = "SYST:COMM:LAN:SMAS?" : cmdSetCommLanSmas = "SYST:COMM:LAN:SMAS "
        cmdQryCommLanGate = "SYST:COMM:LAN:GATE?" : cmdSetCommLanGate = "SYST:COMM:LAN:GATE "
        cmdQryCommLanDns = "SYST:COMM:LAN:DNS?" : cmdSetCommLanDns = "SYST:COMM:LAN:DNS "
        ' Like the mode and DHCP set texts, the SOCK, WEB and WEB:PACT set texts end without a
        ' space, so their arguments must start with one.
        cmdQryCommEnableSock = "SYST:COMM:LAN:SOCK?" : cmdSetCommEnableSock = "SYST:COMM:LAN:SOCK"
        cmdQryCommEnableWeb = "SYST:COMM:LAN:WEB?" : cmdSetCommEnableWeb = "SYST:COMM:LAN:WEB"
        cmdQryCommLanWebPact = "SYST:COMM:LAN:WEB:PACT?" : cmdSetCommLanWebPact = "SYST:COMM:LAN:WEB:PACT"
        cmdSetCommLanWebPass = "SYST:COMM:LAN:WEB:PASS "
    End Sub
End Module
