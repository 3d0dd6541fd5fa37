' Runs a Windows form that opens a serial link to a card reader, turns the reader's byte stream
' into checked answer frames, and links the card number it reads to a user record. Bytes from the
' serial or TCP receive events go one at a time through OnRxChar, which builds a frame and passes
' it to RebTrama for checksum and length checks and then to OnRxGeneric, which stores the result
' in the m_bAns and m_iAns fields. Command routines clear an answer flag, load m_iTimeOut, and
' spin on DoEvents until the flag or an error flag is set, or until the 100 ms timer has counted
' m_iTimeOut down to zero. Each accepted GetUID answer is traced as a "Tarjeta:" line, and
' AddInfoLine copies its eight hex digits into num_tarjeta, which ok_btn_Click then saves against
' the code in cod_usuario. Texts come from per-language files loaded into m_sMisApli and read
' through GetMis.
Imports System.Timers
Imports KNet

Partial Friend Class frmDemoCALRAZO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Size in bytes of the block that a KPlus2 read answer (opcode &amp;HDA) must carry before
    ''' OnRxGeneric copies it into arrBlock.
    ''' </summary>
    Const KPLUS2_MAX_SIZE As Byte = 48

    ''' <summary>
    ''' Answer flags. The routine that waits for an answer clears its m_bAns field, and OnRxGeneric
    ''' sets it to True when the matching opcode arrives. The m_iAns...Arg byte beside a flag holds
    ''' the status byte from that answer's single argument.
    ''' </summary>
    Dim m_bAnsTestLink As Boolean
    Dim m_bAnsStartUp As Boolean
    Dim m_bAnsGetFWVer As Boolean
    Dim m_bAnsGetATQA As Boolean
    Dim m_bAnsGetUID As Boolean
    Dim m_bAnsSelect As Boolean
    ''' <summary>
    ''' Status byte of the Select answer. SelectCard treats 1 as success and reports 0 and any other
    ''' value as two different failures.
    ''' </summary>
    Dim m_iAnsSelectArg As Byte

    Dim m_bAnsWriteKey As Boolean
    Dim m_iAnsWriteKeyArg As Byte

    Dim m_bAnsLogin As Boolean
    Dim m_iAnsLoginArg As Byte

    Dim m_bAnsRead As Boolean
    Dim m_iAnsReadArg As Byte

    Dim m_bAnsWrite As Boolean
    Dim m_iAnsWriteArg As Byte

    Dim m_bAnsIncrement As Boolean
    Dim m_iAnsIncrementArg As Byte

    Dim m_bAnsDecrement As Boolean
    Dim m_iAnsDecrementArg As Byte

    Dim m_bAnsBackUp As Boolean
    Dim m_iAnsBackUpArg As Byte

    Dim m_bAnsHalt As Boolean
    Dim m_iAnsHaltArg As Byte

    Dim m_bAnsWriteRead As Boolean
    Dim m_iAnsWriteReadArg As Byte

    Dim m_bAnsBackUpRead As Boolean
    Dim m_iAnsBackUpReadArg As Byte

    Dim m_bAnsRestore As Boolean
    Dim m_iAnsRestoreArg As Byte

    Dim m_bAnsActLed As Boolean
    ''' <summary>
    ''' Set by OnRxGeneric on a FrameError answer (&amp;HFE). Waits that test it then end at once
    ''' instead of running until they time out.
    ''' </summary>
    Dim m_bFrameErr As Boolean

    ''' <summary>
    ''' Written by OnRxGeneric. m_iGetCfgPar and m_iGetCfgVal hold the parameter number and value of
    ''' the latest GetCfg answer, and m_iSetCfgPar holds the parameter echoed by SetCfg. SetCfgPar
    ''' and FrameError answers overwrite the first two with 254.
    ''' </summary>
    Public m_iSetCfgPar As Byte
    Public m_iGetCfgPar As Byte
    Public m_iGetCfgVal As Byte

    ''' <summary>
    ''' Used from index 1. arrATQA uses indexes 1 and 2, arrUID holds up to 11 bytes at 1 to 11 as
    ''' OnRxGeneric copies them, and arrBlock receives 16- or 48-byte read data starting at index 1.
    ''' </summary>
    Dim arrATQA(2) As Byte
    Dim arrUID(11) As Byte
    Dim arrBlock(64) As Byte
    ''' <summary>
    ''' Cascade level that OnRxGeneric picks from the number of GetUID arguments. WaitCard uses it
    ''' to decide how many UID bytes to print.
    ''' </summary>
    Dim byCL As Byte
    Dim arrCFG(7) As Byte

    Dim bySecNum As Byte

    Dim arrCFGSec0(6) As Byte
    Dim arrCFGSec1(5) As Byte
    Dim arrCFGSec2(17) As Byte
    Dim arrCFGSec3(17) As Byte
    Dim arrCFGSec4(17) As Byte
    Dim arrCFGSec5(17) As Byte
    Dim arrCFGSec6(17) As Byte

    Dim blnProtected As Boolean

    Dim bytCascadeLevel As Byte

    Dim blnGoOnCascading As Boolean


    ''' <summary>
    ''' Counted in 100 ms timer ticks, so 20 ticks make a wait of about two seconds.
    ''' </summary>
    Const MAX_TIMEOUT As Short = 20
    ''' <summary>
    ''' Shared countdown that m_oTimer_Elapsed lowers until it reaches zero. Every wait loop loads
    ''' it before spinning, so any routine that loads it restarts the countdown for whatever else is
    ''' waiting.
    ''' </summary>
    Dim m_iTimeOut As Short
    ''' <summary>
    ''' Loop type of the running ExeAutoLoop. Each exit path of ExeAutoLoop sets it back to
    ''' AUTORUN_NO.
    ''' </summary>
    Dim m_iExeBucle As Byte

    Const AUTORUN_NO As Short = 0
    Const AUTORUN_01 As Short = 1
    Const AUTORUN_02 As Short = 2
    Const AUTORUN_03 As Short = 3

    ''' <summary>
    ''' While this is set, WaitCard, SelectCard and Halt stop waiting and return 255, and a 255 from
    ''' WaitCard or SelectCard ends ExeAutoLoop's card loop.
    ''' </summary>
    Dim m_bFinBucle As Boolean

    ''' <summary>
    ''' Kind of port that is open. The receive handlers drop data from a source that does not match
    ''' it, and EnableButtons reads it.
    ''' </summary>
    Public m_iPortType As Byte
    Const PORT_NONE As Short = 0
    Const PORT_COM As Short = 1
    Const PORT_TCP As Short = 2
    Const PORT_BIO_COM As Short = 11
    Const PORT_BIO_TCP As Short = 12
    Const PORT_BIO_UDP As Short = 13
    Const PORT_BIO_KSP As Short = 14
    Const PORT_BIO_SVR As Short = 15

    Public m_bSetUpRD As Boolean
    Public m_bSetUpBM As Boolean
    Dim m_iNumUART As Byte

    ''' <summary>
    ''' IniTipPas sets m_iTipPas to PAS_TRANSP. ExeAutoLoop accepts a configuration value of 0 or
    ''' PAS_KPLUS2.
    ''' </summary>
    Dim m_iTipPas As Byte
    Const PAS_TRANSP As Integer = &H80
    Const PAS_LECTOR As Integer = &H40
    Const PAS_KPLUS2 As Integer = &H20

    ''' <summary>
    ''' Receive framing state. m_ucKP2_Timeout is the number of timer ticks left to finish the
    ''' current frame, and 0 means no frame is in progress. m_sDataCom holds the raw characters
    ''' gathered so far, and m_iDataLen is the expected frame length minus its two trailing bytes.
    ''' </summary>
    Dim m_ucKP2_Timeout As Short
    Dim m_sDataCom As String
    Dim m_iDataLen As Short

    ''' <summary>
    ''' Used by SendTrama_EspResp. While m_bGetAnswer is True, RebTrama stores the next frame it
    ''' accepts in m_sGetAnswer as hex and then clears the flag.
    ''' </summary>
    Dim m_sGetAnswer As String
    Dim m_bGetAnswer As Boolean

    Public m_bEnableButtons As Boolean

    Dim m_oToolTip As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' This is an instance field, not a constant. Field initializers run in declaration order, so
    ''' it already holds 7 when m_sMisApli below is sized as 7 rows by 801 columns.
    ''' </summary>
    Dim MAX_IDIOMA As Short = 7
    Dim m_sMisApli(MAX_IDIOMA - 1, MAX_NUM_MIS) As String

    ''' <summary>
    ''' Current language, counted from 1. GetMis reads row m_iNumIdioma - 1, so the value must stay
    ''' between 1 and MAX_IDIOMA.
    ''' </summary>
    Dim m_iNumIdioma As Short
    Const MAX_NUM_MIS As Short = 800
    ''' <summary>
    ''' Starting message numbers for each group of texts in a language file. GetMis is called with
    ''' these plus an offset, such as INI_MIS_ERR + 2.
    ''' </summary>
    Const INI_MIS_LABEL As Short = 5
    Const INI_MIS_FRAME As Short = 50
    Const INI_MIS_TAB1 As Short = 60
    Const INI_MIS_TAB2 As Short = 65
    Const INI_MIS_CHECK As Short = 70
    Const INI_MIS_CMD As Short = 95
    Const INI_MIS_TIP_CMD As Short = 130
    Const INI_MIS_TIP_EDIT As Short = 165
    Const INI_MIS_TIP_SEL As Short = 185
    Const INI_MIS_TIP_CHK As Short = 215
    Const INI_MIS_ERR As Short = 240
    Const INI_MIS_INFO As Short = 270

    Public m_iSetConfig As Byte
    Public m_iSetConfigNet As Byte
    Public m_iGetConfigParam As Byte
    Public m_iGetConfigVal As Byte
    Public m_iGetConfigNetParam As Byte
    Public m_sGetConfigNetVal As String
    Public m_sFWVersion As String = ""
    Public m_bUseBioNet As Boolean
    Public m_iTipHard As Byte
    Public captura As String = ""
    Public m_sInitialDir As String
    Const TIP_NONE As Integer = 0
    Const TIP_BIOMAX2 As Integer = 1
    Const TIP_KBIO2_ON As Integer = 2
    Const TIP_KBIO2_OF As Integer = 3

    ''' <summary>
    ''' WithEvents lets the DataReceived handlers below attach through Handles, so assigning a new
    ''' object to these fields moves the handlers to it.
    ''' </summary>
    Private WithEvents m_oSerialCom As SerialCom
    Private WithEvents m_oTCPclient As TCPClient

    Public WithEvents BioKSP As KNet.BioKSP
    Public WithEvents BioNET As KNet.BioNet

    Private WithEvents m_oTimer As System.Timers.Timer
    ' Taken by the receive handlers and the timer, which run on different threads and share
    ' m_sDataCom and m_ucKP2_Timeout.
    Private m_oRxLock As New Object

    Public codigo_textbox As String

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Const SW_NORMAL As Short = 1
    Private Sub frmDemoCALRAZO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The configuration is read before any port, timer or button state is set up.
        Call Accesos.leer_config()

        'First, all buttons are disabled
        SetEnableButtons(False)

        'Init me.timer control. Set 100 ms of period and enabled
        m_oTimer = New System.Timers.Timer()
        ' Every timeout in the form is counted in ticks of this 100 ms timer. A
        ' System.Timers.Timer with no synchronizing object raises Elapsed on a thread pool thread,
        ' so AddInfoLine, which the handler calls, has to marshal to the UI thread.
        m_oTimer.Interval = 100
        m_oTimer.Enabled = True

        'Create Serial port object
        m_oSerialCom = New SerialCom

        m_sInitialDir = My.Application.Info.DirectoryPath

        'Buttons to manage protocols
        m_iExeBucle = AUTORUN_NO

        'Init type of port
        m_iPortType = PORT_NONE
        m_bSetUpRD = False
        m_bSetUpBM = False


        m_ucKP2_Timeout = 0

        'Tooltip
        m_oToolTip = New System.Windows.Forms.ToolTip()
        m_oToolTip.AutoPopDelay = 32000
        m_oToolTip.InitialDelay = 10
        m_oToolTip.ShowAlways = True
        m_oToolTip.ReshowDelay = 0

        'Enable buttons
        SetEnableButtons(True)

        'Init check box
        ExeCheckedChanged()

    End Sub

    Private Sub cSelSector02_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Disconnects when the form starts closing. FormClosed later runs ExeClose, which disconnects
    ''' again and logs the close status.
    ''' </summary>
    Private Sub frmDemoCALRAZO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        m_oSerialCom.Disconnect()

    End Sub

    Private Sub frmDemoCALRAZO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'Timer finalized
        If m_oTimer.Enabled = True Then
            m_oTimer.Enabled = False
        End If
        m_oTimer = Nothing

        'Ports closed
        Call ExeClose()

        'Serial port object finalized
        m_oSerialCom = Nothing

        'Tooptip erased
        m_oToolTip = Nothing

    End Sub

    Private Sub ExeCheckedChanged()

        EnableButtons()

    End Sub

    ''' <summary>
    ''' Opens COM port 5 at 9600 baud, no parity, 8 data bits and 1 stop bit, but only when no port
    ''' is open. If a port is already open, iRet keeps its default 0 and the status line still reads
    ''' OK.
    ''' </summary>
    Private Sub cmdOpenCOM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpenCOM.Click

        Dim sText As String
        Dim iRet As Byte

        'Port not opennedd
        If m_iPortType = PORT_NONE Then
            iRet = GEN_OpenCom(5, "9600,n,8,1")
        End If

        'Init type of password
        IniTipPas()

        'Task finished. Activitat of the buttons
        sText = "OpenPortCOM:"
        ' With iRet 0 the list shows "OpenPortCOM: OK". A failed connect shows "OpenPortCOM:
        ' ERROR( n)".
        Call SetStatus(sText, iRet)

    End Sub

    ''' <summary>
    ''' Returns 0 when the connection opens, the non-zero value from Connect when it fails, and
    ''' &amp;HFF when an exception is raised. The port type and setup flags change only on 0.
    ''' </summary>
    Private Function GEN_OpenCom(ByRef iCommPort As Byte, ByRef sSettings As String) As Byte

        'Init error of catching
        On Error GoTo ErrTrap
        GEN_OpenCom = 1

        'CSerialCom
        GEN_OpenCom = m_oSerialCom.Connect(CStr(iCommPort) + "," + sSettings)
        If GEN_OpenCom = 0 Then
            m_iPortType = PORT_COM
            m_bUseBioNet = False
            m_bSetUpRD = True
            m_bSetUpBM = False
            'Task OK

        End If
        Exit Function

