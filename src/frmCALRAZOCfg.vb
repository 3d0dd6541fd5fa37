' Fills a Windows Forms configuration screen with captions and tooltips fetched by number from
' frmDemo.GetMis, and reads an RF configuration by waiting on fields that frmDemo sets. Thirty
' numbered parameter rows, each a label, an edit box and a set button, are reached by index
' through three lookup functions so loops can treat them alike. Whether buttons can be used is
' decided in EnableButtons, which combines this form's flag with two flags on frmDemo. The RF read
' turns the buttons off while it waits and back on afterwards. Received data is decoded here: a
' packed RF byte into two fields, and a hex info string into name and version text.
Option Strict Off
Option Explicit On
Partial Friend Class frmCALRAZOCfg
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Reads the RF configuration by clearing the answer field on frmDemo, waiting for it to
	''' change, then showing the result in txtRF_Gan and txtRF_TOut or reporting an error.
	''' </summary>
	Private Sub ExeReadCfgRF()
		
		Dim bCogido As Byte
		Dim bResp As Byte
		Dim Ct(2) As Byte
		
		' The wait below calls DoEvents, which lets clicks through, so the buttons are turned off
		' first to keep another command from starting during the wait.
		SetEnableButtons(False)
		
		txtRF_Gan.Text = ""
		txtRF_TOut.Text = ""
		
		m_iTimeOut = 10
		
		' Clearing m_iGetCfgPar before waiting keeps an answer left from an earlier request from
		' being taken as this one.
		frmDemo.m_iGetCfgPar = 0
        Ct(1) = 15

		If bResp = 0 Then
			
			' The loop changes neither value itself; it ends only when a handler run by DoEvents
			' sets m_iGetCfgPar or brings m_iTimeOut to zero.
			While (frmDemo.m_iGetCfgPar = 0) And (m_iTimeOut <> 0)
				System.Windows.Forms.Application.DoEvents()
			End While
			
            ' 15 means a configuration byte arrived and 254 is shown as "---". Any other value,
            ' including 0 left by a timeout, goes to ErrorCom.
            If frmDemo.m_iGetCfgPar <> 15 Then
                If frmDemo.m_iGetCfgPar = 254 Then
                    txtRF_Gan.Text = "---"
                    txtRF_TOut.Text = "---"
                    cmdWriteCfgRF.Enabled = False
                Else
                    GoTo ErrorCom
                End If


            Else
                bCogido = frmDemo.m_iGetCfgVal

                ' The top three bits hold one field and the low five bits the other. For &HA7,
                ' &HA7 And &HE0 is &HA0, and \ &H20 gives 5; &HA7 And &H1F gives 7.
                txtRF_Gan.Text = "&H" & Hex2((bCogido And &HE0) \ &H20)
                txtRF_TOut.Text = "&H" & Hex2(bCogido And &H1F)


            End If
            SetEnableButtons(True)
            ' 254 has no configuration to write, so the write button stays off.
            If frmDemo.m_iGetCfgPar = 254 Then cmdWriteCfgRF.Enabled = False
            Exit Sub
        Else
