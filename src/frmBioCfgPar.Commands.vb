' Drives a parameter configuration form that reads, writes and resets device settings through one
' of two drivers held by frmDemo, chosen by its m_bUseBioNet flag. Each read handler blanks its
' display, sends one request per parameter, then polls with DoEvents until a reply field on
' frmDemo becomes nonzero or m_iTimeOut, counted down by a 100 ms timer, reaches zero. Load must
' create and start that timer before any read runs, or the wait loops could never time out. The
' numbered Set buttons each forward their index to SetCfg, and closing the form stops the timer
' and shows frmDemo again.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmBioCfgPar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in the class can attach to them; the numeric suffixes
    ''' follow the parameter numbering used by the read and set handlers.
    ''' </summary>
    Public WithEvents eParCfgNet_13 As System.Windows.Forms.TextBox
    Public WithEvents eParCfgNet_14 As System.Windows.Forms.TextBox
    Public WithEvents eParCfgNet_15 As System.Windows.Forms.TextBox
    Public WithEvents eParCfgNet_16 As System.Windows.Forms.TextBox
    Public WithEvents eParCfgNet_17 As System.Windows.Forms.TextBox
    Public WithEvents eParCfgNet_18 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfgNet_1 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_2 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_3 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_4 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_5 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_6 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_7 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_8 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_9 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_10 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_11 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_12 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_13 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_14 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_15 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_16 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_17 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfgNet_18 As System.Windows.Forms.Button
    Public WithEvents cmdGetCfgNet As System.Windows.Forms.Button
    Public WithEvents cmdFacCfgNet As System.Windows.Forms.Button
    Public WithEvents cmdApplyCfg As System.Windows.Forms.Button

    ''' <summary>
    ''' Order matters here: frmDemo is assigned first because every later step reads its fields, and
    ''' the timer is running before the automatic reads so their wait loops can expire.
    ''' </summary>
    Private Sub frmBioCfgPar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '=========================================================
        frmDemo = My.Forms.frmDemoCALRAZO
        '=========================================================
        ' se coloca esta propiedad para que el timer se active antes de 2 seg (el valor por defecto)
        '---------------------------------------------------------
        m_oTimer = New System.Timers.Timer
        ' Interval is in milliseconds, so each tick is 100 ms and the countdown of 20 used by the
        ' wait loops gives about 2 seconds.
        m_oTimer.Interval = 100
        m_oTimer.Enabled = True
        '=========================================================
        m_oToolTip = New ToolTip
        ' The tooltip stays up for 32 seconds, appears 10 ms after hovering, shows even when the
        ' form is not active, and reappears with no delay when moving between controls.
        m_oToolTip.AutoPopDelay = 32000
        m_oToolTip.InitialDelay = 10
        m_oToolTip.ShowAlways = True
        m_oToolTip.ReshowDelay = 0
        '=========================================================
        m_bEnableButtons = True
        EnableButtons()
        '=========================================================
        If frmDemo.m_bSetUpBM Then
            ' The reads reuse the button handlers and run only when m_bSetUpBM is set on frmDemo;
            ' the device table is read before the network table.
            cmdGetCfg.PerformClick()
            cmdGetCfgNet.PerformClick()
        End If
        '=========================================================
        Call IniMis()
        ' EnableButtons is called again after IniMis, so whatever IniMis changes is followed by a
        ' fresh button update.
        EnableButtons()
    End Sub
    ''' <summary>
    ''' The timer is disabled before the reference is dropped so no further Elapsed events arrive
    ''' for a closed form, and frmDemo is made visible again.
    ''' </summary>
    Private Sub frmBioCfgPar_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '*********************************************************
        ' 06-01-2009 : se añade esta linea ya que da error a veces 
        '---------------------------------------------------------
        If m_oTimer.Enabled Then m_oTimer.Enabled = False
        m_oTimer = Nothing
        '---------------------------------------------------------
        m_oToolTip = Nothing
        '*********************************************************
        frmDemo.Visible = True
        '---------------------------------------------------------
    End Sub
    ''' <summary>
    ''' With no SynchronizingObject set, this runs on a thread-pool thread and only touches the
    ''' counter. It counts m_iTimeOut down and stops at zero, which the wait loops treat as expiry;
    ''' it is not re-armed here, so each loop must reset it to 20 first.
    ''' </summary>
    Private Sub m_oTimer_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles m_oTimer.Elapsed
        If m_iTimeOut <> 0 Then
            m_iTimeOut -= 1
        End If
    End Sub
    ''' <summary>
    ''' Shows the firmware version, then reads parameters 1 to NUM_PAR_CFG one at a time and shows
    ''' each as a hex value. BioIP_0 and BioIP_1 are passed to the driver at their default of 0. The
    ''' first failed request or unmatched reply shows an error and ends the read.
    ''' </summary>
    Private Sub cmdGetCfg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetCfg.Click
        Dim ret As Byte
        Dim BioIP_0 As Byte
        Dim BioIP_1 As Byte
        Dim iParam As Short
        Dim sVal As String
        '---------------------------------------------------------
        SetEnableButtons(False)
        '---------------------------------------------------------
        lInfoEquip.Text = "----"
        ' All MAX_PAR_CFG slots are blanked but only NUM_PAR_CFG are read, so any slots above
        ' NUM_PAR_CFG keep showing "----".
        For iParam = 1 To MAX_PAR_CFG
            ShowParCfg(CByte(iParam), "----")
        Next iParam
        '---------------------------------------------------------
        frmDemo.m_iGetConfigParam = 0
        frmDemo.m_sFWVersion = ""
        If frmDemo.m_bUseBioNet Then
            ret = frmDemo.BioNET.GetFirmwareVersion3()
        Else
            ret = frmDemo.BioKSP.GetFirmwareVersion3(BioIP_0, BioIP_1)
        End If
        ' Waits only when the request was sent (ret 0), and exits when the version string is
        ' non-empty, m_iGetConfigParam is nonzero or m_iTimeOut runs out. DoEvents keeps messages
        ' flowing so those values can change while waiting.
        m_iTimeOut = 20
        Do While (ret = 0) And (frmDemo.m_sFWVersion = "") And (frmDemo.m_iGetConfigParam = 0) And (m_iTimeOut <> 0)
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        Loop
        ' The label is built even when the wait timed out, in which case ConvVerFW receives the
        ' empty version string.
        lInfoEquip.Text = ConvVerFW(frmDemo.m_sFWVersion) & " - ver. " & frmDemo.m_sFWVersion
        '---------------------------------------------------------
        For iParam = 1 To NUM_PAR_CFG
            ' Cleared before every request so the wait loop blocks until the reply for this
            ' parameter arrives or m_iTimeOut runs out.
            frmDemo.m_iGetConfigParam = 0
            If frmDemo.m_bUseBioNet Then
                ret = frmDemo.BioNET.GetConfig(CByte(iParam))
            Else
                ret = frmDemo.BioKSP.GetConfig(BioIP_0, BioIP_1, CByte(iParam))
            End If
            ' Str adds a leading space for positive numbers, so parameter 3 with ret 0 shows
            ' "GetConfig[ 3]: 0".
            SetTextStatus("GetConfig[" & Str(iParam) & "]: " & ret)
            If ret = 0 Then

                m_iTimeOut = 20
                Do While (frmDemo.m_iGetConfigParam = 0) And (m_iTimeOut <> 0)
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(1)
                Loop

                ' The reply must name the parameter just requested; a timeout leaves it at 0 and a
                ' reply for another parameter also fails, both jumping to the shared error path.
                If frmDemo.m_iGetConfigParam <> iParam Then GoTo ErrOnGetCfg

                ' The value is shown with the "&H" prefix in front of Hex2's text.
                sVal = "&H" & Hex2(frmDemo.m_iGetConfigVal)
                ShowParCfg(CByte(iParam), sVal)

            Else