ErrTrap:

        GEN_OpenCom = &HFF

    End Function

    ''' <summary>
    ''' Opens the port through BioNET and, on 0, calls SetUpBiomax2(0) and sets both setup flags.
    ''' Unlike GEN_OpenCom it has no error trap, so an exception from BioNET reaches the caller.
    ''' </summary>
    Private Function BIO_OpenCom(ByRef iCommPort As Byte, ByRef sSettings As String) As Byte

        BIO_OpenCom = BioNET.OpenPortCom(iCommPort, sSettings)
        If BIO_OpenCom = 0 Then
            BioNET.SetUpBiomax2(0)
            m_iPortType = PORT_BIO_COM
            m_bUseBioNet = True
            m_bSetUpRD = True
            m_bSetUpBM = True
            'Task OK

        End If

    End Function

    ''' <summary>
    ''' Closes the port and clears the code, name and card fields. ok_btn_Click refuses an empty
    ''' num_tarjeta, so a card read on the old link cannot be saved afterwards.
    ''' </summary>
    Private Sub cmdCloseCOM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCloseCOM.Click

        Call ExeClose()
        cod_usuario.Text = ""
        nombre_usuario.Text = ""
        num_tarjeta.Text = ""

    End Sub

    Private Sub cmdOpenTCP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim sText As String
        Dim iRet As Byte

        'Port not opened opened
        If m_iPortType = PORT_NONE Then

            'Init type of password
            IniTipPas()

            'Task finished. Activity of buttons
            sText = "OpenPortTCP:"
            Call SetStatus(sText, iRet)

        End If

    End Sub

    Private Sub cmdCloseServer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Call ExeClose()

    End Sub

    ''' <summary>
    ''' If Disconnect raises an exception, control jumps to ErrTrap before the port type is reset.
    ''' The form then keeps its open-port state and logs "ClosePort: ERROR( 255)".
    ''' </summary>
    Private Sub ExeClose()

        'Init error of catching
        On Error GoTo ErrTrap
        m_oSerialCom.Disconnect()

        'Ports closed
        m_iPortType = PORT_NONE
        m_bSetUpRD = False
        m_bSetUpBM = False

        'Task finished. Activity of buttons
        Call SetStatus("ClosePort:", 0)
        Exit Sub

