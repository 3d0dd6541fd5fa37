' Provides a form that reads, edits and writes 30 one-byte configuration parameters and programs a
' flash region from an S19 file, using the main form frmDemo for every device exchange. Parameter
' reads and writes clear a result field on frmDemo, then pump messages until frmDemo fills it in
' or a 100 ms timer counts m_iTimeOut down to zero. Each edit box turns red when its text differs
' from m_iValCfg, the last value the device confirmed. Programming chains erase, write and verify,
' and each step runs only if the one before returned 0. The record at INI_FLASH2 is held in
' m_sCapData and written and verified last. Flash frames go through frmDemo.SendTrama_EspResp and
' are reported with SetStatus, and buttons stay disabled while an exchange runs.
Imports KNet

Partial Class frmCALRAZOCfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grabar and Verificar send only records that start strictly above INI_FLASH2 and whose start
    ''' plus data length is at most FIN_FLASH2. A record that starts exactly at INI_FLASH2 is kept
    ''' in m_sCapData instead.
    ''' </summary>
    Private Const INI_FLASH2 As Integer = &H1900
    Private Const FIN_FLASH2 As Integer = &H8DFF

    ''' <summary>
    ''' Four hex digits sent by LeerRef. &amp;H1910 is 16 past &amp;H1900, so two 16-byte reads
    ''' cover the first 32 bytes from INI_FLASH2.
    ''' </summary>
    Private Const INFO_PER1 As String = "1900"
    Private Const INFO_PER2 As String = "1910"

    Private Const INI_MIS_LABEL As Integer = 285
    Private Const INI_MIS_FRAME As Integer = 300
    Private Const INI_MIS_TAB As Integer = 310
    Private Const INI_MIS_CMD As Integer = 315
    ''' <summary>
    ''' Passed to frmDemo.GetMis for the message shown when reading a parameter fails.
    ''' </summary>
    Private Const INI_MIS_ERR As Integer = 335
    Private Const INI_MIS_TIP_CMD As Integer = 345
    Private Const INI_MIS_TIP_EDIT As Integer = 365
    Private Const INI_MIS_PAR As Integer = 375
    Private Const INI_MIS_TIP_PAR As Integer = 405

    Private m_bEnButtons As Boolean

    Private frmDemo As frmDemoCALRAZO

    ''' <summary>
    ''' Countdown shared by the wait loops and m_oTimer_Elapsed. Each 100 ms tick lowers it by one,
    ''' so a value of 10 gives a wait of about one second.
    ''' </summary>
    Private m_iTimeOut As Short

    ''' <summary>
    ''' Data of the file record at INI_FLASH2. Grabar and Verificar fill it, and GrabarCap and
    ''' VerificarCap send it last. An empty string means there is nothing to send.
    ''' </summary>
    Private m_sCapData As String
    ''' <summary>
    ''' Path of the S19 file chosen in cProgramar_Click, or an empty string when the dialog was
    ''' cancelled.
    ''' </summary>
    Private m_sPerFile As String
    ''' <summary>
    ''' Last value the device confirmed for each parameter, indexed by box number 1 to 30. RefDifCfg
    ''' compares the box text against it.
    ''' </summary>
    Private m_iValCfg() As Integer

    Private m_oToolTip As System.Windows.Forms.ToolTip
    Private WithEvents m_oTimer As System.Timers.Timer

    ''' <summary>
    ''' Starts the 100 ms timeout timer and the tooltip before anything waits on m_iTimeOut. When
    ''' frmDemo.m_bSetUpRD is set, it reads the parameters, the RF configuration and the stored info
    ''' block. Buttons are enabled at the end in every case.
    ''' </summary>
    Private Sub frmCALRAZOCfg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        frmDemo = My.Forms.frmDemoCALRAZO

        m_oTimer = New System.Timers.Timer()
        m_oTimer.Interval = 100.0R
        m_oTimer.Enabled = True

        m_oToolTip = New System.Windows.Forms.ToolTip()
        m_oToolTip.AutoPopDelay = 32000 '32 segundos
        m_oToolTip.InitialDelay = 10
        m_oToolTip.ShowAlways = True
        m_oToolTip.ReshowDelay = 0

        IniMis()

        If frmDemo.m_bSetUpRD Then
            ExeGetCfg()
            ExeReadCfgRF()
            ExeLeer()
        End If

        SetEnableButtons(True)
    End Sub

    Private Sub frmCALRAZOCfg_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs)
        m_oToolTip = Nothing
    End Sub

    Private Sub frmCALRAZOCfg_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' The timer is stopped before the reference is dropped, so no further ticks change
        ' m_iTimeOut.
        If m_oTimer.Enabled Then
            m_oTimer.Enabled = False
        End If
        m_oTimer = Nothing
    End Sub

    Private Sub cmdSetCfg_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_01.Click
        SetCfg(1)
    End Sub

    Private Sub cmdSetCfg_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_02.Click
        SetCfg(2)
    End Sub

    Private Sub cmdSetCfg_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_03.Click
        SetCfg(3)
    End Sub

    Private Sub cmdSetCfg_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_04.Click
        SetCfg(4)
    End Sub

    Private Sub cmdSetCfg_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_05.Click
        SetCfg(5)
    End Sub

    Private Sub cmdSetCfg_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_06.Click
        SetCfg(6)
    End Sub

    Private Sub cmdSetCfg_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_07.Click
        SetCfg(7)
    End Sub

    Private Sub cmdSetCfg_08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_08.Click
        SetCfg(8)
    End Sub

    Private Sub cmdSetCfg_09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_09.Click
        SetCfg(9)
    End Sub

    Private Sub cmdSetCfg_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_10.Click
        SetCfg(10)
    End Sub

    Private Sub cmdSetCfg_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_11.Click
        SetCfg(11)
    End Sub

    Private Sub cmdSetCfg_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_12.Click
        SetCfg(12)
    End Sub

    Private Sub cmdSetCfg_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_13.Click
        SetCfg(13)
    End Sub

    Private Sub cmdSetCfg_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_14.Click
        SetCfg(14)
    End Sub

    Private Sub cmdSetCfg_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_15.Click
        SetCfg(15)
    End Sub

    Private Sub cmdSetCfg_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_16.Click
        SetCfg(16)
    End Sub

    Private Sub cmdSetCfg_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_17.Click
        SetCfg(17)
    End Sub

    Private Sub cmdSetCfg_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_18.Click
        SetCfg(18)
    End Sub

    Private Sub cmdSetCfg_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_19.Click
        SetCfg(19)
    End Sub

    Private Sub cmdSetCfg_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_20.Click
        SetCfg(20)
    End Sub

    Private Sub cmdSetCfg_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_21.Click
        SetCfg(21)
    End Sub

    Private Sub cmdSetCfg_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_22.Click
        SetCfg(22)
    End Sub

    Private Sub cmdSetCfg_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_23.Click
        SetCfg(23)
    End Sub

    Private Sub cmdSetCfg_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_24.Click
        SetCfg(24)
    End Sub

    Private Sub cmdSetCfg_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_25.Click
        SetCfg(25)
    End Sub

    Private Sub cmdSetCfg_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_26.Click
        SetCfg(26)
    End Sub

    Private Sub cmdSetCfg_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_27.Click
        SetCfg(27)
    End Sub

    Private Sub cmdSetCfg_28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetCfg(28)
    End Sub

    Private Sub cmdSetCfg_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetCfg(29)
    End Sub

    Private Sub cmdSetCfg_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetCfg(30)
    End Sub

    Private Sub eParCfg_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_01.TextChanged
        RefDifCfg(1)
    End Sub

    Private Sub eParCfg_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_02.TextChanged
        RefDifCfg(2)
    End Sub

    Private Sub eParCfg_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_03.TextChanged
        RefDifCfg(3)
    End Sub

    Private Sub eParCfg_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_04.TextChanged
        RefDifCfg(4)
    End Sub

    Private Sub eParCfg_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_05.TextChanged
        RefDifCfg(5)
    End Sub

    Private Sub eParCfg_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_06.TextChanged
        RefDifCfg(6)
    End Sub

    Private Sub eParCfg_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_07.TextChanged
        RefDifCfg(7)
    End Sub

    Private Sub eParCfg_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_08.TextChanged
        RefDifCfg(8)
    End Sub

    Private Sub eParCfg_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_09.TextChanged
        RefDifCfg(9)
    End Sub

    Private Sub eParCfg_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_10.TextChanged
        RefDifCfg(10)
    End Sub

    Private Sub eParCfg_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_11.TextChanged
        RefDifCfg(11)
    End Sub

    Private Sub eParCfg_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_12.TextChanged
        RefDifCfg(12)
    End Sub

    Private Sub eParCfg_13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_13.TextChanged
        RefDifCfg(13)
    End Sub

    Private Sub eParCfg_14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_14.TextChanged
        RefDifCfg(14)
    End Sub

    Private Sub eParCfg_15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_15.TextChanged
        RefDifCfg(15)
    End Sub

    Private Sub eParCfg_16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_16.TextChanged
        RefDifCfg(16)
    End Sub

    Private Sub eParCfg_17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_17.TextChanged
        RefDifCfg(17)
    End Sub

    Private Sub eParCfg_18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_18.TextChanged
        RefDifCfg(18)
    End Sub

    Private Sub eParCfg_19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_19.TextChanged
        RefDifCfg(19)
    End Sub

    Private Sub eParCfg_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_20.TextChanged
        RefDifCfg(20)
    End Sub

    Private Sub eParCfg_21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_21.TextChanged
        RefDifCfg(21)
    End Sub

    Private Sub eParCfg_22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_22.TextChanged
        RefDifCfg(22)
    End Sub

    Private Sub eParCfg_23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_23.TextChanged
        RefDifCfg(23)
    End Sub

    Private Sub eParCfg_24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_24.TextChanged
        RefDifCfg(24)
    End Sub

    Private Sub eParCfg_25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_25.TextChanged
        RefDifCfg(25)
    End Sub

    Private Sub eParCfg_26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_26.TextChanged
        RefDifCfg(26)
    End Sub

    Private Sub eParCfg_27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_27.TextChanged
        RefDifCfg(27)
    End Sub

    Private Sub eParCfg_28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefDifCfg(28)
    End Sub

    Private Sub eParCfg_29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefDifCfg(29)
    End Sub

    Private Sub eParCfg_30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefDifCfg(30)
    End Sub

    ''' <summary>
    ''' Stores the value first and sets the text second. Setting Text raises TextChanged and so
    ''' RefDifCfg, which then finds the two equal and shows the box in black. Val gives 0 for a
    ''' placeholder such as "----", and a hex string such as "&amp;H1F" gives 31.
    ''' </summary>
    Private Sub ShowParCfg(ByVal iNumPar As Byte, ByVal sValPar As String)
        m_iValCfg(iNumPar) = CInt(Val(sValPar))
        GetEditBoxCfg(iNumPar).Text = sValPar
    End Sub

    ''' <summary>
    ''' Writes one parameter. It waits up to about a second for frmDemo.m_iSetCfgPar to become
    ''' non-zero. The new value is kept only when frmDemo reports the same box number. For example,
    ''' a box showing "&amp;H20" gives Val 32, which passes the range check and is stored as 32 on
    ''' success, so the box turns black.
    ''' </summary>
    Private Sub SetCfg(ByVal iNumBox As Byte)
        Dim aEnvio(2) As Byte

        ' CByte throws if the box value is below 0 or above 255, for example "&H100" or "300",
        ' so such a value shows the error and sends nothing.
        If Val(GetEditBoxCfg(iNumBox).Text) < 0 Or Val(GetEditBoxCfg(iNumBox).Text) > 255 Then
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Buttons stay off during the wait, because DoEvents still processes clicks that could
        ' start another exchange.
        SetEnableButtons(False)

        m_iTimeOut = 10
        aEnvio(1) = iNumBox
        aEnvio(2) = CByte(Val(GetEditBoxCfg(iNumBox).Text))
        ' Cleared before the loop so that a result left from an earlier write is not taken as the
        ' answer.
        frmDemo.m_iSetCfgPar = 0
        ' Ends as soon as the field is non-zero or the countdown reaches zero. A timeout leaves 0,
        ' which never matches a box number of 1 to 30, so it reports an error.
        While (frmDemo.m_iSetCfgPar = 0) And (m_iTimeOut <> 0)
            System.Windows.Forms.Application.DoEvents()
        End While
        If frmDemo.m_iSetCfgPar = iNumBox Then
            m_iValCfg(iNumBox) = aEnvio(2)
        Else
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
        End If
        ' Recolours the box after success or failure. On failure m_iValCfg keeps its old value, so
        ' the box stays red.
        RefDifCfg(iNumBox)
        SetEnableButtons(True)
    End Sub

    ''' <summary>
    ''' Colours the box black when its numeric value equals the confirmed value and red otherwise.
    ''' An exception while comparing also gives red.
    ''' </summary>
    Private Sub RefDifCfg(ByVal iNumBox As Byte)
        Dim oEditBox As System.Windows.Forms.TextBox = GetEditBoxCfg(iNumBox)

        Try
            If Val(oEditBox.Text) = m_iValCfg(iNumBox) Then
                oEditBox.ForeColor = System.Drawing.Color.Black
            Else
                oEditBox.ForeColor = System.Drawing.Color.Red
            End If
        Catch oException As System.Exception
            oEditBox.ForeColor = System.Drawing.Color.Red
        End Try
    End Sub

    Private Sub cmdCFG_Apply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyCfg.Click
        Dim aEnvio(1) As Byte

    End Sub

    Private Sub cmdGetCfg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetCfg.Click
        ExeGetCfg()
    End Sub

    ''' <summary>
    ''' Reads all 30 parameters in order. Every box first shows "----" and value 0, so boxes that
    ''' are never reached look empty. Each read waits up to about a second for frmDemo.m_iGetCfgPar.
    ''' </summary>
    Private Sub ExeGetCfg()
        Dim iNumBox As Byte
        Dim aEnvio(2) As Byte

        SetEnableButtons(False)

        For iNumBox = 1 To 30
            ShowParCfg(iNumBox, "----")
        Next

        For iNumBox = 1 To 30
            ' The countdown and the result field are reset for each parameter, so each read gets
            ' its own one-second window.
            m_iTimeOut = 10
            frmDemo.m_iGetCfgPar = 0
            aEnvio(1) = iNumBox
            If iNumBox <> 0 Then
                While (frmDemo.m_iGetCfgPar = 0) And (m_iTimeOut <> 0)
                    System.Windows.Forms.Application.DoEvents()
                End While
            End If
            ' A reply naming another parameter, or a timeout that leaves 0, stops the whole loop
            ' with an error. The remaining boxes keep "----".
            If frmDemo.m_iGetCfgPar <> iNumBox Then
                ' &HFE is treated as a per-parameter answer: the box shows "---" and the loop
                ' continues with the next parameter.
                If frmDemo.m_iGetCfgPar = &HFE Then
                    ShowParCfg(iNumBox, "---")
                Else
                    MsgBox(frmDemo.GetMis(INI_MIS_ERR), MsgBoxStyle.Critical)
                    SetEnableButtons(True)
                    Exit Sub
                End If
            Else
                ' The "&H" prefix lets Val in ShowParCfg and RefDifCfg read the text as hex. For
                ' example, "&H1F" is stored as 31.
                Dim sValPar As String = "&H" & KimLib01.Hex2(frmDemo.m_iGetCfgVal)

                ShowParCfg(iNumBox, sValPar)
            End If
        Next

        SetEnableButtons(True)
    End Sub

    ''' <summary>
    ''' Only counts down, and stops at zero. The wait loops read the value to decide when to give
    ''' up.
    ''' </summary>
    Private Sub m_oTimer_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles m_oTimer.Elapsed
        If m_iTimeOut <> 0 Then
            m_iTimeOut -= 1
        End If
    End Sub

    ''' <summary>
    ''' Erases the flash on its own, outside the programming sequence. The result code is not used
    ''' further because Borrar already shows its own message.
    ''' </summary>
    Private Sub cmdBorrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim iRes As Short

        SetEnableButtons(False)
        iRes = Borrar()
        SetEnableButtons(True)
    End Sub

    Private Sub cLeer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cLeer.Click
        ExeLeer()
    End Sub

    ''' <summary>
    ''' Clears the info display, then reads it again from the device.
    ''' </summary>
    Private Sub ExeLeer()
        On Error GoTo MError

        SetEnableButtons(False)

        SetInfoPer("")
        LeerRef()

' Reached both on an error and when the code falls through normally, so buttons are re-enabled
' either way.
MError:
        SetEnableButtons(True)
    End Sub

    ''' <summary>
    ''' Programs the device from an S19 file: Borrar, Grabar, Verificar, GrabarCap, VerificarCap.
    ''' Each step runs only while the result is 0, so the first failure skips the rest. Each failing
    ''' step shows its own message.
    ''' </summary>
    Private Sub cProgramar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cProgramar.Click
        On Error GoTo MError

        Dim aEnvio(1) As Byte
        Dim iRes As Short
        Dim dlg As New OpenFileDialog()

        SetEnableButtons(False)

        aEnvio(1) = TRMLib.eCmd.eCmdWINT
        dlg.InitialDirectory = frmDemo.m_sInitialDir
        dlg.Filter = "Ficheros s19 (*.s19)|*.s19|Todos los ficheros (*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.CheckFileExists = True
        dlg.CheckPathExists = True

        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            m_sPerFile = dlg.FileName
            ' Keeps the folder up to and including the last backslash, so the next dialog opens in
            ' the same place.
            frmDemo.m_sInitialDir = Mid(m_sPerFile, 1, InStrRev(m_sPerFile, "\"))
        Else
            m_sPerFile = ""
        End If

        ' Cancelling the dialog skips erasing and programming, and goes straight to re-enabling
        ' the buttons.
        If m_sPerFile = "" Then
            GoTo MError
        End If

        iRes = Borrar()

        If iRes = 0 Then
            iRes = Grabar()
        End If


        If iRes = 0 Then
            iRes = Verificar()
        End If

        ' The INI_FLASH2 block is written only after the rest of the file has been written and
        ' verified.
        If iRes = 0 Then
            iRes = GrabarCap()
        End If


        If iRes = 0 Then
            iRes = VerificarCap()
        End If


MError:
        aEnvio(1) = TRMLib.eCmd.eCmdRINT
        SetEnableButtons(True)
    End Sub

    '    Y finalmente se programa con la BOOT, para lo cual la CPU se debe poner en inicio normal:
    '    - Con B apagado se conecta el Calrazo y se activa la BOOT: BOOTxx.
    '    - Se transmite el fichero de programación con A2 V2.0 (definirlo en la opción TRM).
    '    - Se transmite la trama de dispositivo: DP03.
    '    - El primer byte de memoria se pone a 80, se activan los interrupts con RINT (o con el siguiente programa) y B=1.
    '    - Se desconecta y vuelve a conectar: PERF20DD.
    Private Function LeerRef() As Short
        ' Reads two 16-byte blocks at INFO_PER1 and INFO_PER2. Each good reply gives 32 hex
        ' characters, so the display gets 64 characters. The function returns 1 with a message if
        ' either read fails, and 0 when both succeed.
        Dim sMsg As String
        Dim sResPer As String = INFO_PER1
        Dim sRes As String = Flash2Leer(sResPer, 16)
        If Len(sRes) <> 32 Then
            LeerRef = 1
        Else
            sMsg = sRes
            ' The second read runs only after the first one returned the full 32 characters.
            sResPer = INFO_PER2
            sRes = Flash2Leer(sResPer, 16)
            If Len(sRes) <> 32 Then
                LeerRef = 1
            Else
                sMsg = sMsg & sRes
                SetInfoPer(sMsg)
                Exit Function
            End If
        End If

        sMsg = "ERROR"
        MsgBox(frmDemo.GetMis(337), MsgBoxStyle.Critical)
    End Function

    ''' <summary>
    ''' Returns Flash2Erase's code unchanged and shows a message only when it is non-zero.
    ''' </summary>
    Private Function Borrar() As Short
        Borrar = Flash2Erase()
        If Borrar = 0 Then
            Exit Function
        End If

        MsgBox(frmDemo.GetMis(338), MsgBoxStyle.Critical)
    End Function

    Private Function Grabar() As Byte
        ' Starts as &HFF, so the result stays non-zero unless Flash2Program returns 0 for at least
        ' one record.
        Grabar = &HFF

        Dim iFiNum As Short = CShort(FreeFile())
        If m_sPerFile = "" Then
            GoTo ErrSub
        End If

        FileOpen(iFiNum, m_sPerFile, OpenMode.Input)

        ' Cleared so that a capture block from an earlier file is not sent if this file has no
        ' record at INI_FLASH2.
        m_sCapData = ""

        While Not EOF(iFiNum)
            Dim sDataLine As String = LineInput(iFiNum)

            ' An S1 record is "S1", a two-digit hex byte count, a four-digit hex address, the
            ' data and a one-byte checksum. The count covers the two address bytes and the
            ' checksum, hence the minus 3. For example, "S113..." gives &H13 = 19, so 16 data
            ' bytes, which are 32 hex characters from column 9. As in Verificar, only records
            ' whose data is exactly 16 FF bytes are skipped: count 13 and those 32 characters F.
            If Mid(sDataLine, 1, 2) = "S1" And (Mid(sDataLine, 3, 2) <> "13" Or Mid(sDataLine, 9, 32) <> "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF") Then
                ' Only the first 16 data bytes are read if the file gives a count other than 13,
                ' or a shorter line may give a shorter data string. For example, count "13" gives
                ' 19 minus 3, which is 16 bytes, read as 32 characters.
                Dim iLonData As Short = CShort(Val("&H" & Mid(sDataLine, 3, 2)) - 3)
                Dim sAddress As String = Mid(sDataLine, 5, 4)
                Dim sData As String = Mid(sDataLine, 9, iLonData * 2)

                ' Combines the high and low address bytes. For example, "1A00" gives &H1A times
                ' &H100 plus 0, which is &H1A00.
                Dim iAddress As Integer = CInt(Val("&H" & Mid(sAddress, 1, 2)) * &H100 + Val("&H" & Mid(sAddress, 3, 2)))

                ' The record at INI_FLASH2 is shown on the info display and kept for GrabarCap,
                ' but is not written here.
                If iAddress = INI_FLASH2 Then
                    SetInfoPer(sData)
                    m_sCapData = sData
                End If

                ' For example, a 16-byte record at &H1A00 ends at &H1A10, which is at most
                ' FIN_FLASH2, so it is written. A record at &H0100 is skipped.
                If (iAddress > INI_FLASH2) And (iAddress + iLonData <= FIN_FLASH2) Then
                    Grabar = Flash2Program(sAddress, sData)
                    If Grabar <> 0 Then
                        GoTo ErrSub
                    End If
                End If
            End If
        End While

        ' With no record written, Grabar is still &HFF and the error is shown.
        If Grabar <> 0 Then GoTo ErrSub

        FileClose(iFiNum)

        Exit Function

ErrSub:

        FileClose(iFiNum)
        MsgBox(frmDemo.GetMis(339), MsgBoxStyle.Critical)
    End Function

    Private Function GrabarCap() As Short
        ' Returns 0 when no capture data is held, so the sequence can still succeed without an
        ' INI_FLASH2 record.
        GrabarCap = 0

        If m_sCapData <> "" Then
            ' Hex(&H1900) is "1900". Padding and taking the right four characters keeps the
            ' address at four digits.
            Dim sAddress As String = Strings.Right("0000" & Hex(INI_FLASH2), 4)
            GrabarCap = Flash2Program(sAddress, m_sCapData)
        End If

        If GrabarCap <> 0 Then
            MsgBox(frmDemo.GetMis(340), MsgBoxStyle.Critical)
        End If
    End Function

    ''' <summary>
    ''' Sends the same S1 records as Grabar with a verify frame. It also refills m_sCapData from the
    ''' file, so VerificarCap checks the file's INI_FLASH2 record.
    ''' </summary>
    Private Function Verificar() As Short
        Verificar = &HFF

        Dim iFiNum As Short = 20

        If m_sPerFile = "" Then
            GoTo ErrSub
        End If

        FileOpen(iFiNum, m_sPerFile, OpenMode.Input)

        ' Set to 0 before the loop, so a file with no record in range passes. Grabar, by contrast,
        ' fails in that case.
        Verificar = 0

        While Not EOF(iFiNum)
            Dim sDataLine As String = LineInput(iFiNum)

            If Mid(sDataLine, 1, 2) = "S1" Then
                Dim iLonData As Short = CShort(Val("&H" & Mid(sDataLine, 3, 2)) - 3)
                Dim sAddress As String = Mid(sDataLine, 5, 4)
                Dim sData As String = Mid(sDataLine, 9, iLonData * 2)

                Dim iAddress As Integer = CInt(Val("&H" & Mid(sAddress, 1, 2)) * &H100 + Val("&H" & Mid(sAddress, 3, 2)))
                ' The skip test only compares the data with 32 F characters and does not look at
                ' the count field.
                If sData <> "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF" Then
                    If iAddress = INI_FLASH2 Then
                        m_sCapData = sData
                    End If
                    If (iAddress > INI_FLASH2) And (iAddress + iLonData <= FIN_FLASH2) Then
                        Verificar = Flash2Verifica(sAddress, sData)
                        If Verificar <> 0 Then
                            GoTo ErrSub
                        End If
                    End If
                End If
            End If
        End While

        FileClose(iFiNum)

        Exit Function

ErrSub:

        FileClose(iFiNum)
        MsgBox(frmDemo.GetMis(341), MsgBoxStyle.Critical)
    End Function

    ''' <summary>
    ''' Verifies the held INI_FLASH2 data at the same four-digit address that GrabarCap uses. It
    ''' returns 0 when nothing is held.
    ''' </summary>
    Private Function VerificarCap() As Short
        VerificarCap = 0

        If m_sCapData <> "" Then
            Dim sAddress As String = Strings.Right("0000" & Hex(INI_FLASH2), 4)
            VerificarCap = Flash2Verifica(sAddress, m_sCapData)
        End If

        If VerificarCap <> 0 Then
            MsgBox(frmDemo.GetMis(342), MsgBoxStyle.Critical)
        End If
    End Function

    ''' <summary>
    ''' Sends one fixed frame and returns 0 only when characters 5 and 6 of the reply are "F0", and
    ''' 1 otherwise. The frame and reply go to SetStatus either way.
    ''' </summary>
    Public Function Flash2Erase() As Short
        Dim sAddress As String = "40021900"
        Dim sRes As String = frmDemo.SendTrama_EspResp(sAddress)

        Flash2Erase = 0

        If Mid(sRes, 5, 2) <> "F0" Then
            Flash2Erase = 1
        End If

        SetStatus("[" & sAddress & "]", "[" & sRes & "]", Flash2Erase)
    End Function

    ''' <summary>
    ''' Sends "4302" followed by the address. It accepts only a 36-character reply that starts with
    ''' "C310", and returns the 32 characters after that 4-character header. Any other reply gives
    ''' an empty string and a failure status.
    ''' </summary>
    Private Function Flash2Leer(ByRef sAddress As String, ByRef iLonData As Short) As String
        Flash2Leer = ""

        Dim sTX As String = "4302" & sAddress
        Dim sRes As String = frmDemo.SendTrama_EspResp(sTX)
        If (Strings.Left(sRes, 4) = "C310") And (Len(sRes) = 36) Then
            Flash2Leer = Mid(sRes, 5, 32)
        End If

        If Flash2Leer = "" Then
            SetStatus("[" & sTX & "]", "[" & sRes & "]", 1)
        Else
            SetStatus("[" & sTX & "]", "[" & sRes & "]", 0)
        End If
    End Function

    ''' <summary>
    ''' Builds a write frame: "41", the command length, the address, the data length, then the data.
    ''' For 32 hex characters, the data length is 16, which is "10", and the command length is 3 +
    ''' 16 = 19, which is "13". The result is 0 only when characters 5 and 6 of the reply are "F0".
    ''' </summary>
    Private Function Flash2Program(ByRef sAddress As String, ByRef sData As String) As Short
        Dim sLonCMD As String = Strings.Right("00" & Hex(3 + Len(sData) / 2), 2)
        Dim sLonData As String = Strings.Right("00" & Hex(Len(sData) / 2), 2)
        Dim sTX As String = "41" & sLonCMD & sAddress & sLonData & sData

        Dim sRes As String = frmDemo.SendTrama_EspResp(sTX)

        Flash2Program = 0

        If Mid(sRes, 5, 2) <> "F0" Then
            Flash2Program = 1
        End If

        SetStatus("[" & sTX & "]", "[" & sRes & "]", Flash2Program)
    End Function

    ''' <summary>
    ''' Same frame layout as Flash2Program but starting with "42". The result is 0 only when
    ''' characters 5 and 6 of the reply are "F0", and 1 otherwise.
    ''' </summary>
    Private Function Flash2Verifica(ByRef sAddress As String, ByRef sData As String) As Short
        Dim sLonCMD As String = Strings.Right("00" & Hex(3 + Len(sData) / 2), 2)
        Dim sLonData As String = Strings.Right("00" & Hex(Len(sData) / 2), 2)
        Dim sTX As String = "42" & sLonCMD & sAddress & sLonData & sData

        Dim sRes As String = frmDemo.SendTrama_EspResp(sTX)

        Flash2Verifica = 0

        If Mid(sRes, 5, 2) <> "F0" Then
            Flash2Verifica = 1
        End If

        SetStatus("[" & sTX & "]", "[" & sRes & "]", Flash2Verifica)
    End Function

    Private Sub cmdActivateDigOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdActivateDigOut.Click
        Dim aEnvio(2) As Byte

        aEnvio(1) = CByte(Val(txtOutNum.Text))
        aEnvio(2) = CByte(Val(txtOutTime.Text))
    End Sub

    Private Sub cmdSwitchDigOutOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchDigOutOn.Click
        Dim aEnvio(2) As Byte

        aEnvio(1) = CByte(Val(txtOutNum.Text))
        aEnvio(2) = &H1
    End Sub

    Private Sub cmdSwitchDigOutOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchDigOutOff.Click
        Dim aEnvio(2) As Byte

        aEnvio(1) = CByte(Val(txtOutNum.Text))
        aEnvio(2) = &H0
    End Sub

    Private Sub cmdActivateRelay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdActivateRelay.Click
        Dim aEnvio(2) As Byte

        aEnvio(1) = CByte(Val(txtRelNum.Text))
        aEnvio(2) = CByte(Val(txtRelTime.Text))
    End Sub

    Private Sub cmdSwitchRelayOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchRelayOn.Click
        Dim aEnvio(2) As Byte

        aEnvio(1) = CByte(Val(txtRelNum.Text))
        aEnvio(2) = &H1
    End Sub

    Private Sub cmdSwitchRelayOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchRelayOff.Click
        Dim aEnvio(2) As Byte

        aEnvio(1) = CByte(Val(txtRelNum.Text))
        aEnvio(2) = &H0
    End Sub

    Private Sub cmdReadCfgRF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadCfgRF.Click
        ExeReadCfgRF()
    End Sub

End Class