' Reached through the GoTo above. Buttons are enabled again after the message so the form is not
' left locked.
ErrorCom:
            MsgBox("Error en la lectura de la configuración RF")
            SetEnableButtons(True)
        End If
		
	End Sub
	
	
	''' <summary>
	''' Val reads the "&amp;H" prefix written by ExeReadCfgRF as hex, so "&amp;H05" becomes 5 and
	''' "---" becomes 0. A value above 255 does not fit in a Byte and raises an OverflowException on
	''' assignment.
	''' </summary>
	Private Sub cmdWriteCfgRF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteCfgRF.Click
		
		Dim Ct(2) As Byte
		
		Ct(1) = Val(txtRF_Gan.Text)
		Ct(2) = Val(txtRF_TOut.Text)
		
	End Sub
	
	''' <summary>
	''' iVal 0 gives sResp &amp; " OK". Otherwise Str adds a leading space for a non-negative
	''' number, so iVal 3 shows as "ERROR( 3)".
	''' </summary>
	Private Sub SetStatus(ByRef sPreg As String, ByRef sResp As String, ByRef iVal As Short)
		
		Dim cAux As String
		
		If iVal = 0 Then
			cAux = sResp & " OK"
		Else
			cAux = sResp & " ERROR(" & Str(iVal) & ")"
		End If
		
		txtStatus1.Text = sPreg
		txtStatus2.Text = cAux
		
	End Sub
	
	''' <summary>
	''' Treats sInfo as hex pairs, with pair n at characters 2n+1 and 2n+2. Pairs 1 to 3 give the
	''' version characters, and pairs from 9 onward give the name. Pair 0 is not read.
	''' </summary>
	Private Sub SetInfoPer(ByRef sInfo As String)
		
		Dim sAux As String
		Dim iBase As Short
		Dim [cChar] As String
		Dim asCal(6) As String
		
		If Len(sInfo) > 16 Then
			
			sAux = ""
			iBase = 9
			
			' Name pairs run from index 9 to at most index 29, so at most 21 characters. A pair of
			' "FF" ends the name early by setting iBase to 30.
			Do While iBase < 30
				
				[cChar] = Mid(sInfo, iBase * 2 + 1, 2)
				
				If [cChar] <> "FF" Then
					
					sAux = sAux & Chr(Val("&H" & [cChar]))
					iBase = iBase + 1
					
				Else
					
					iBase = 30
					
				End If
				
			Loop 
			
			' If the first name pair is "FF", the name is empty and "-----" is shown instead of a
			' version.
			If sAux <> "" Then
				
				asCal(0) = sAux
				asCal(1) = " v"
				' Bytes 1 to 3 are character codes, so &H31 shows as "1". A name "CALRAZO" with 31,
				' 32, 33 gives "CALRAZO v1.2.3".
				asCal(2) = Chr(Val("&H" & Mid(sInfo, 3, 2)))
				asCal(3) = "."
				asCal(4) = Chr(Val("&H" & Mid(sInfo, 5, 2)))
				asCal(5) = "."
				asCal(6) = Chr(Val("&H" & Mid(sInfo, 7, 2)))
				
				sAux = asCal(0) & asCal(1) & asCal(2) & asCal(3) & asCal(4) & asCal(5) & asCal(6)
				
			Else
				
				sAux = "-----"
				
			End If
			
		Else
			
			' An info string of 16 characters or fewer also shows "-----".
			sAux = "-----"
			
		End If
		
		txtInfoRef.Text = sAux
		
	End Sub
	
	''' <summary>
	''' Maps a row number from 1 to 30 to its label. Any other number returns Nothing, so callers
	''' must stay within 1 to 30, as the loops in this document do.
	''' </summary>
	Private Function GetLabelCfg(ByVal iNumBox As Byte) As System.Windows.Forms.Label
		
		Dim lParCfg As System.Windows.Forms.Label
		
		lParCfg = Nothing
		
		Select Case iNumBox
			Case 1
				lParCfg = lParCfg_01
			Case 2
				lParCfg = lParCfg_02
			Case 3
				lParCfg = lParCfg_03
			Case 4
				lParCfg = lParCfg_04
			Case 5
				lParCfg = lParCfg_05
			Case 6
				lParCfg = lParCfg_06
			Case 7
				lParCfg = lParCfg_07
			Case 8
				lParCfg = lParCfg_08
			Case 9
				lParCfg = lParCfg_09
			Case 10
				lParCfg = lParCfg_10
			Case 11
				lParCfg = lParCfg_11
			Case 12
				lParCfg = lParCfg_12
			Case 13
				lParCfg = lParCfg_13
			Case 14
				lParCfg = lParCfg_14
			Case 15
				lParCfg = lParCfg_15
			Case 16
				lParCfg = lParCfg_16
			Case 17
				lParCfg = lParCfg_17
			Case 18
				lParCfg = lParCfg_18
			Case 19
				lParCfg = lParCfg_19
			Case 20
				lParCfg = lParCfg_20
			Case 21
				lParCfg = lParCfg_21
			Case 22
				lParCfg = lParCfg_22
			Case 23
				lParCfg = lParCfg_23
			Case 24
				lParCfg = lParCfg_24
			Case 25
				lParCfg = lParCfg_25
			Case 26
				lParCfg = lParCfg_26
			Case 27
				lParCfg = lParCfg_27
			Case 28
				lParCfg = lParCfg_28
			Case 29
				lParCfg = lParCfg_29
			Case 30
				lParCfg = lParCfg_30
		End Select
		
		
		GetLabelCfg = lParCfg
		
	End Function
	
	''' <summary>
	''' Same mapping as GetLabelCfg but for the edit boxes. Numbers outside 1 to 30 return Nothing.
	''' </summary>
	Private Function GetEditBoxCfg(ByVal iNumBox As Byte) As System.Windows.Forms.TextBox
		
		Dim eParCfg As System.Windows.Forms.TextBox
		
		eParCfg = Nothing
		
		Select Case iNumBox
			Case 1
				eParCfg = eParCfg_01
			Case 2
				eParCfg = eParCfg_02
			Case 3
				eParCfg = eParCfg_03
			Case 4
				eParCfg = eParCfg_04
			Case 5
				eParCfg = eParCfg_05
			Case 6
				eParCfg = eParCfg_06
			Case 7
				eParCfg = eParCfg_07
				
			Case 8
				eParCfg = eParCfg_08
				
			Case 9
				eParCfg = eParCfg_09
				
			Case 10
				eParCfg = eParCfg_10
				
			Case 11
				eParCfg = eParCfg_11
				
			Case 12
				eParCfg = eParCfg_12
				
			Case 13
				eParCfg = eParCfg_13
				
			Case 14
				eParCfg = eParCfg_14
				
			Case 15
				eParCfg = eParCfg_15
				
			Case 16
				eParCfg = eParCfg_16
				
			Case 17
				eParCfg = eParCfg_17
				
			Case 18
				eParCfg = eParCfg_18
				
			Case 19
				eParCfg = eParCfg_19
				
			Case 20
				eParCfg = eParCfg_20
				
			Case 21
				eParCfg = eParCfg_21
				
			Case 22
				eParCfg = eParCfg_22
				
			Case 23
				eParCfg = eParCfg_23
				
			Case 24
				eParCfg = eParCfg_24
				
			Case 25
				eParCfg = eParCfg_25
				
			Case 26
				eParCfg = eParCfg_26
				
			Case 27
				eParCfg = eParCfg_27
				
			Case 28
				eParCfg = eParCfg_28
				
			Case 29
				eParCfg = eParCfg_29
				
			Case 30
				eParCfg = eParCfg_30
				
		End Select
		
		GetEditBoxCfg = eParCfg
		
	End Function
	
	''' <summary>
	''' Same mapping for the set buttons. IniMis and EnableButtons call it for every index from 1 to
	''' 30.
	''' </summary>
	Private Function GetButtonCfg(ByVal iNumBox As Byte) As System.Windows.Forms.Button
		
		Dim cParCfg As System.Windows.Forms.Button
		
		cParCfg = Nothing
		
		Select Case iNumBox
			Case 1
				cParCfg = cmdSetCfg_01
			Case 2
				cParCfg = cmdSetCfg_02
			Case 3
				cParCfg = cmdSetCfg_03
			Case 4
				cParCfg = cmdSetCfg_04
			Case 5
				cParCfg = cmdSetCfg_05
			Case 6
				cParCfg = cmdSetCfg_06
			Case 7
				cParCfg = cmdSetCfg_07
			Case 8
				cParCfg = cmdSetCfg_08
			Case 9
				cParCfg = cmdSetCfg_09
			Case 10
				cParCfg = cmdSetCfg_10
			Case 11
				cParCfg = cmdSetCfg_11
			Case 12
				cParCfg = cmdSetCfg_12
			Case 13
				cParCfg = cmdSetCfg_13
			Case 14
				cParCfg = cmdSetCfg_14
			Case 15
				cParCfg = cmdSetCfg_15
			Case 16
				cParCfg = cmdSetCfg_16
			Case 17
				cParCfg = cmdSetCfg_17
			Case 18
				cParCfg = cmdSetCfg_18
			Case 19
				cParCfg = cmdSetCfg_19
			Case 20
				cParCfg = cmdSetCfg_20
			Case 21
				cParCfg = cmdSetCfg_21
			Case 22
				cParCfg = cmdSetCfg_22
			Case 23
				cParCfg = cmdSetCfg_23
			Case 24
				cParCfg = cmdSetCfg_24
			Case 25
				cParCfg = cmdSetCfg_25
			Case 26
				cParCfg = cmdSetCfg_26
			Case 27
				cParCfg = cmdSetCfg_27
			Case 28
				cParCfg = cmdSetCfg_28
			Case 29
				cParCfg = cmdSetCfg_29
			Case 30
				cParCfg = cmdSetCfg_30
		End Select
		
		GetButtonCfg = cParCfg
		
	End Function
	
	''' <summary>
	''' Loads every caption and tooltip on the form from frmDemo.GetMis by message number, then
	''' colours the parameter edit boxes from the label text it has just set.
	''' </summary>
	Private Sub IniMis()
		
		Dim iIndiceCfg As Short
		Dim sAux As String
		
		Me.Text = frmDemo.GetMis(280)
		cLabel_00.Text = frmDemo.GetMis(INI_MIS_LABEL)
		cLabel_01.Text = frmDemo.GetMis(286)
		cLabel_02.Text = frmDemo.GetMis(287)
		cLabel_03.Text = frmDemo.GetMis(288)
		cLabel_04.Text = frmDemo.GetMis(289)
		cLabel_05.Text = frmDemo.GetMis(290)
		cLabel_06.Text = frmDemo.GetMis(291)
		cLabel_07.Text = frmDemo.GetMis(292)
		cLabel_08.Text = frmDemo.GetMis(293)
		cLabel_09.Text = frmDemo.GetMis(294)
		cLabel_10.Text = frmDemo.GetMis(295)
		cFrame_00.Text = frmDemo.GetMis(INI_MIS_FRAME)
		cFrame_01.Text = frmDemo.GetMis(301)
		cFrame_02.Text = frmDemo.GetMis(302)
		cFrame_03.Text = frmDemo.GetMis(303)
		cFrame_04.Text = frmDemo.GetMis(304)
		cFrame_05.Text = frmDemo.GetMis(305)
		SSTab1.TabPages.Item(0).Text = frmDemo.GetMis(INI_MIS_TAB)
		SSTab1.TabPages.Item(1).Text = frmDemo.GetMis(311)
		SSTab1.TabPages.Item(2).Text = frmDemo.GetMis(312)
		cmdGetCfg.Text = frmDemo.GetMis(INI_MIS_CMD)
		cmdFacCfg.Text = frmDemo.GetMis(316)
		cmdApplyCfg.Text = frmDemo.GetMis(317)
		cSetSecurityLevel.Text = frmDemo.GetMis(318)
		cmdActivateDigOut.Text = frmDemo.GetMis(319)
		cmdSwitchDigOutOn.Text = frmDemo.GetMis(320)
		cmdSwitchDigOutOff.Text = frmDemo.GetMis(321)
		cmdActivateRelay.Text = frmDemo.GetMis(322)
		cmdSwitchRelayOn.Text = frmDemo.GetMis(323)
		cmdSwitchRelayOff.Text = frmDemo.GetMis(324)
        cProgramar.Text = frmDemo.GetMis(325)
        cLeer.Text = frmDemo.GetMis(326)
		
		' All thirty set buttons share one caption and, in the loop below, one tooltip.
		For iIndiceCfg = 1 To 30
			GetButtonCfg(iIndiceCfg).Text = frmDemo.GetMis(327)
		Next 
		
		cmdReadCfgRF.Text = frmDemo.GetMis(328)
		cmdWriteCfgRF.Text = frmDemo.GetMis(329)
		
		
		m_oToolTip.SetToolTip(cmdGetCfg, frmDemo.GetMis(INI_MIS_TIP_CMD))
		m_oToolTip.SetToolTip(cmdFacCfg, frmDemo.GetMis(346))
		m_oToolTip.SetToolTip(cmdApplyCfg, frmDemo.GetMis(347))
		m_oToolTip.SetToolTip(cSetSecurityLevel, frmDemo.GetMis(348))
		m_oToolTip.SetToolTip(cmdActivateDigOut, frmDemo.GetMis(349))
		m_oToolTip.SetToolTip(cmdSwitchDigOutOn, frmDemo.GetMis(350))
		m_oToolTip.SetToolTip(cmdSwitchDigOutOff, frmDemo.GetMis(351))
		m_oToolTip.SetToolTip(cmdActivateRelay, frmDemo.GetMis(352))
		m_oToolTip.SetToolTip(cmdSwitchRelayOn, frmDemo.GetMis(353))
		m_oToolTip.SetToolTip(cmdSwitchRelayOff, frmDemo.GetMis(354))
        m_oToolTip.SetToolTip(cProgramar, frmDemo.GetMis(355))
        m_oToolTip.SetToolTip(cLeer, frmDemo.GetMis(356))

		For iIndiceCfg = 1 To 30
			m_oToolTip.SetToolTip(GetButtonCfg(iIndiceCfg), frmDemo.GetMis(357))
		Next 
		
		m_oToolTip.SetToolTip(cmdReadCfgRF, frmDemo.GetMis(358))
		m_oToolTip.SetToolTip(cmdWriteCfgRF, frmDemo.GetMis(359))
		
		m_oToolTip.SetToolTip(eSecLevel, frmDemo.GetMis(INI_MIS_TIP_EDIT))
		m_oToolTip.SetToolTip(eSecPass, frmDemo.GetMis(366))
		m_oToolTip.SetToolTip(txtOutNum, frmDemo.GetMis(367))
		m_oToolTip.SetToolTip(txtOutTime, frmDemo.GetMis(368))
		m_oToolTip.SetToolTip(txtRelNum, frmDemo.GetMis(369))
		m_oToolTip.SetToolTip(txtRelTime, frmDemo.GetMis(370))
		m_oToolTip.SetToolTip(txtStatus1, frmDemo.GetMis(371))
		m_oToolTip.SetToolTip(txtStatus2, frmDemo.GetMis(372))
		m_oToolTip.SetToolTip(txtRF_Gan, frmDemo.GetMis(373))
		m_oToolTip.SetToolTip(txtRF_TOut, frmDemo.GetMis(374))
		
		
		For iIndiceCfg = 1 To 30
			
			' Label and tooltip numbers are consecutive from their base constants, so row 1 uses
			' the base itself and row 30 uses base + 29.
			GetLabelCfg(iIndiceCfg).Text = frmDemo.GetMis(INI_MIS_PAR + iIndiceCfg - 1)
            m_oToolTip.SetToolTip(GetEditBoxCfg(iIndiceCfg), frmDemo.GetMis(INI_MIS_TIP_PAR + iIndiceCfg - 1))
			
		Next 
		
		
		' This loop must follow the one above because it reads the label text set there.
		' Characters 5 to 7 are checked, so a label such as "P07 RFU" gives "RFU".
		For iIndiceCfg = 1 To 30
			
			sAux = Mid(GetLabelCfg(iIndiceCfg).Text, 5, 3)
			
			If sAux = "RFU" Or sAux = "---" Then
				' RGB(255, 255, 192) is a pale yellow that marks rows labelled RFU or "---". All
				' other rows get white, so the colour is reset on each run.
				GetEditBoxCfg(iIndiceCfg).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
				
			Else
				
				GetEditBoxCfg(iIndiceCfg).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
			End If
			
		Next 
		
	End Sub
	
	''' <summary>
	''' Stores this form's own enable flag, then applies it together with the frmDemo flags.
	''' </summary>
	Private Sub SetEnableButtons(ByRef bEnable As Boolean)
		m_bEnButtons = bEnable
		EnableButtons()
	End Sub
	
	Private Sub EnableButtons()
		Dim bEval As System.Boolean
		
		
		' Buttons are usable only when all three flags are True. Any one of them being False turns
		' every listed button off.
		If m_bEnButtons = False Or frmDemo.m_bEnableButtons = False Or frmDemo.m_bSetUpRD = False Then
			bEval = False
		Else
			bEval = True
		End If
		
		
		cmdGetCfg.Enabled = bEval
		cmdFacCfg.Enabled = bEval
		cmdApplyCfg.Enabled = bEval
		cSetSecurityLevel.Enabled = bEval
		cmdActivateDigOut.Enabled = bEval
		cmdSwitchDigOutOn.Enabled = bEval
		cmdSwitchDigOutOff.Enabled = bEval
		cmdActivateRelay.Enabled = bEval
		cmdSwitchRelayOn.Enabled = bEval
		cmdSwitchRelayOff.Enabled = bEval
        cProgramar.Enabled = bEval
        cLeer.Enabled = bEval

		Dim iIndice As Short
		
		For iIndice = 1 To 30
			GetButtonCfg(iIndice).Enabled = bEval
		Next 
		
		cmdReadCfgRF.Enabled = bEval
		' cmdWriteCfgRF is turned on with the others, so every call here enables it again, even
		' after a 254 answer had turned it off.
		cmdWriteCfgRF.Enabled = bEval
		
	End Sub
End Class