ErrTrap:

        'Task finished. Activity of buttons
        Call SetStatus("ClosePort:", &HFF)

    End Sub

    Private Sub cGetFWVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim arrTrama(1) As Byte
        Dim iSendRet As Byte

        SetEnableButtons(False)

        'GetFWVersion
        arrTrama(1) = 4
        ' The flags are cleared before waiting so that an answer left over from an earlier request
        ' cannot end the wait at once.
        m_bAnsGetFWVer = False
        m_bFrameErr = False
        m_iTimeOut = MAX_TIMEOUT
        If iSendRet = 0 Then
            Do
                'Handle pending windows msgs
                System.Windows.Forms.Application.DoEvents()
                'Waiting for completion
            Loop While Not (m_bAnsGetFWVer Or m_bFrameErr Or m_iTimeOut = 0)

            'Verify success
            If m_bAnsGetFWVer = False Then
                'Try one more time
                m_iTimeOut = MAX_TIMEOUT
                ' This second round ignores m_bFrameErr. A frame error in the first round
                ' therefore leads to another wait of up to MAX_TIMEOUT ticks, about four seconds
                ' in total, before the error line is logged.
                Do
                    'Handle pending windows msgs
                    System.Windows.Forms.Application.DoEvents()
                    'Waiting for completion
                Loop While Not (m_bAnsGetFWVer Or m_iTimeOut = 0)
                If m_bAnsGetFWVer = False Then
                    'Frame error
                    Call AddInfoLine("AnsGetFWVer: " + GetMis(INI_MIS_ERR))
                End If
            End If
        End If


        SetEnableButtons(True)

    End Sub

    Private Sub cLedGreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        SetEnableButtons(False)
        Call ExeLed(0, 100)
        SetEnableButtons(True)

    End Sub

    Private Sub cLedRed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        SetEnableButtons(False)
        Call ExeLed(1, 100)
        SetEnableButtons(True)

    End Sub

    Private Sub cBeeper_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        SetEnableButtons(False)
        Call ExeLed(3, 100)
        SetEnableButtons(True)


    End Sub

    ''' <summary>
    ''' Puts Index and Temp into the frame buffer and waits for the ActLed answer (&amp;HBC).
    ''' Returns 0 if the answer arrived and 1 on a timeout or frame error. The click handlers pass
    ''' index 0, 1 and 3.
    ''' </summary>
    Private Function ExeLed(ByVal Index As Byte, ByVal Temp As Byte) As Byte

        Dim arrTrama(2) As Byte
        Dim iSendRet As Byte
        Dim iRet As Byte

        iRet = 0
        'RFLedOn/Off
        arrTrama(1) = Index
        arrTrama(2) = Temp
        m_bAnsActLed = False
        m_bFrameErr = False
        m_iTimeOut = MAX_TIMEOUT
        If iSendRet = 0 Then
            Do
                'Handle pending windows msgs
                System.Windows.Forms.Application.DoEvents()
                'Waiting for completion
            Loop While Not (m_bAnsActLed Or m_bFrameErr Or m_iTimeOut = 0)
        End If
        'Verify success
        If m_bAnsActLed = False Then
            iRet = 1
        End If
        ExeLed = iRet

    End Function

    Private Sub cConfig_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


        Dim config As New frmCALRAZOCfg

        config.ShowDialog()

    End Sub

    Private Sub cmdClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        listInfo.Items.Clear()

    End Sub

    ''' <summary>
    ''' Runs the automatic card cycle. It first checks the link, the start-up and configuration
    ''' parameter 7, then repeats wait, select, beep, halt and LED signalling for each card until
    ''' WaitCard or SelectCard returns 255. The return value is set to 0 at entry and never changed,
    ''' so results are reported only in the info list and message boxes.
    ''' </summary>
    Private Function ExeAutoLoop(ByVal bLoopType As Byte) As Byte

        Dim arrTrama(17) As Byte
        Dim iRet As Byte

        ExeAutoLoop = 0

        m_iExeBucle = bLoopType
        m_bFinBucle = False

        'TestNodeLink
        m_iTimeOut = MAX_TIMEOUT
        m_bAnsTestLink = False
        Do
            'Handle pending windows msgs
            System.Windows.Forms.Application.DoEvents()
            'Waiting for completion
        Loop While Not (m_bAnsTestLink Or m_iTimeOut = 0)
        If m_bAnsTestLink = False Then
            Call AddInfoLine("TestNodeLink: " + GetMis(INI_MIS_ERR))
            GoTo SetExit
        End If

        'StartUp
        m_iTimeOut = MAX_TIMEOUT
        m_bAnsStartUp = False
        Do
            'Handle pending windows msgs
            System.Windows.Forms.Application.DoEvents()
            'Waiting for completion
        Loop While Not (m_bAnsStartUp Or m_iTimeOut = 0)
        If m_bAnsStartUp = False Then
            Call AddInfoLine("StartUp" + GetMis(INI_MIS_ERR))
            GoTo SetExit
        End If

        'GetCfg
        m_iTimeOut = MAX_TIMEOUT
        ' m_iGetCfgPar is reset so that only a GetCfg answer for parameter 7 ends this wait early.
        m_iGetCfgPar = 0
        arrTrama(1) = 7
        Do
            'Handle pending windows msgs
            System.Windows.Forms.Application.DoEvents()
            'Waiting for completion
        Loop While Not (m_iGetCfgPar = 7 Or m_iTimeOut = 0)
        If m_iGetCfgPar <> 7 Then
            Call AddInfoLine(GetMis(INI_MIS_ERR + 2))
            GoTo SetExit
        End If

        ' A value of 0 or PAS_KPLUS2 (&H20) passes. A reply of &H80, for example, jumps to
        ' SetWrongKey and ends the loop with a message box.
        If m_iGetCfgVal <> 0 And m_iGetCfgVal <> PAS_KPLUS2 Then
            Call AddInfoLine(GetMis(INI_MIS_ERR + 3))
            GoTo SetWrongKey
        End If

        ' iRet carries the first failing step of each pass: 0 when all steps passed, 1 for a
        ' select or LED failure, and 255 for an end request from WaitCard or SelectCard. Only 255
        ' stops the loop.
        Do
            'Wait card
            iRet = WaitCard()

            'Select
            If iRet = 0 Then
                iRet = SelectCard()
            End If

            'Beep
            If iRet = 0 Then
                iRet = ExeLed(3, 100)
            End If

            'TrustControl
            If iRet = 0 Then
                ' Each loop type sets iRet to 0, so every selected card is treated as accepted.
                Select Case bLoopType
                    Case AUTORUN_01
                        iRet = 0
                    Case AUTORUN_02
                        iRet = 0
                    Case AUTORUN_03
                        iRet = 0
                End Select
            End If

            ' On an end request neither the halt nor the pause runs. Otherwise the card is halted,
            ' and Halt's result does not change iRet.
            If iRet <> 255 Then
                Call Halt()
            End If

            If iRet <> 255 Then
                'Setting time
                m_iTimeOut = 2
                While m_iTimeOut <> 0
                    'Handle pending windows msgs
                    System.Windows.Forms.Application.DoEvents()
                    'Waiting for completion
                End While

            End If

            'LedLiteless off
            If iRet = 0 Then
                Call ExeLed(0, 100)
            ElseIf iRet = 255 Then
                Call ExeLed(0, 100)
                Call ExeLed(1, 100)
            Else
                Call ExeLed(1, 100)
            End If


            'Setting time
            m_iTimeOut = 2
            While m_iTimeOut <> 0
                'Handle pending windows msgs
                System.Windows.Forms.Application.DoEvents()
                'Waiting for completion
            End While

            ' Only a pass that ended in 0 or in a failure writes a result message. An end request
            ' writes none.
            If iRet = 0 Then
                Call AddInfoLine(GetMis(INI_MIS_INFO + 4))
            ElseIf iRet <> 255 Then
                Call AddInfoLine(GetMis(INI_MIS_INFO + 5))
            End If


        Loop While iRet <> 255

        ' Normal end after a 255. The three labels below all write the separator line and reset
        ' m_iExeBucle, and SetExit and SetWrongKey also show a message box.
        m_iExeBucle = AUTORUN_NO
        'Line--------------------
        Call AddInfoLine("-------------------------------------------------------------")
        GoTo CommonExit

SetExit:
        m_iExeBucle = AUTORUN_NO
        'Line--------------------
        Call AddInfoLine("-------------------------------------------------------------")
        'Exit
        MsgBox(GetMis(INI_MIS_INFO + 1))
        GoTo CommonExit

        'Wrong key
SetWrongKey:
        m_iExeBucle = AUTORUN_NO
        'Line--------------------
        Call AddInfoLine("-------------------------------------------------------------")
        'Exit
        MsgBox(GetMis(INI_MIS_INFO + 2))
        GoTo CommonExit


CommonExit:


    End Function

    ''' <summary>
    ''' Waits with no timeout until a GetUID answer arrives or m_bFinBucle is set. Returns 255 in
    ''' the second case and 0 otherwise, even when the cascade level could not be shown.
    ''' </summary>
    Private Function WaitCard() As Byte

        Dim iRet As Short
        Dim strTrama As String

        'WaitCard
        m_bAnsGetUID = False
        Call AddInfoLine("--------------------- " + GetMis(INI_MIS_INFO) + " ---------------------")
        Do
            'Handle pending windows msgs
            System.Windows.Forms.Application.DoEvents()
            'Waiting for completion
        Loop While Not (m_bAnsGetUID Or m_bFinBucle)


        If m_bFinBucle Then
            Return 255
        End If

        strTrama = ""
        'ShowUID05
        If m_bAnsGetATQA = True Then
            strTrama = "    ATQA: "
            strTrama = strTrama + " " + KimLib01.Hex2(arrATQA(1))
            strTrama = strTrama + " " + KimLib01.Hex2(arrATQA(2))
        End If
        strTrama = strTrama + "    UID: "
        ' byCL values 1, 2 and 3 print 4, 7 and 10 bytes starting at arrUID(2). For a 7-argument
        ' answer, arrUID(2) to arrUID(5) hold Arg(4) to Arg(7), the four bytes after the ATQA.
        ' byCL 0, which a two-argument answer sets, falls to Case Else.
        Select Case byCL
            Case 1 '1 -> 02
                For iRet = 1 To 4
                    strTrama = strTrama + " " + KimLib01.Hex2(arrUID(iRet + 1))
                Next
                Call AddInfoLine(strTrama)

            Case 2 '2 -> 02
                For iRet = 1 To 7
                    strTrama = strTrama + " " + KimLib01.Hex2(arrUID(iRet + 1))
                Next
                Call AddInfoLine(strTrama)

            Case 3 '3 -> 04
                For iRet = 1 To 10
                    strTrama = strTrama + " " + KimLib01.Hex2(arrUID(iRet + 1))
                Next
                Call AddInfoLine(strTrama)

            Case Else '??
                Call AddInfoLine(GetMis(INI_MIS_ERR + 4))

        End Select

        Return 0

    End Function

    ''' <summary>
    ''' Waits up to 40 ticks, about four seconds, for the Select answer. Returns 0 when its status
    ''' byte is 1, 255 on an end request, and 1 for a timeout or any other status.
    ''' </summary>
    Private Function SelectCard() As Byte

        Dim arrTrama(17) As Byte

        'Select
        m_iTimeOut = 40
        m_bAnsSelect = False
        Do
            'Handle pending windows msgs
            System.Windows.Forms.Application.DoEvents()
            'Waiting for completion
        Loop While Not (m_bAnsSelect Or m_iTimeOut = 0 Or m_bFinBucle)

        If m_bFinBucle Then
            Return 255
        End If

        If m_bAnsSelect = False Then
            'frame error
            Call AddInfoLine("AnsSelect: " + GetMis(INI_MIS_ERR))
        Else
            If m_iAnsSelectArg <> 1 Then
                'frame error
                If m_iAnsSelectArg = 0 Then
                    Call AddInfoLine(GetMis(INI_MIS_ERR + 5))
                Else
                    Call AddInfoLine("AnsSelect: " + GetMis(INI_MIS_ERR + 1) + " - " + CStr(m_iAnsSelectArg))
                End If
            Else
                Return 0
            End If
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Works like SelectCard but waits MAX_TIMEOUT ticks, and here a status byte of 0 means
    ''' success.
    ''' </summary>
    Private Function Halt() As Byte

        Dim arrTrama(17) As Byte

        'Halt
        m_iTimeOut = MAX_TIMEOUT
        m_bAnsHalt = False
        Do
            'Handle pending windows msgs
            System.Windows.Forms.Application.DoEvents()
            'Waiting for completion
        Loop While Not (m_bAnsHalt Or m_iTimeOut = 0 Or m_bFinBucle)

        If m_bFinBucle Then
            Return 255
        End If

        If m_bAnsHalt = False Then
            'frame error
            Call AddInfoLine("AnsHalt: " + GetMis(INI_MIS_ERR))
        Else
            If m_iAnsHaltArg <> 0 Then
                'frame error
                Call AddInfoLine("AnsHalt: " + GetMis(INI_MIS_ERR + 1) + " - " + CStr(m_iAnsHaltArg))
            Else
                Return 0
            End If
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Builds the trace text for a frame given as hex. Characters 3 and 4 hold the opcode, 5 and 6
    ''' hold NA, and the arguments start at 7. Len - 10 drops the start byte, opcode, NA, checksum
    ''' and final byte, so a 12-character frame with NA 1 gives two argument characters. Any opcode
    ''' other than &amp;H90 and &amp;HFE returns the whole hex frame unchanged, so every accepted
    ''' frame is traced.
    ''' </summary>
    Private Function GetTextCmd(ByVal sTrama As String) As String

        Dim sText As String
        Dim sArg01 As String

        sText = sTrama
        sArg01 = Mid(sTrama, 7, Len(sTrama) - 10)
        Select Case Mid(sTrama, 3, 2)
            Case "90"
                ' Characters 3 to 10 of the argument hex are argument bytes 2 to 5, so the first
                ' argument byte is skipped. When NA 7, 10 or 13 includes the ATQA in bytes 2 and
                ' 3, the UID starts at byte 4 (characters 7 to 14), as in OnRxGeneric. The length
                ' 8 must match Mid(strLine, 14, 8) in AddInfoLine.
                Select Case Mid(sTrama, 5, 2)
                    Case "07", "0A", "0D"
                        sText = "Tarjeta: " & Mid(sArg01, 7, 8)
                    Case Else
                        sText = "Tarjeta: " & Mid(sArg01, 3, 8)
                End Select
            Case "FE"
                sText = "FrameError"
        End Select
        GetTextCmd = sText

    End Function

    ''' <summary>
    ''' Each character goes to OnRxChar under m_oRxLock. Data that arrives while a different port
    ''' type is active is ignored.
    ''' </summary>
    Private Sub m_oSerialCom_DataReceived(ByVal sData As String) Handles m_oSerialCom.DataReceived

        Dim iLoop As Integer

        If m_iPortType = PORT_COM Then
            SyncLock m_oRxLock
                For iLoop = 1 To Len(sData)
                    Call OnRxChar(Mid(sData, iLoop, 1))
                Next
            End SyncLock
        End If
    End Sub

    Private Sub m_oTCPclient_DataReceived(ByVal sData As String) Handles m_oTCPclient.DataReceived

        Dim iLoop As Integer

        If m_iPortType = PORT_TCP Then
            'Process received message
            SyncLock m_oRxLock
                For iLoop = 1 To Len(sData)
                    Call OnRxChar(Mid(sData, iLoop, 1))
                Next iLoop
            End SyncLock
        End If
    End Sub

    ''' <summary>
    ''' Public entry points that add a prefixed line to the info list: "BM&gt;&gt;&gt; " for events
    ''' and "BM--- " for statuses.
    ''' </summary>
    Public Sub SetTextEvent(ByRef sTextEvent As String)

        Call AddInfoLine("BM>>> " + sTextEvent)
        Call EnableButtons()

    End Sub

    Public Sub SetTextStatusCOM(ByRef sTextStatus As String)

        Call SetTextStatus(sTextStatus)

    End Sub

    Public Sub SetTextStatusKSP(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByRef sTextStatus As String)

        ' The parts are joined as written, so AppId 3 and NodeId 5 give "BM--- AppId: 3NodeId:
        ' 5---" followed by the status text.
        Call SetTextStatus("AppId: " + CStr(uiAppId) + "NodeId: " + CStr(uiNodeId) + "---" + sTextStatus)

    End Sub

    Public Sub SetTextStatus(ByRef sTextStatus As String)

        Call AddInfoLine("BM--- " + sTextStatus)
        Call EnableButtons()

    End Sub

    ''' <summary>
    ''' Builds one frame from single characters. A Chr(2) starts a frame only when no frame is in
    ''' progress; inside a frame it counts as data. The third character is the argument count, so
    ''' m_iDataLen becomes count + 3 and the frame is complete at count + 5 characters: start byte,
    ''' opcode, count, arguments, checksum and one final byte. For example, a count of 1 gives
    ''' m_iDataLen 4 and a 6-character frame.
    ''' </summary>
    Private Sub OnRxChar(ByRef sData As String)

        'Receive charcter
        If sData = Chr(2) And m_ucKP2_Timeout = 0 Then
            m_sDataCom = sData
            m_iDataLen = 4
            ' Five ticks, about 500 ms, are allowed to finish the frame. Once m_ucKP2_Timeout
            ' reaches 0, the next Chr(2) can start a new frame and the timer logs any leftover
            ' characters.
            m_ucKP2_Timeout = 5
        Else
            ' Characters that arrive outside a frame still collect here, and the timer logs them
            ' raw on its next tick.
            m_sDataCom = m_sDataCom + sData
        End If

        If m_ucKP2_Timeout <> 0 Then
            'Second character of the len
            If Len(m_sDataCom) = 3 Then
                ' Until the length arrives, m_iDataLen 4 makes the completion test below wait for
                ' 6 characters, so the test cannot fire before the length is read. A count of 0
                ' completes the frame at 5 characters.
                m_iDataLen = Asc(sData) + 3
            End If
            'Reception complete
            If Len(m_sDataCom) >= m_iDataLen + 2 Then
                Call RebTrama(m_sDataCom)
                m_sDataCom = ""
                m_ucKP2_Timeout = 0
            End If
        End If

    End Sub


    ''' <summary>
    ''' Converts the frame to hex and checks it, reading two characters per byte. It needs at least
    ''' 10 characters, a checksum over opcode, count and arguments equal to the second-to-last byte,
    ''' and count * 2 equal to the length minus 10. Returns 1 when the frame is too short, 2 for a
    ''' checksum or length mismatch, and otherwise OnRxGeneric's result.
    ''' </summary>
    Private Function RebTrama(ByRef sData As String) As Byte

        Dim sText As String
        Dim bArg01() As Byte
        Dim lLenNA As Byte, lLenOpC As Byte
        Dim sCRC As String
        Dim i As Short

        RebTrama = 0

        sData = KimLib01.StrByte2StrHex(sData)

        If Len(sData) < 10 Then
            'Len error
            RebTrama = 1
            Exit Function
        End If

        'Check CRC
        sCRC = CalcCRC(Mid(sData, 3, Len(sData) - 6))
        If sCRC <> Mid(sData, Len(sData) - 3, 2) Then
            'CRC error
            RebTrama = 2
            Exit Function
        End If

        lLenNA = CByte(Val("&H" + Mid(sData, 5, 2)))
        'Length error
        If lLenNA * 2 <> Len(sData) - 10 Then
            RebTrama = 2
            Exit Function
        End If

        'Show trace of the response
        sText = GetTextCmd(sData)
        If sText <> "" Then
            Call AddInfoLine(">>> " + sText)
        End If

        'Get length, State and opcode
        lLenOpC = CByte(Val("&H" + Mid(sData, 3, 2)))

        ' bArg01 is sized NA so the arguments sit at indexes 1 to NA, matching the indexes
        ' OnRxGeneric reads. Argument i is read from character 5 + 2i, so the first one starts at
        ' 7.
        ReDim bArg01(lLenNA)
        For i = 1 To lLenNA
            bArg01(i) = CByte(Val("&H" + Mid(sData, 5 + i * 2, 2)))
        Next i

        RebTrama = OnRxGeneric(lLenOpC, lLenNA, bArg01)


        ' The stored answer is the opcode, count and arguments in hex, without the start byte,
        ' checksum and final byte. Clearing the flag ends the wait in SendTrama_EspResp.
        If m_bGetAnswer Then
            m_sGetAnswer = Mid(sData, 3, Len(sData) - 6)
            m_bGetAnswer = False
        End If


    End Function

    ''' <summary>
    ''' Records a checked answer in the form's fields by opcode and returns 0, or 4 for an unknown
    ''' opcode. A Byte minus the Integer &amp;H80 is computed as an Integer, so opcodes below
    ''' &amp;H80 give negative values and fall to Case Else.
    ''' </summary>
    Private Function OnRxGeneric(ByRef OpC As Byte, ByRef NA As Byte, ByRef Arg() As Byte) As Byte

        Dim iIndex As Byte
        Dim iRet As Byte

        iRet = 0

        ' OpC -> Operation Code
        Select Case OpC - &H80

            Case 0 '&H80 TestLink
                m_bAnsTestLink = True

            Case 1 '&H81 StartUp
                m_bAnsStartUp = True

            Case 2 '&H82 GetFWVersion
                m_bAnsGetFWVer = True

            Case 15 '&H8F SetCfgPar
                ' 254 is written into both parameter fields so that a waiter sees a value
                ' different from the parameter number it asked for.
                m_iSetCfgPar = 254
                m_iGetCfgPar = 254

            Case 58 '&HBA GetCfg
                m_iGetCfgPar = Arg(1)
                m_iGetCfgVal = Arg(2)

            Case 59 '&HBB SetCfg
                m_iSetCfgPar = Arg(1)


            Case 60 '&HBC ActLed
                m_bAnsActLed = True

            Case 16 '&H90 GetUID
                ' The ATQA flag is cleared first so that it reflects only this answer. Answers
                ' with 7, 10 or 13 arguments carry a first byte from which &HA0 is subtracted into
                ' arrUID(1), then two ATQA bytes, then UID bytes from Arg(4) on. Answers with 2,
                ' 5, 8 or 11 arguments are copied into arrUID as they are.
                m_bAnsGetATQA = False
                Select Case NA
                    Case 2 '1 -> 02
                        byCL = 0
                        m_bAnsGetUID = True
                        For iIndex = 1 To 2
                            arrUID(iIndex) = Arg(iIndex)
                        Next
                    Case 5 '1 -> 04
                        byCL = 1
                        m_bAnsGetUID = True
                        For iIndex = 1 To 5
                            arrUID(iIndex) = Arg(iIndex)
                        Next
                    Case 7 '1 -> 02
                        byCL = 1
                        m_bAnsGetATQA = True
                        arrATQA(1) = Arg(2)
                        arrATQA(2) = Arg(3)
                        m_bAnsGetUID = True
                        arrUID(1) = Arg(1) - &HA0
                        For iIndex = 2 To 5
                            arrUID(iIndex) = Arg(iIndex + 2)
                        Next
                    Case 8 '2 -> 02
                        byCL = 2
                        m_bAnsGetUID = True
                        For iIndex = 1 To 8
                            arrUID(iIndex) = Arg(iIndex)
                        Next
                    Case 10 '2 -> 02
                        byCL = 2
                        m_bAnsGetATQA = True
                        arrATQA(1) = Arg(2)
                        arrATQA(2) = Arg(3)
                        m_bAnsGetUID = True
                        arrUID(1) = Arg(1) - &HA0
                        For iIndex = 2 To 8
                            arrUID(iIndex) = Arg(iIndex + 2)
                        Next
                    Case 11 '3 -> 04
                        byCL = 3
                        m_bAnsGetUID = True
                        For iIndex = 1 To 11
                            arrUID(iIndex) = Arg(iIndex)
                        Next
                    Case 13 '3 -> 04
                        byCL = 3
                        m_bAnsGetATQA = True
                        arrATQA(1) = Arg(2)
                        arrATQA(2) = Arg(3)
                        m_bAnsGetUID = True
                        arrUID(1) = Arg(1) - &HA0
                        For iIndex = 2 To 11
                            arrUID(iIndex) = Arg(iIndex + 2)
                        Next
                    Case Else
                        Call AddInfoLine(">>> AnsGetUID: Corrupt UID")
                End Select

            Case 17 '&H91 Select
                ' The answer is stored only when it has exactly one argument. Otherwise the flag
                ' stays False and the waiter runs until it times out.
                If NA = 1 Then
                    m_iAnsSelectArg = Arg(1)
                    m_bAnsSelect = True
                End If

            Case 18 '&H92 Halt
                If NA = 1 Then
                    m_iAnsHaltArg = Arg(1)
                    m_bAnsHalt = True
                End If

            Case 32 '&HA0 WriteKey
                If NA = 1 Then
                    m_iAnsWriteKeyArg = Arg(1)
                    m_bAnsWriteKey = True
                End If

            Case 33 '&HA1 Login
                If NA = 1 Then
                    m_iAnsLoginArg = Arg(1)
                    m_bAnsLogin = True
                End If

            Case 34 '&HA2 Read
                ' The count and the flag are set even when the count is not 16, so whoever reads
                ' m_iAnsReadArg can tell a short or error answer from a full block.
                If NA = 16 Then
                    For iIndex = 1 To 16
                        arrBlock(iIndex) = Arg(iIndex)
                    Next
                End If
                m_iAnsReadArg = NA
                m_bAnsRead = True

            Case 35 '&HA3 Write
                If NA = 1 Then
                    m_iAnsWriteArg = Arg(1)
                    m_bAnsWrite = True
                End If

            Case 36 '&HA4 Increment
                If NA = 1 Then
                    m_iAnsIncrementArg = Arg(1)
                    m_bAnsIncrement = True
                End If

            Case 37 '&HA5 Decrement
                If NA = 1 Then
                    m_iAnsDecrementArg = Arg(1)
                    m_bAnsDecrement = True
                End If

            Case 38 '&HA6 BackUp
                If NA = 1 Then
                    m_iAnsBackUpArg = Arg(1)
                    m_bAnsBackUp = True
                End If


            Case 40 '&HA8 WriteRead
                If NA = 1 Then
                    m_iAnsWriteReadArg = Arg(1)
                    m_bAnsWriteRead = True
                End If

            Case 41 '&HA9 BackUpRead
                If NA = 1 Then
                    m_iAnsBackUpReadArg = Arg(1)
                    m_bAnsBackUpRead = True
                End If

            Case 42 '&HAA Restore
                If NA = 1 Then
                    m_iAnsRestoreArg = Arg(1)
                    m_bAnsRestore = True
                End If

            Case 90 '&HDA KPlus2 read
                ' Same rule as the Read answer, with KPLUS2_MAX_SIZE (48) bytes.
                If NA = KPLUS2_MAX_SIZE Then
                    For iIndex = 1 To KPLUS2_MAX_SIZE
                        arrBlock(iIndex) = Arg(iIndex)
                    Next
                End If
                m_iAnsReadArg = NA
                m_bAnsRead = True

            Case 91 '&HDB KPlus2 write
                If NA = 1 Then
                    m_iAnsWriteArg = Arg(1)
                    m_bAnsWrite = True
                End If

            Case 126 '&HFE FrameError
                'It is not necessary. We do this to have in the trace
                m_iSetCfgPar = 254
                m_iGetCfgPar = 254
                m_bFrameErr = True

            Case Else
                'Not exists OpC
                iRet = 4

        End Select

        OnRxGeneric = iRet

    End Function

    ''' <summary>
    ''' Waits up to MAX_TIMEOUT ticks for RebTrama to accept the next frame and returns that frame
    ''' as hex (opcode, count and arguments), or an empty string on timeout. The flag is cleared
    ''' afterwards so that a late frame is not stored.
    ''' </summary>
    Public Function SendTrama_EspResp(ByVal sTrama As String) As String

        Dim iRet As Short

        SendTrama_EspResp = ""


        If iRet = 0 Then

            m_bGetAnswer = True
            m_iTimeOut = MAX_TIMEOUT
            While m_bGetAnswer = True And m_iTimeOut > 0
                'Handle pending windows msgs
                System.Windows.Forms.Application.DoEvents()
                'Waiting for completion
            End While
            If m_bGetAnswer = False Then
                SendTrama_EspResp = m_sGetAnswer
            End If
            m_bGetAnswer = False

        End If

    End Function

    Private Function IniTipPas() As Boolean

        m_iTipPas = PAS_TRANSP

    End Function

    Delegate Sub AddInfoLine_CallBack(ByRef strLine As String)
    ''' <summary>
    ''' Can be called from the timer's thread pool thread as well as from the UI. When it runs off
    ''' the UI thread, it calls itself again through Invoke, which waits until the UI thread has
    ''' added the line.
    ''' </summary>
    Public Sub AddInfoLine(ByRef strLine As String)

        If Me Is Nothing Then Exit Sub

        'InvokeRequired required compares the thread ID of the
        'calling thread to the thread ID of the creating thread.
        'If these threads are different, it returns true.

        If listInfo.InvokeRequired Then
            Dim d As New AddInfoLine_CallBack(AddressOf AddInfoLine)
            Me.Invoke(d, New Object() {strLine})
        Else
            AddLine(strLine)
            Call EnableButtons()

            ' Only a card line puts the number here: ">>> " (4) plus "Tarjeta: " (9) is 13
            ' characters, so the eight hex digits start at 14. Other lines leave num_tarjeta and
            ' captura as they are.
            If Mid(strLine, 1, 13) = ">>> Tarjeta: " Then
                num_tarjeta.Text = Mid(strLine, 14, 8)
                captura = num_tarjeta.Text
            End If

        End If


    End Sub

    ''' <summary>
    ''' Splits the text on CrLf and adds each piece as its own list item, moving the selection
    ''' forward by one for each item so the newest line is selected. "A" &amp; vbCrLf &amp; "B" adds
    ''' "A" and then "B"; an empty string or a trailing CrLf adds an empty item.
    ''' </summary>
    Public Sub AddLine(ByVal sLine As String)

        Dim iCrLf As Integer

        iCrLf = 1
        Dim offset As Integer = 1

        Do
            iCrLf = InStr(offset, sLine, vbCrLf)
            ' offset jumps past the two CrLf characters so that the next search starts on the
            ' following line.
            If iCrLf <> 0 Then
                listInfo.Items.Add(Mid(sLine, offset, iCrLf - offset))
                listInfo.SelectedIndex = listInfo.SelectedIndex + 1
                offset = iCrLf + 2
            End If
        Loop While iCrLf <> 0
        listInfo.Items.Add(Mid(sLine, offset))
        listInfo.SelectedIndex = listInfo.SelectedIndex + 1

    End Sub

    ''' <summary>
    ''' For example, "ClosePort:" with &amp;HFF gives "ClosePort: ERROR( 255)", because Str puts a
    ''' leading space before positive numbers.
    ''' </summary>
    Private Sub SetStatus(ByRef sText As String, ByRef iVal As Byte)

        Dim sLinea As String

        If iVal = 0 Then
            sLinea = sText + " OK"
        Else
            sLinea = sText + " ERROR(" + Str(iVal) + ")"
        End If
        Call AddInfoLine(sLinea)
        Call EnableButtons()

    End Sub

    ''' <summary>
    ''' Adds the bytes of a hex string modulo 256 and returns two uppercase hex digits, padded with
    ''' a leading "0". Bytes 91, 01 and 01 sum to &amp;H93 and give "93"; bytes F0 and 20 sum to
    ''' 272, which becomes 16 and gives "10".
    ''' </summary>
    Private Function CalcCRC(ByRef sTrama As String) As String

        Dim iCRC As Short
        Dim indice As Short

        iCRC = 0
        For indice = 1 To Len(sTrama) Step 2
            iCRC = (iCRC + CShort(Val("&H" & Mid(sTrama, indice, 2)))) Mod 256
        Next indice
        CalcCRC = Microsoft.VisualBasic.Right("00" + Hex(iCRC), 2)

    End Function

    ''' <summary>
    ''' Stores the flag that EnableButtons reads and applies it at once.
    ''' </summary>
    Private Sub SetEnableButtons(ByVal bEnBut As Boolean)

        m_bEnableButtons = bEnBut
        Call EnableButtons()

    End Sub

    Private Sub EnableButtons()

        Dim bBM As Boolean
        Dim bRD As Boolean
        Dim bPortCOM As Boolean
        Dim bPortTCP As Boolean
        Dim bPortClosed As Boolean

        If m_bEnableButtons = False Then
            bPortClosed = False
            bPortCOM = False
            bPortTCP = False
            bRD = False
            bBM = False
        Else


            If m_iPortType = PORT_NONE Then
                bBM = False
                'Port opened or closed
                bRD = False
                bPortClosed = True
                bPortCOM = False
                bPortTCP = False


            Else
                'Port opened or closed
                bRD = m_bSetUpRD
                bBM = m_bSetUpBM
                bPortClosed = False
                bPortCOM = False
                bPortTCP = True

            End If


        End If

        cmdOpenCOM.Enabled = True

        cmdCloseCOM.Enabled = True



    End Sub

    ''' <summary>
    ''' Each 100 ms tick lowers the shared wait countdown. Under m_oRxLock it then either counts
    ''' down the frame timer or, once that timer is 0, writes any leftover characters as a raw
    ''' "&gt;&gt;&gt; " trace line and empties the buffer.
    ''' </summary>
    Private Sub m_oTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles m_oTimer.Elapsed

        Dim sText As String

        If m_iTimeOut > 0 Then
            m_iTimeOut = m_iTimeOut - 1
        End If

        SyncLock m_oRxLock
            If m_ucKP2_Timeout <> 0 Then
                m_ucKP2_Timeout = m_ucKP2_Timeout - 1
            Else
                If m_sDataCom <> "" Then
                    sText = ">>> " + m_sDataCom
                    Call AddInfoLine(sText)
                End If
                m_sDataCom = ""
            End If
        End SyncLock


    End Sub

    ''' <summary>
    ''' An unset entry is Nothing, which VB compares equal to "", and the language handlers rely on
    ''' this. m_iNumIdioma must be 1 to 7, or the row index is out of range.
    ''' </summary>
    Public Function GetMis(ByRef iNumMis As Short) As String

        GetMis = m_sMisApli(m_iNumIdioma - 1, iNumMis)

    End Function

    ''' <summary>
    ''' Tries language row 0 and keeps the previous language if message 1 of that row is empty, then
    ''' reapplies the texts. LoadMis fills rows from 0 starting at MisI07 and counting down, so
    ''' button N picks the Nth file found, not MisI0N. With only MisI07 and MisI03 present, row 0 is
    ''' MisI07 and row 1 is MisI03.
    ''' </summary>
    Private Sub cIdioma01_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 1
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    ''' <summary>
    ''' Same as cIdioma01_Click, for row 1.
    ''' </summary>
    Private Sub cIdioma02_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 2
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    Private Sub cIdioma03_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 3
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    Private Sub cIdioma04_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 4
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    Private Sub cIdioma05_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 5
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    Private Sub cIdioma06_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 6
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    Private Sub cIdioma07_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iOldLang As Integer

        iOldLang = m_iNumIdioma
        m_iNumIdioma = 7
        If GetMis(1) = "" Then
            m_iNumIdioma = iOldLang
        End If
        IniMis()
    End Sub

    ''' <summary>
    ''' Loads up to seven language files into m_sMisApli and then picks a language from the UI
    ''' culture.
    ''' </summary>
    Private Sub LoadMis()

        Dim iLang As Short
        Dim iNumLang As Short
        Dim iNum As Short
        Dim lGetFile As Short
        Dim sTempMis As String
        Dim sTempContMis As String
        Dim sLinea As String
        Dim directorio As String
        Dim nom_arch As String
        Dim nom_arch_bmp As String

        iNumLang = 0
        directorio = My.Application.Info.DirectoryPath
        ' A root directory such as "C:\" already ends in a backslash, and longer paths do not, so
        ' the backslash is added only to the longer ones.
        If Len(directorio) > 3 Then
            directorio = directorio & "\"
        End If
        For iLang = MAX_IDIOMA To 1 Step -1

            'Obtain a free file
            lGetFile = FreeFile()
            nom_arch = "MisI0" & LTrim(Str(iLang)) & ".dat"
            nom_arch_bmp = "MisI0" & LTrim(Str(iLang)) & ".bmp"
            iNum = 1
            ' A language counts only if both its .dat and its .bmp file exist. Dir returns the
            ' file name when the file is found, so the equality test fails on "".
            If nom_arch = Dir(directorio & nom_arch, FileAttribute.Normal) And nom_arch_bmp = Dir(directorio & nom_arch_bmp, FileAttribute.Normal) Then
                'Obre l'arxiu
                FileOpen(lGetFile, directorio & nom_arch, OpenMode.Input)
                ' Message numbers run from 1 to MAX_NUM_MIS - 1. Any further lines in the file are
                ' not read.
                Do While Not EOF(lGetFile) And iNum < MAX_NUM_MIS
                    'Inicialitza la línea
                    sLinea = LineInput(lGetFile)
                    ' A line that ends in "~" continues on the next line, and every "~" then
                    ' becomes a line break. "Line one~" followed by "line two" is stored as "Line
                    ' one", a newline, then "line two".
                    Do While Microsoft.VisualBasic.Right(sLinea, 1) = "~"
                        sTempContMis = LineInput(lGetFile)
                        sLinea = sLinea & sTempContMis
                    Loop
                    m_sMisApli(iNumLang, iNum) = Replace(sLinea, "~", vbNewLine)
                    iNum = iNum + 1
                Loop
                FileClose(lGetFile)
                iNumLang = iNumLang + 1
            End If
        Next iLang
        ' Without files, language 1 is chosen and every message is empty. With files, message 2 of
        ' each row is compared with the first two letters of the UI culture, such as "es" from
        ' "es-ES". If nothing matches, the loop ends on language 1; an empty culture prefix picks
        ' the last row loaded.
        If iNumLang = 0 Then
            m_iNumIdioma = 1
        Else
            sTempMis = System.Threading.Thread.CurrentThread.CurrentUICulture.ToString
            sTempMis = Mid(sTempMis, 1, 2)
            If sTempMis <> "" Then
                For iLang = MAX_IDIOMA To 1 Step -1
                    m_iNumIdioma = iLang
                    If GetMis(2) = sTempMis Then Exit For
                Next iLang
            Else
                m_iNumIdioma = iNumLang
            End If
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Applies the title, two button texts and a tooltip from the current language. Message 100 is
    ''' INI_MIS_CMD + 5.
    ''' </summary>
    Private Sub IniMis()

        Me.Text = GetMis(3)
        cmdOpenCOM.Text = GetMis(INI_MIS_CMD)
        cmdCloseCOM.Text = GetMis(100)

        m_oToolTip.SetToolTip(Me.cmdOpenCOM, GetMis(INI_MIS_TIP_CMD))


    End Sub

    ''' <summary>
    ''' Fills the box with 40 entries, "Sector 0" to "Sector 39". The local bySecNum hides the field
    ''' of the same name.
    ''' </summary>
    Private Sub IniSelSector(ByVal cControl As System.Windows.Forms.ComboBox)

        Dim iLoop As Byte
        Dim bySecNum As Byte

        bySecNum = 39


        cControl.Items.Clear()
        For iLoop = 0 To bySecNum
            cControl.Items.Add("Sector " & iLoop)
        Next

    End Sub

    ''' <summary>
    ''' Reads the number after "Sector". Mid from character 7 gives " 12" for "Sector 12", and Val
    ''' turns that into 12. Empty or non-numeric text gives 0.
    ''' </summary>
    Private Function GetSector(ByVal cControl As System.Windows.Forms.ComboBox) As Byte

        GetSector = CByte(Val(Mid(cControl.Text, 7)))

    End Function

    ''' <summary>
    ''' Sectors 0 to 31 list blocks 0 to 3, and sectors 32 and above list blocks 0 to 15.
    ''' </summary>
    Private Sub IniSelBlock(ByVal cControl As System.Windows.Forms.ComboBox, ByVal iNumSector As Byte)

        Dim iLoop As Byte
        Dim byNumBlock As Byte

        byNumBlock = 3
        If iNumSector > 31 Then
            byNumBlock = 15
        End If
        cControl.Items.Clear()
        For iLoop = 0 To byNumBlock
            cControl.Items.Add("Block " & iLoop)
        Next

    End Sub

    ''' <summary>
    ''' Mid from character 6 gives " 3" for "Block 3", and Val turns that into 3. Empty text gives
    ''' 0.
    ''' </summary>
    Private Function GetBlock(ByVal cControl As System.Windows.Forms.ComboBox) As Byte

        GetBlock = CByte(Val(Mid(cControl.Text, 6)))

    End Function

    Private Sub cSelMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EnableButtons()

    End Sub



    ''' <summary>
    ''' When the code field loses focus, a non-empty code is looked up with consultar_Persona for
    ''' gnINSTALACION and ok_btn is enabled. An empty code disables ok_btn and shows a warning. Any
    ''' exception shows the code and installation and clears both fields.
    ''' </summary>
    Private Sub cod_usuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cod_usuario.Leave


        Try

            If cod_usuario.Text <> "" Then

                nombre_usuario.Text = consultar_Persona(cod_usuario.Text, gnINSTALACION)

                If IsNothing(nombre_usuario.Text) = True Then

                    cod_usuario.Text = ""
                Else

                    ok_btn.Enabled = True

                End If


            Else

                ok_btn.Enabled = False
                nombre_usuario.Text = ""
                MsgBox("No puede estar vacio")
                cod_usuario.Text = ""
                nombre_usuario.Text = ""

            End If

        Catch ex As Exception

            MsgBox("Error en la consulta " & cod_usuario.Text & " " & gnINSTALACION.ToString)
            cod_usuario.Text = ""
            nombre_usuario.Text = ""

        End Try


    End Sub

    ''' <summary>
    ''' Needs both a user code and a card number. Comprobar_Abonado and Comprobar_tarjeta decide
    ''' which warning to show. After confirmation, if Comprobar_tarjeta is True the card is first
    ''' released with borrar_codtarjeta, and it is saved only if that call returns an empty string
    ''' after Trim; otherwise its text is shown and the fields are kept. Cancel clears the fields,
    ''' and a completed save clears them and shows a confirmation.
    ''' </summary>
    Private Sub ok_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_btn.Click

        Dim abonado As String = ""
        Dim nueva_tarjeta As String = ""

        Dim respuesta As String = ""

        ' codigo_textbox is set before validation, so it holds the code even when the save is
        ' refused.
        codigo_textbox = cod_usuario.Text
        Dim confirmacion As Integer
        'Validacion


        If cod_usuario.Text = "" Then
            MsgBox("El campo no puede estar vacio")
            cod_usuario.Select()
        ElseIf num_tarjeta.Text = "" Then
            MsgBox("El campo no puede estar vacio")
            num_tarjeta.Select()
        Else

            nueva_tarjeta = num_tarjeta.Text
            abonado = cod_usuario.Text

            If Comprobar_Abonado(abonado) = True Then

                confirmacion = MessageBox.Show("El abonado con número de sócio " + abonado + " ya tiene un llavero asignado, ¿Desea continuar con la operación?", "¡Atención!", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

                If confirmacion = DialogResult.Cancel Then

                    num_tarjeta.Text = ""
                    cod_usuario.Text = ""
                    nombre_usuario.Text = ""
                    MsgBox("Operación cancelada", , "Operacion")
                    Exit Sub

                Else
                    If Comprobar_tarjeta(nueva_tarjeta, gnINSTALACION, abonado) = True Then

                        respuesta = Trim(borrar_codtarjeta(nueva_tarjeta))
                        If respuesta = "" Then

                            actualizar_cod_tarjeta(abonado, gnINSTALACION, nueva_tarjeta)

                        Else

                            MessageBox.Show(respuesta)
                            Exit Sub

                        End If


                    Else


                        actualizar_cod_tarjeta(abonado, gnINSTALACION, nueva_tarjeta)

                    End If

                End If


            Else

                If Comprobar_tarjeta(nueva_tarjeta, gnINSTALACION, abonado) = True Then

                    confirmacion = MessageBox.Show("La tarjeta " + nueva_tarjeta + " ya tiene un socio asignado, ¿Desea continuar con la operación?", "¡Atención!", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

                    If confirmacion = DialogResult.Cancel Then

                        num_tarjeta.Text = ""
                        cod_usuario.Text = ""
                        nombre_usuario.Text = ""
                        MsgBox("Operación cancelada", , "Operacion")
                        Exit Sub

                    Else
                        respuesta = Trim(borrar_codtarjeta(nueva_tarjeta))
                        If respuesta = "" Then

                            actualizar_cod_tarjeta(abonado, gnINSTALACION, nueva_tarjeta)

                        Else

                            MessageBox.Show(respuesta)
                            Exit Sub

                        End If

                    End If
                Else


                    actualizar_cod_tarjeta(abonado, gnINSTALACION, nueva_tarjeta)

                End If

            End If

            num_tarjeta.Text = ""
            cod_usuario.Text = ""
            nombre_usuario.Text = ""

            MsgBox("Registro actualizado correctamente")

        End If

    End Sub

    ''' <summary>
    ''' Any dock change of the name field clears its text.
    ''' </summary>
    Private Sub nombre_usuario_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nombre_usuario.DockChanged

        nombre_usuario.Text = ""

    End Sub

    Private Sub cod_usuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cod_usuario.TextChanged


    End Sub


    ''' <summary>
    ''' Shows the name that Nombre_Instalacion returns for gnINSTALACION.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox(Nombre_Instalacion(gnINSTALACION))
    End Sub
End Class