' Reached both when the driver returns a nonzero ret and through the GoTo above when the reply
' does not match.
ErrOnGetCfg:
                MsgBox(frmDemo.GetMis(INI_MIS_ERR), MsgBoxStyle.Critical)
                '--------------------------------------------------------- 23-09-2009 : se sale si hay un error
                SetEnableButtons(True)
                ' Buttons are re-enabled before leaving so a failure never leaves the form locked;
                ' parameters after the failed one keep showing "----".
                Exit Sub
            End If
        Next iParam
        '=========================================================
        SetEnableButtons(True)
        '---------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Asks for confirmation using the button's own caption as the prompt, then sends FactoryConfig
    ''' with argument 0. No reply is awaited; only the driver's return code reaches the status line.
    ''' </summary>
    Private Sub cmdFacCfg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFacCfg.Click
        Dim ret As Byte
        Dim BioIP_0 As Byte
        Dim BioIP_1 As Byte
        '---------------------------------------------------------
        If MsgBox(cmdFacCfg.Text, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        '----------------------------------
        If Not frmDemo.m_bUseBioNet Then
            ret = frmDemo.BioKSP.FactoryConfig(BioIP_0, BioIP_1, 0)
        Else
            ret = frmDemo.BioNET.FactoryConfig(0)
        End If
        SetTextStatus("FactoryConfig(0): " & ret)
        '---------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Same confirmation and call as the device reset, but with argument 1, and again only the
    ''' return code is shown.
    ''' </summary>
    Private Sub cmdFacCfgNet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFacCfgNet.Click
        Dim ret As Byte
        Dim BioIP_0 As Byte
        Dim BioIP_1 As Byte
        '---------------------------------------------------------
        If MsgBox(cmdFacCfgNet.Text, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        '----------------------------------
        If frmDemo.m_bUseBioNet Then
            ret = frmDemo.BioNET.FactoryConfig(1)
        Else
            ret = frmDemo.BioKSP.FactoryConfig(BioIP_0, BioIP_1, 1)
        End If
        SetTextStatus("FactoryConfig(1): " & ret)
        '---------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Sends ApplyConfig with no confirmation and no wait for a reply; the return code is the only
    ''' feedback.
    ''' </summary>
    Private Sub cmdApplyCfg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyCfg.Click
        Dim ret As Byte
        Dim BioIP_0 As Byte
        Dim BioIP_1 As Byte
        '---------------------------------------------------------
        If Not frmDemo.m_bUseBioNet Then
            ret = frmDemo.BioKSP.ApplyConfig(BioIP_0, BioIP_1)
        Else
            ret = frmDemo.BioNET.ApplyConfig()
        End If
        SetTextStatus("ApplyConfig: " & ret)
        '---------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Reads network parameters 1 to NUM_PAR_NET using the same request, wait and compare pattern
    ''' as the device read, but the number sent to the driver differs from the display slot for two
    ''' entries.
    ''' </summary>
    Private Sub cmdGetCfgNet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetCfgNet.Click
        Dim ret As Byte
        Dim BioIP_0 As Byte
        Dim BioIP_1 As Byte

        Dim iParam As Short
        Dim iParamBMnet As Byte
        Dim b(6) As Byte
        '---------------------------------------------------------
        SetEnableButtons(False)
        ' As in the device read, slots between NUM_PAR_NET and MAX_PAR_NET stay blank because only
        ' the first NUM_PAR_NET are requested.
        For iParam = 1 To MAX_PAR_NET
            ShowParNet(CByte(iParam), "----")
        Next iParam

        For iParam = 1 To NUM_PAR_NET
            frmDemo.m_iGetConfigNetParam = 0
            ' The loop index is translated before sending: 17 becomes 30 and 18 becomes 31, and
            ' every other index is sent unchanged. For example, index 5 requests 5 and index 17
            ' requests 30, while the display below still uses the untranslated index.
            iParamBMnet = iParam
            If iParamBMnet = 17 Then iParamBMnet = 30
            If iParamBMnet = 18 Then iParamBMnet = 31
            If Not frmDemo.m_bUseBioNet Then
                ret = frmDemo.BioKSP.GetConfigNet(BioIP_0, BioIP_1, iParamBMnet)
            Else
                ret = frmDemo.BioNET.GetConfigNet(iParamBMnet)
            End If
            ' The status line shows the translated number, so index 18 appears as "GetConfigNet[
            ' 31]".
            SetTextStatus("GetConfigNet[" & Str(iParamBMnet) & "]: " & ret)
            If ret = 0 Then

                ' Same wait as the device read: it ends when m_iGetConfigNetParam turns nonzero
                ' or m_iTimeOut runs out.
                m_iTimeOut = 20
                ' As in the device read, the wait ends when m_iGetConfigNetParam turns nonzero or
                ' when m_iTimeOut reaches zero.
                Do While (frmDemo.m_iGetConfigNetParam = 0) And (m_iTimeOut <> 0)
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(1)
                Loop

                ' The reply is compared with the translated number, not with the loop index.
                If frmDemo.m_iGetConfigNetParam <> iParamBMnet Then
                    '------------------------------------------------------------------------------------------
                    If (frmDemo.m_iGetConfigNetParam = 254) And ((iParamBMnet = 14) Or (iParamBMnet = 16) Or (iParamBMnet = 30) Or (iParamBMnet = 31)) Then
                        ShowParNet(CByte(iParam), "--")
                    Else
                        GoTo ErrOnGetNetCfg
                    End If
                Else
                    ' RTrim removes trailing spaces from the returned text before it is shown.
                    ShowParNet(CByte(iParam), RTrim(frmDemo.m_sGetConfigNetVal))
                End If
            Else
ErrOnGetNetCfg:
                ' Shares the device read's exit steps, but its message comes from entry 481 of
                ' GetMis instead of INI_MIS_ERR.
                MsgBox(frmDemo.GetMis(481), MsgBoxStyle.Critical)
                '--------------------------------------------------------- 23-09-2009 : se sale si hay un error
                SetEnableButtons(True)
                Exit Sub
            End If
        Next iParam
        SetEnableButtons(True)
        '---------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Each numbered Set button handler passes its own index to SetCfg, covering indices 1 to 29 in
    ''' order; none of them checks the driver choice itself.
    ''' </summary>
    Private Sub cmdSetCfg_01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_01.Click
        Call SetCfg(1)
    End Sub
    Private Sub cmdSetCfg_02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_02.Click
        Call SetCfg(2)
    End Sub
    Private Sub cmdSetCfg_03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_03.Click
        Call SetCfg(3)
    End Sub
    Private Sub cmdSetCfg_04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_04.Click
        Call SetCfg(4)
    End Sub
    Private Sub cmdSetCfg_05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_05.Click
        Call SetCfg(5)
    End Sub
    Private Sub cmdSetCfg_06_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_06.Click
        Call SetCfg(6)
    End Sub
    Private Sub cmdSetCfg_07_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_07.Click
        Call SetCfg(7)
    End Sub
    Private Sub cmdSetCfg_08_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_08.Click
        Call SetCfg(8)
    End Sub
    Private Sub cmdSetCfg_09_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_09.Click
        Call SetCfg(9)
    End Sub
    Private Sub cmdSetCfg_10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_10.Click
        Call SetCfg(10)
    End Sub

    Private Sub cmdSetCfg_11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_11.Click
        Call SetCfg(11)
    End Sub

    Private Sub cmdSetCfg_12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_12.Click
        Call SetCfg(12)
    End Sub

    Private Sub cmdSetCfg_13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_13.Click
        Call SetCfg(13)
    End Sub

    Private Sub cmdSetCfg_14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_14.Click
        Call SetCfg(14)
    End Sub

    Private Sub cmdSetCfg_15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_15.Click
        Call SetCfg(15)
    End Sub

    Private Sub cmdSetCfg_16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_16.Click
        Call SetCfg(16)
    End Sub

    Private Sub cmdSetCfg_17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_17.Click
        Call SetCfg(17)
    End Sub

    Private Sub cmdSetCfg_18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_18.Click
        Call SetCfg(18)
    End Sub


    Private Sub cmdSetCfg_19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_19.Click
        Call SetCfg(19)
    End Sub

    Private Sub cmdSetCfg_20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_20.Click
        Call SetCfg(20)
    End Sub

    Private Sub cmdSetCfg_21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_21.Click
        Call SetCfg(21)
    End Sub

    Private Sub cmdSetCfg_22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_22.Click
        Call SetCfg(22)
    End Sub

    Private Sub cmdSetCfg_23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_23.Click
        Call SetCfg(23)
    End Sub
    Private Sub cmdSetCfg_24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_24.Click
        Call SetCfg(24)
    End Sub

    Private Sub cmdSetCfg_25_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_25.Click
        Call SetCfg(25)
    End Sub
    Private Sub cmdSetCfg_26_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_26.Click
        Call SetCfg(26)
    End Sub
    Private Sub cmdSetCfg_27_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_27.Click
        Call SetCfg(27)
    End Sub

    Private Sub cmdSetCfg_28_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_28.Click
        Call SetCfg(28)
    End Sub

    ''' <summary>
    ''' This is the last numbered handler. A new parameter button needs its own handler that passes
    ''' its index the same way.
    ''' </summary>
    Private Sub cmdSetCfg_29_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_29.Click
        Call SetCfg(29)
    End Sub

End Class
