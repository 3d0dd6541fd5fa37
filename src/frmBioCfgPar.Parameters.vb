' Lets the user edit numbered configuration parameters and network parameters and send each one on
' its own. Configuration values are numbers from 0 to 255, and network values are free text. A Set
' click goes to SetCfg or SetNet. These disable the buttons, send the value through frmDemo.BioNET
' or frmDemo.BioKSP (chosen by frmDemo.m_bUseBioNet), then pump the message loop until frmDemo
' reports the parameter number back or m_iTimeOut reaches zero. Confirmed values are kept in
' m_iValCfg and m_sValNet, and every edit-box change calls RefDifCfg or RefDifNet to paint the
' text black when it matches the kept value and red when it does not. EnableButtons combines this
' form's own flag with two flags on frmDemo, and keeps a fixed set of parameters read-only
' whatever the flags say.
Option Strict Off
Option Explicit On

Imports System
Imports System.Math
Imports KNet

Partial Public Class frmBioCfgPar
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each Set click handler below only forwards its own parameter number to SetCfg, which uses
	''' that number for the edit box, the value sent and the stored copy. The number in each handler
	''' must therefore match the button it handles. EnableButtons always leaves buttons 36 to 42
	''' disabled.
	''' </summary>
	Private Sub cmdSetCfg_30_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_30.Click
		SetCfg(30)
	End Sub
	
	Private Sub cmdSetCfg_31_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_31.Click
		SetCfg(31)
	End Sub
	
	Private Sub cmdSetCfg_32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_32.Click
		SetCfg(32)
	End Sub
	
	Private Sub cmdSetCfg_33_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_33.Click
		SetCfg(33)
	End Sub
	
	Private Sub cmdSetCfg_34_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_34.Click
		SetCfg(34)
	End Sub
	
	Private Sub cmdSetCfg_35_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_35.Click
		SetCfg(35)
	End Sub
	
	Private Sub cmdSetCfg_36_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_36.Click
		SetCfg(36)
	End Sub
	
	Private Sub cmdSetCfg_37_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_37.Click
		SetCfg(37)
	End Sub
	
	Private Sub cmdSetCfg_38_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_38.Click
		SetCfg(38)
	End Sub
	
	Private Sub cmdSetCfg_39_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_39.Click
		SetCfg(39)
	End Sub
	
	Private Sub cmdSetCfg_40_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_40.Click
		SetCfg(40)
	End Sub
	
	Private Sub cmdSetCfg_41_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_41.Click
		SetCfg(41)
	End Sub
	
	Private Sub cmdSetCfg_42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfg_42.Click
		SetCfg(42)
	End Sub
	
	''' <summary>
	''' Every change to a value box, typed or assigned in code (including the assignment in
	''' ShowParCfg), recolours it through RefDifCfg. The controls are named with two digits
	''' (eParCfg_01), but the number passed is the plain parameter number.
	''' </summary>
	Private Sub eParCfg_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_01.TextChanged
		RefDifCfg(1)
	End Sub
	
	Private Sub eParCfg_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_02.TextChanged
		RefDifCfg(2)
	End Sub
	
	Private Sub eParCfg_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_03.TextChanged
		RefDifCfg(3)
	End Sub
	
	Private Sub eParCfg_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_04.TextChanged
		RefDifCfg(4)
	End Sub
	
	Private Sub eParCfg_5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_05.TextChanged
		RefDifCfg(5)
	End Sub
	
	Private Sub eParCfg_6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_06.TextChanged
		RefDifCfg(6)
	End Sub
	
	Private Sub eParCfg_7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_07.TextChanged
		RefDifCfg(7)
	End Sub
	
	Private Sub eParCfg_8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_08.TextChanged
		RefDifCfg(8)
	End Sub
	
	Private Sub eParCfg_9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_09.TextChanged
		RefDifCfg(9)
	End Sub
	
	Private Sub eParCfg_10_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_10.TextChanged
		RefDifCfg(10)
	End Sub
	
	Private Sub eParCfg_11_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_11.TextChanged
		RefDifCfg(11)
	End Sub
	
	Private Sub eParCfg_12_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_12.TextChanged
		RefDifCfg(12)
	End Sub
	
	Private Sub eParCfg_13_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_13.TextChanged
		RefDifCfg(13)
	End Sub
	
	Private Sub eParCfg_14_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_14.TextChanged
		RefDifCfg(14)
	End Sub
	
	Private Sub eParCfg_15_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_15.TextChanged
		RefDifCfg(15)
	End Sub
	
	Private Sub eParCfg_16_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_16.TextChanged
		RefDifCfg(16)
	End Sub
	
	Private Sub eParCfg_17_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_17.TextChanged
		RefDifCfg(17)
	End Sub
	
	Private Sub eParCfg_18_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_18.TextChanged
		RefDifCfg(18)
	End Sub
	
	Private Sub eParCfg_19_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_19.TextChanged
		RefDifCfg(19)
	End Sub
	
	Private Sub eParCfg_20_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_20.TextChanged
		RefDifCfg(20)
	End Sub
	
	Private Sub eParCfg_21_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_21.TextChanged
		RefDifCfg(21)
	End Sub
	
	Private Sub eParCfg_22_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_22.TextChanged
		RefDifCfg(22)
	End Sub
	
	Private Sub eParCfg_23_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_23.TextChanged
		RefDifCfg(23)
	End Sub
	
	Private Sub eParCfg_24_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_24.TextChanged
		RefDifCfg(24)
	End Sub
	
	Private Sub eParCfg_25_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_25.TextChanged
		RefDifCfg(25)
	End Sub
	
	Private Sub eParCfg_26_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_26.TextChanged
		RefDifCfg(26)
	End Sub
	
	Private Sub eParCfg_27_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_27.TextChanged
		RefDifCfg(27)
	End Sub
	
	Private Sub eParCfg_28_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_28.TextChanged
		RefDifCfg(28)
	End Sub
	
	Private Sub eParCfg_29_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_29.TextChanged
		RefDifCfg(29)
	End Sub
	
	Private Sub eParCfg_30_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_30.TextChanged
		RefDifCfg(30)
	End Sub
	
	Private Sub eParCfg_31_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_31.TextChanged
		RefDifCfg(31)
	End Sub
	
	Private Sub eParCfg_32_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_32.TextChanged
		RefDifCfg(32)
	End Sub
	
	Private Sub eParCfg_33_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_33.TextChanged
		RefDifCfg(33)
	End Sub
	
	Private Sub eParCfg_34_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_34.TextChanged
		RefDifCfg(34)
	End Sub
	
	Private Sub eParCfg_35_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_35.TextChanged
		RefDifCfg(35)
	End Sub
	
	Private Sub eParCfg_36_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_36.TextChanged
		RefDifCfg(36)
	End Sub
	
	Private Sub eParCfg_37_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_37.TextChanged
		RefDifCfg(37)
	End Sub
	
	Private Sub eParCfg_38_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_38.TextChanged
		RefDifCfg(38)
	End Sub
	
	Private Sub eParCfg_39_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_39.TextChanged
		RefDifCfg(39)
	End Sub
	
	Private Sub eParCfg_40_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_40.TextChanged
		RefDifCfg(40)
	End Sub
	
	Private Sub eParCfg_41_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_41.TextChanged
		RefDifCfg(41)
	End Sub
	
	Private Sub eParCfg_42_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfg_42.TextChanged
		RefDifCfg(42)
	End Sub
	
	''' <summary>
	''' Network Set buttons pass their box number, not the parameter number. SetNet maps boxes 17
	''' and 18 to parameters 30 and 31 before sending.
	''' </summary>
	Private Sub cmdSetCfgNet_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_1.Click
		SetNet(1)
	End Sub
	
	Private Sub cmdSetCfgNet_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_2.Click
		SetNet(2)
	End Sub
	
	Private Sub cmdSetCfgNet_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_3.Click
		SetNet(3)
	End Sub
	
	Private Sub cmdSetCfgNet_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_4.Click
		SetNet(4)
	End Sub
	
	Private Sub cmdSetCfgNet_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_5.Click
		SetNet(5)
	End Sub
	
	Private Sub cmdSetCfgNet_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_6.Click
		SetNet(6)
	End Sub
	
	Private Sub cmdSetCfgNet_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_7.Click
		SetNet(7)
	End Sub
	
	Private Sub cmdSetCfgNet_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_8.Click
		SetNet(8)
	End Sub
	
	Private Sub cmdSetCfgNet_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_9.Click
		SetNet(9)
	End Sub
	
	Private Sub cmdSetCfgNet_10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_10.Click
		SetNet(10)
	End Sub
	
	Private Sub cmdSetCfgNet_11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_11.Click
		SetNet(11)
	End Sub
	
	Private Sub cmdSetCfgNet_12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_12.Click
		SetNet(12)
	End Sub
	
	Private Sub cmdSetCfgNet_13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_13.Click
		SetNet(13)
	End Sub
	
	Private Sub cmdSetCfgNet_14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_14.Click
		SetNet(14)
	End Sub
	
	Private Sub cmdSetCfgNet_15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_15.Click
		SetNet(15)
	End Sub
	
	Private Sub cmdSetCfgNet_16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_16.Click
		SetNet(16)
	End Sub
	
	Private Sub cmdSetCfgNet_17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_17.Click
		SetNet(17)
	End Sub
	
	Private Sub cmdSetCfgNet_18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCfgNet_18.Click
		SetNet(18)
	End Sub
	
	''' <summary>
	''' Each network box recolours itself on any text change by comparing its text with the kept
	''' string for the same box number.
	''' </summary>
	Private Sub eParCfgNet_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_1.TextChanged
		RefDifNet(1)
	End Sub
	
	Private Sub eParCfgNet_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_2.TextChanged
		RefDifNet(2)
	End Sub
	
	Private Sub eParCfgNet_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_3.TextChanged
		RefDifNet(3)
	End Sub
	
	Private Sub eParCfgNet_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_4.TextChanged
		RefDifNet(4)
	End Sub
	
	Private Sub eParCfgNet_5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_5.TextChanged
		RefDifNet(5)
	End Sub
	
	Private Sub eParCfgNet_6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_6.TextChanged
		RefDifNet(6)
	End Sub
	
	Private Sub eParCfgNet_7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_7.TextChanged
		RefDifNet(7)
	End Sub
	
	Private Sub eParCfgNet_8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_8.TextChanged
		RefDifNet(8)
	End Sub
	
	Private Sub eParCfgNet_9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_9.TextChanged
		RefDifNet(9)
	End Sub
	
	Private Sub eParCfgNet_10_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_10.TextChanged
		RefDifNet(10)
	End Sub
	
	Private Sub eParCfgNet_11_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_11.TextChanged
		RefDifNet(11)
	End Sub
	
	Private Sub eParCfgNet_12_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_12.TextChanged
		RefDifNet(12)
	End Sub
	
	Private Sub eParCfgNet_13_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_13.TextChanged
		RefDifNet(13)
	End Sub
	
	Private Sub eParCfgNet_14_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_14.TextChanged
		RefDifNet(14)
	End Sub
	
	Private Sub eParCfgNet_15_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_15.TextChanged
		RefDifNet(15)
	End Sub
	
	Private Sub eParCfgNet_16_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_16.TextChanged
		RefDifNet(16)
	End Sub
	
	Private Sub eParCfgNet_17_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_17.TextChanged
		RefDifNet(17)
	End Sub
	
	Private Sub eParCfgNet_18_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eParCfgNet_18.TextChanged
		RefDifNet(18)
	End Sub
	
	''' <summary>
	''' Records sValPar as the confirmed value for parameter iNumPar and then shows it. The stored
	''' copy is written before the text because setting Text raises TextChanged, which runs
	''' RefDifCfg against m_iValCfg; in the other order the box would be compared with the old
	''' value. Only Val of the string is kept, so "12 ms" is stored as 12 while the box shows the
	''' full text.
	''' </summary>
	Private Sub ShowParCfg(ByVal iNumPar As Byte, ByVal sValPar As String)
		m_iValCfg(iNumPar) = Val(sValPar)
		GetEditBoxCfg(iNumPar).Text = sValPar
	End Sub
	''' <summary>
	''' Same order as ShowParCfg, but the whole string is kept, because RefDifNet compares text
	''' exactly rather than by number.
	''' </summary>
	Private Sub ShowParNet(ByVal iNumBox As Byte, ByVal sValPar As String)
		m_sValNet(iNumBox) = sValPar
		GetEditBoxNet(iNumBox).Text = sValPar
	End Sub
	
	''' <summary>
	''' Sends the value in box iNumBox as configuration parameter iNumBox and waits for
	''' confirmation. Only a reply that echoes the same parameter number in frmDemo.m_iSetConfig
	''' makes the value the confirmed one. A failed send, a timeout or a different number shows the
	''' error message and leaves m_iValCfg unchanged, so a box whose text differs from the old value
	''' stays red.
	''' </summary>
	Private Sub SetCfg(ByVal iNumBox As Byte)
		' All five locals are Byte. HR and CH are never assigned, so the BioKSP call receives 0
		' for both.
		Dim iStat, iNum, iVal, HR, CH As Byte
		
		' The value is narrowed to a Byte, so the box must hold a number from 0 to 255. Val
		' ignores anything after the leading number. Any other number shows the error and sends
		' nothing.
		If Val(GetEditBoxCfg(iNumBox).Text) < 0 Or Val(GetEditBoxCfg(iNumBox).Text) > 255 Then
			' The same message, frmDemo.GetMis(482), is used for a rejected range and for a failed
			' confirmation. This early exit happens before the buttons are disabled, so nothing
			' needs re-enabling.
			MsgBox(frmDemo.GetMis(482), MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		' Buttons are disabled before sending because the wait loop below runs DoEvents. Without
		' this, a second Set click could start another SetCfg or SetNet in the middle of this one,
		' and both would share frmDemo's reply fields.
		SetEnableButtons(False)
		
		iNum = iNumBox
		' With Option Strict Off, the Double from Val is rounded when converted to Byte, so 12.6
		' is sent as 13. The range check above already rejects anything that would overflow, such
		' as 255.6.
		iVal = Val(GetEditBoxCfg(iNum).Text)
		
		' Cleared before the send so the loop and the check after it can tell a fresh reply from
		' one left by an earlier call.
		frmDemo.m_iSetConfig = 0
		' m_bUseBioNet decides which of the two interfaces carries the request. BioKSP takes HR
		' and CH ahead of the parameter number and value.
		If frmDemo.m_bUseBioNet Then
			iStat = frmDemo.BioNET.SetConfig(iNum, iVal)
		Else
			iStat = frmDemo.BioKSP.SetConfig(HR, CH, iNum, iVal)
		End If
		' The status line is written before waiting, so it reports the send result returned in
		' iStat, not the later confirmation.
		SetTextStatus("SetConfig(&H" & Hex2(iNum) & ", &H" & Hex2(iVal) & "): " & CStr(iStat))
		
		' Waits only when the send succeeded (0), until something outside this method sets
		' m_iSetConfig to a nonzero value or m_iTimeOut runs out. Both failures leave 0.
		m_iTimeOut = 20
		' The loop never changes m_iTimeOut or m_iSetConfig itself. DoEvents lets queued events
		' and timers run so that other code can change them, and Sleep(1) keeps the loop from
		' spinning at full speed.
		While (iStat = 0) And (frmDemo.m_iSetConfig = 0) And (m_iTimeOut <> 0)
			System.Windows.Forms.Application.DoEvents()
			System.Threading.Thread.Sleep(1)
		End While
		
		' Example: sending parameter 30 is confirmed only when m_iSetConfig comes back as 30. A
		' reply of 31, or a timeout that leaves it at 0, takes the error branch.
		If frmDemo.m_iSetConfig = iNum Then
			m_iValCfg(iNum) = iVal
		Else
			MsgBox(frmDemo.GetMis(482), MsgBoxStyle.Critical)
		End If
		' Recolouring runs in both branches. After success the text matches the new m_iValCfg
		' entry and turns black.
		RefDifCfg(iNum)
		
		SetEnableButtons(True)
	End Sub
	
	''' <summary>
	''' Sends the text in network box iNumBox and waits for confirmation the same way SetCfg does,
	''' but through frmDemo.m_iSetConfigNet. The box number and the parameter number differ only for
	''' boxes 17 and 18, so the stored copy and the recolouring use iNumBox, while the send and the
	''' reply check use iNum. The text is sent as typed, with no range or format check here.
	''' </summary>
	Private Sub SetNet(ByVal iNumBox As Integer)
		Dim iStat, iNum, HR, CH As Byte
		Dim sVal As String
		
		sVal = ""
		SetEnableButtons(False)
		
		iNum = iNumBox
		' Example: box 17 sends parameter 30 and is confirmed only by a reply of 30, after which
		' m_sValNet(17) holds the text. Box 5 sends and expects 5.
		If iNum = 17 Then iNum = 30
		If iNum = 18 Then iNum = 31
		' The text is read once, after the buttons are disabled, and the same string goes into the
		' send, the status line and, on success, m_sValNet.
		sVal = GetEditBoxNet(iNumBox).Text
		
		frmDemo.m_iSetConfigNet = 0
		If frmDemo.m_bUseBioNet Then
			iStat = frmDemo.BioNET.SetConfigNet(iNum, sVal)
		Else
			' HR and CH are never assigned here either, so BioKSP receives 0 for both.
			iStat = frmDemo.BioKSP.SetConfigNet(HR, CH, iNum, sVal)
		End If
		SetTextStatus("SetConfigNet(&H" & Hex2(iNum) & "," & sVal & "): " & CStr(iStat))
		
		' Same wait as in SetCfg: it runs only while the send status is 0, no reply number has
		' arrived and m_iTimeOut is still nonzero.
		m_iTimeOut = 20
		While (iStat = 0) And (frmDemo.m_iSetConfigNet = 0) And (m_iTimeOut <> 0)
			System.Windows.Forms.Application.DoEvents()
			System.Threading.Thread.Sleep(1)
		End While
		
		' A mismatch keeps the old m_sValNet entry, so RefDifNet below shows red whenever the box
		' text differs from it.
		If frmDemo.m_iSetConfigNet = iNum Then
			m_sValNet(iNumBox) = sVal
		Else
			MsgBox(frmDemo.GetMis(482), MsgBoxStyle.Critical)
		End If
		RefDifNet(iNumBox)
		
		SetEnableButtons(True)
	End Sub
	
	''' <summary>
	''' Compares numerically through Val, so text that differs only after the leading number still
	''' counts as equal. With 12 stored, "12", " 12" and "12abc" all show black, and an empty box
	''' equals a stored 0. Any exception raised during the comparison paints the box red.
	''' </summary>
	Private Sub RefDifCfg(ByVal iNumBox As Byte)
		Dim eBox As System.Windows.Forms.TextBox
		
		eBox = GetEditBoxCfg(iNumBox)
		Try
			If Val(eBox.Text) = m_iValCfg(iNumBox) Then
				eBox.ForeColor = System.Drawing.Color.Black
			Else
				eBox.ForeColor = System.Drawing.Color.Red
			End If
		Catch ex As Exception
			eBox.ForeColor = System.Drawing.Color.Red
		End Try
	End Sub
	
	''' <summary>
	''' Compares the exact strings, so a trailing space or any other extra character shows red even
	''' when the value would mean the same thing.
	''' </summary>
	Private Sub RefDifNet(ByVal iNumBox As Byte)
		Dim eBox As System.Windows.Forms.TextBox
		
		eBox = GetEditBoxNet(iNumBox)
		If eBox.Text = m_sValNet(iNumBox) Then
			eBox.ForeColor = System.Drawing.Color.Black
		Else
			eBox.ForeColor = System.Drawing.Color.Red
		End If
	End Sub
	
	''' <summary>
	''' Maps a parameter number from 1 to 42 to its label; any other number returns Nothing.
	''' </summary>
	Private Function GetLabelCfg(ByVal iNumBox As Byte) As System.Windows.Forms.Label
		Dim lParCfg As System.Windows.Forms.Label = Nothing
		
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
			Case 31
				lParCfg = lParCfg_31
			Case 32
				lParCfg = lParCfg_32
			Case 33
				lParCfg = lParCfg_33
			Case 34
				lParCfg = lParCfg_34
			Case 35
				lParCfg = lParCfg_35
			Case 36
				lParCfg = lParCfg_36
			Case 37
				lParCfg = lParCfg_37
			Case 38
				lParCfg = lParCfg_38
			Case 39
				lParCfg = lParCfg_39
			Case 40
				lParCfg = lParCfg_40
			Case 41
				lParCfg = lParCfg_41
			Case 42
				lParCfg = lParCfg_42
		End Select
		
		GetLabelCfg = lParCfg
	End Function
	
	''' <summary>
	''' Maps a parameter number from 1 to 42 to its value box and returns Nothing for any other
	''' number. SetCfg, RefDifCfg and ShowParCfg use the result directly without checking it.
	''' </summary>
	Private Function GetEditBoxCfg(ByVal iNumBox As Byte) As System.Windows.Forms.TextBox
		Dim eParCfg As System.Windows.Forms.TextBox = Nothing
		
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
			Case 31
				eParCfg = eParCfg_31
			Case 32
				eParCfg = eParCfg_32
			Case 33
				eParCfg = eParCfg_33
			Case 34
				eParCfg = eParCfg_34
			Case 35
				eParCfg = eParCfg_35
			Case 36
				eParCfg = eParCfg_36
			Case 37
				eParCfg = eParCfg_37
			Case 38
				eParCfg = eParCfg_38
			Case 39
				eParCfg = eParCfg_39
			Case 40
				eParCfg = eParCfg_40
			Case 41
				eParCfg = eParCfg_41
			Case 42
				eParCfg = eParCfg_42
		End Select
		
		GetEditBoxCfg = eParCfg
	End Function
	''' <summary>
	''' Maps network box numbers 1 to 18 to their text boxes, and other numbers to Nothing. The
	''' index is the box number, not the parameter number that SetNet sends for boxes 17 and 18.
	''' </summary>
	Private Function GetEditBoxNet(ByVal iNumBox As Byte) As System.Windows.Forms.TextBox
		Dim eParNet As System.Windows.Forms.TextBox = Nothing
		
		Select Case iNumBox
			Case 1
				eParNet = eParCfgNet_1
			Case 2
				eParNet = eParCfgNet_2
			Case 3
				eParNet = eParCfgNet_3
			Case 4
				eParNet = eParCfgNet_4
			Case 5
				eParNet = eParCfgNet_5
			Case 6
				eParNet = eParCfgNet_6
			Case 7
				eParNet = eParCfgNet_7
			Case 8
				eParNet = eParCfgNet_8
			Case 9
				eParNet = eParCfgNet_9
			Case 10
				eParNet = eParCfgNet_10
			Case 11
				eParNet = eParCfgNet_11
			Case 12
				eParNet = eParCfgNet_12
			Case 13
				eParNet = eParCfgNet_13
			Case 14
				eParNet = eParCfgNet_14
			Case 15
				eParNet = eParCfgNet_15
			Case 16
				eParNet = eParCfgNet_16
			Case 17
				eParNet = eParCfgNet_17
			Case 18
				eParNet = eParCfgNet_18
		End Select
		
		GetEditBoxNet = eParNet
	End Function
	
	''' <summary>
	''' Turns a version string into a display name chosen by its first two characters alone; the
	''' rest of the string is ignored. Example: a string starting "63" gives the third name listed.
	''' Any other prefix, including a string shorter than two characters, gives the question-mark
	''' placeholder. The argument is ByRef but is only read.
	''' </summary>
	Private Function ConvVerFW(ByRef m_sFWVersion As String) As String
		Dim sFW, sRes As String
		
		sRes = ""
		
		sFW = Mid(m_sFWVersion, 1, 2)
		If sFW = "61" Then
			sRes = "Biomax2-OnLine"
		ElseIf sFW = "62" Then 
			sRes = "Kbio2-OnLine"
		ElseIf sFW = "63" Then 
			sRes = "Kbio2-OffLine"
		ElseIf sFW = "65" Then 
			sRes = "FingerVein-OnLine"
		Else
			sRes = "???????"
		End If
		
		ConvVerFW = sRes
	End Function
	
	''' <summary>
	''' Stores this form's own enable flag and reapplies the combined state. SetCfg and SetNet call
	''' it with False before sending and with True when done.
	''' </summary>
	Private Sub SetEnableButtons(ByVal bEnable As Boolean)
		m_bEnableButtons = bEnable
		EnableButtons()
	End Sub
	
	''' <summary>
	''' A button is enabled only when this form's flag, frmDemo.m_bEnableButtons and
	''' frmDemo.m_bSetUpBM are all True, so clearing any one of them disables every button listed
	''' here. The frmDemo flags are read only when this runs, so it must be called again after they
	''' change for the buttons to follow.
	''' </summary>
	Private Sub EnableButtons()
		Dim bEnable As Boolean
		
		bEnable = False
		If (m_bEnableButtons And frmDemo.m_bEnableButtons And frmDemo.m_bSetUpBM) Then bEnable = True
		
		cmdGetCfg.Enabled = bEnable
		cmdFacCfg.Enabled = bEnable
		cmdGetCfgNet.Enabled = bEnable
		cmdFacCfgNet.Enabled = bEnable
		cmdApplyCfg.Enabled = bEnable
		
		cmdSetCfg_01.Enabled = bEnable
		cmdSetCfg_02.Enabled = bEnable
		cmdSetCfg_03.Enabled = bEnable
		cmdSetCfg_04.Enabled = bEnable
		cmdSetCfg_05.Enabled = bEnable
		cmdSetCfg_06.Enabled = bEnable
		cmdSetCfg_07.Enabled = bEnable
		cmdSetCfg_08.Enabled = bEnable
		cmdSetCfg_09.Enabled = bEnable
		cmdSetCfg_10.Enabled = bEnable
		cmdSetCfg_11.Enabled = bEnable
		cmdSetCfg_12.Enabled = bEnable
		cmdSetCfg_13.Enabled = bEnable
		cmdSetCfg_14.Enabled = bEnable
		cmdSetCfg_15.Enabled = bEnable
		cmdSetCfg_16.Enabled = bEnable
		cmdSetCfg_17.Enabled = bEnable
		cmdSetCfg_18.Enabled = bEnable
		cmdSetCfg_19.Enabled = bEnable
		cmdSetCfg_20.Enabled = bEnable
		
		cmdSetCfg_21.Enabled = bEnable
		cmdSetCfg_22.Enabled = bEnable
		cmdSetCfg_23.Enabled = bEnable
		cmdSetCfg_24.Enabled = bEnable
		cmdSetCfg_25.Enabled = bEnable
		cmdSetCfg_26.Enabled = bEnable
		cmdSetCfg_27.Enabled = bEnable
		cmdSetCfg_28.Enabled = bEnable
		cmdSetCfg_29.Enabled = bEnable
		cmdSetCfg_30.Enabled = bEnable
		cmdSetCfg_31.Enabled = bEnable
		cmdSetCfg_32.Enabled = bEnable
		cmdSetCfg_33.Enabled = bEnable
		cmdSetCfg_34.Enabled = bEnable
		cmdSetCfg_35.Enabled = bEnable
		cmdSetCfg_36.Enabled = bEnable
		cmdSetCfg_37.Enabled = bEnable
		cmdSetCfg_38.Enabled = bEnable
		cmdSetCfg_39.Enabled = bEnable
		cmdSetCfg_40.Enabled = bEnable
		cmdSetCfg_41.Enabled = bEnable
		cmdSetCfg_42.Enabled = bEnable
		
		cmdSetCfgNet_1.Enabled = bEnable
		cmdSetCfgNet_2.Enabled = bEnable
		cmdSetCfgNet_3.Enabled = bEnable
		cmdSetCfgNet_4.Enabled = bEnable
		cmdSetCfgNet_5.Enabled = bEnable
		cmdSetCfgNet_6.Enabled = bEnable
		cmdSetCfgNet_7.Enabled = bEnable
		cmdSetCfgNet_8.Enabled = bEnable
		cmdSetCfgNet_9.Enabled = bEnable
		cmdSetCfgNet_10.Enabled = bEnable
		cmdSetCfgNet_11.Enabled = bEnable
		cmdSetCfgNet_12.Enabled = bEnable
		cmdSetCfgNet_13.Enabled = bEnable
		cmdSetCfgNet_14.Enabled = bEnable
		cmdSetCfgNet_15.Enabled = bEnable
		cmdSetCfgNet_16.Enabled = bEnable
		cmdSetCfgNet_17.Enabled = bEnable
		cmdSetCfgNet_18.Enabled = bEnable
		
		' These lines run after the general assignments above, so they always win: parameters 36
		' to 42 stay read-only with a tinted background whatever the flags are. Moving them above
		' would let the earlier lines re-enable cmdSetCfg_36 to cmdSetCfg_42.
		lParCfg_36.Enabled = False
		lParCfg_37.Enabled = False
		lParCfg_38.Enabled = False
		lParCfg_39.Enabled = False
		lParCfg_40.Enabled = False
		lParCfg_41.Enabled = False
		lParCfg_42.Enabled = False
		eParCfg_36.Enabled = False
		eParCfg_37.Enabled = False
		eParCfg_38.Enabled = False
		eParCfg_39.Enabled = False
		eParCfg_40.Enabled = False
		eParCfg_41.Enabled = False
		eParCfg_42.Enabled = False
		' RGB builds an OLE colour value that FromOle turns back into a Color. The result is the
		' same light tint used for every read-only box on this form.
		eParCfg_36.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfg_37.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfg_38.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfg_39.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfg_40.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfg_41.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfg_42.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		cmdSetCfg_36.Enabled = False
		cmdSetCfg_37.Enabled = False
		cmdSetCfg_38.Enabled = False
		cmdSetCfg_39.Enabled = False
		cmdSetCfg_40.Enabled = False
		cmdSetCfg_41.Enabled = False
		cmdSetCfg_42.Enabled = False
		
		' Network boxes 4, 10, 11 and 12 are kept read-only the same way. They are placed after
		' the general network-button lines so the flags cannot re-enable them.
		cmdSetCfgNet_4.Enabled = False
		cmdSetCfgNet_10.Enabled = False
		cmdSetCfgNet_11.Enabled = False
		cmdSetCfgNet_12.Enabled = False
		eParCfgNet_4.Enabled = False
		eParCfgNet_10.Enabled = False
		eParCfgNet_11.Enabled = False
		eParCfgNet_12.Enabled = False
		eParCfgNet_4.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfgNet_10.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfgNet_11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
		eParCfgNet_12.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
	End Sub
	
	''' <summary>
	''' Forwards the text to frmDemo's status line. The callers here pass concatenated expressions,
	''' so the ByRef argument only ever refers to a temporary string.
	''' </summary>
	Private Sub SetTextStatus(ByRef sTextStatus As String)
		frmDemo.SetTextStatus(sTextStatus)
	End Sub
End Class
