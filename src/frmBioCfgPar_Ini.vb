' Fills the form's caption, frame titles, labels and button captions, plus the tooltips of its
' buttons and edit boxes, with strings that frmDemo.GetMis returns for numeric indices. The
' hardware type in frmDemo.m_iTipHard picks which block of indices supplies the 42
' configuration-row labels and their edit-box tooltips. The network rows, action buttons and
' frames use fixed indices whatever the hardware type. Once the row labels are filled, their text
' is read back to choose each edit box's background colour, and EnableButtons is called last. The
' tooltips all go through the form's shared m_oToolTip instance.
Partial Public Class frmBioCfgPar
    Inherits Form

    ''' <summary>
    ''' Reads frmDemo.m_iTipHard and frmDemo.GetMis and writes into many controls, so the controls
    ''' and m_oToolTip must exist before it runs. It keeps no state of its own: calling it again
    ''' re-reads the same indices and overwrites every caption, tooltip and row colour it touches.
    ''' </summary>
    Private Sub IniMis()

        ' Base index of the configuration-row labels. Row n (1 to 42) reads index idxLabTipMand +
        ' n, so the base itself is never requested.
        Dim idxLabTipMand As Short
        ' Base index of the edit-box tooltips, used the same way as idxLabTipMand. In every case
        ' it is 45 above idxLabTipMand, and each block spans 42 entries.
        Dim idxLabCfg As Short
        ' Holds characters 5 to 7 of each row label during the colouring loop below.
        Dim strStato As String

        ' Any value other than 2 or 3, including 0, 1 or a negative number, falls into Case Else.
        ' A new hardware type therefore needs its own Case, or it silently gets the default
        ' blocks.
        Select Case frmDemo.m_iTipHard
            ' For type 2, row 1's label comes from index 620 and row 42's label from 661. The
            ' tooltips run from 665 to 706.
            Case 2
                idxLabTipMand = 619
                idxLabCfg = 664

            ' For type 3, the labels run from 710 to 751 and the tooltips from 755 to 796. The
            ' largest index is 796, so Short holds all of them comfortably.
            Case 3
                idxLabTipMand = 709
                idxLabCfg = 754

            ' Default blocks: labels 530 to 571, tooltips 575 to 616.
            Case Else
                idxLabTipMand = 529
                idxLabCfg = 574
        End Select

        ' The window caption comes from a named constant rather than from a hardware-dependent
        ' block, so it does not change with m_iTipHard.
        Text = frmDemo.GetMis(INI_MIS_WIN)

        ' Row labels lParCfg_01 to lParCfg_42 take consecutive indices from the selected block.
        ' The colouring loop further down reads this text, so these assignments must stay ahead of
        ' it. Otherwise the loop would test whatever text the labels held before.
        lParCfg_01.Text = frmDemo.GetMis(idxLabTipMand + 1)
        lParCfg_02.Text = frmDemo.GetMis(idxLabTipMand + 2)
        lParCfg_03.Text = frmDemo.GetMis(idxLabTipMand + 3)
        lParCfg_04.Text = frmDemo.GetMis(idxLabTipMand + 4)
        lParCfg_05.Text = frmDemo.GetMis(idxLabTipMand + 5)
        lParCfg_06.Text = frmDemo.GetMis(idxLabTipMand + 6)
        lParCfg_07.Text = frmDemo.GetMis(idxLabTipMand + 7)
        lParCfg_08.Text = frmDemo.GetMis(idxLabTipMand + 8)
        lParCfg_09.Text = frmDemo.GetMis(idxLabTipMand + 9)
        lParCfg_10.Text = frmDemo.GetMis(idxLabTipMand + 10)
        lParCfg_11.Text = frmDemo.GetMis(idxLabTipMand + 11)
        lParCfg_12.Text = frmDemo.GetMis(idxLabTipMand + 12)
        lParCfg_13.Text = frmDemo.GetMis(idxLabTipMand + 13)
        lParCfg_14.Text = frmDemo.GetMis(idxLabTipMand + 14)
        lParCfg_15.Text = frmDemo.GetMis(idxLabTipMand + 15)
        lParCfg_16.Text = frmDemo.GetMis(idxLabTipMand + 16)
        lParCfg_17.Text = frmDemo.GetMis(idxLabTipMand + 17)
        lParCfg_18.Text = frmDemo.GetMis(idxLabTipMand + 18)
        lParCfg_19.Text = frmDemo.GetMis(idxLabTipMand + 19)
        lParCfg_20.Text = frmDemo.GetMis(idxLabTipMand + 20)
        lParCfg_21.Text = frmDemo.GetMis(idxLabTipMand + 21)
        lParCfg_22.Text = frmDemo.GetMis(idxLabTipMand + 22)
        lParCfg_23.Text = frmDemo.GetMis(idxLabTipMand + 23)
        lParCfg_24.Text = frmDemo.GetMis(idxLabTipMand + 24)
        lParCfg_25.Text = frmDemo.GetMis(idxLabTipMand + 25)
        lParCfg_26.Text = frmDemo.GetMis(idxLabTipMand + 26)
        lParCfg_27.Text = frmDemo.GetMis(idxLabTipMand + 27)
        lParCfg_28.Text = frmDemo.GetMis(idxLabTipMand + 28)
        lParCfg_29.Text = frmDemo.GetMis(idxLabTipMand + 29)
        lParCfg_30.Text = frmDemo.GetMis(idxLabTipMand + 30)
        lParCfg_31.Text = frmDemo.GetMis(idxLabTipMand + 31)
        lParCfg_32.Text = frmDemo.GetMis(idxLabTipMand + 32)
        lParCfg_33.Text = frmDemo.GetMis(idxLabTipMand + 33)
        lParCfg_34.Text = frmDemo.GetMis(idxLabTipMand + 34)
        lParCfg_35.Text = frmDemo.GetMis(idxLabTipMand + 35)
        lParCfg_36.Text = frmDemo.GetMis(idxLabTipMand + 36)
        lParCfg_37.Text = frmDemo.GetMis(idxLabTipMand + 37)
        lParCfg_38.Text = frmDemo.GetMis(idxLabTipMand + 38)
        lParCfg_39.Text = frmDemo.GetMis(idxLabTipMand + 39)
        lParCfg_40.Text = frmDemo.GetMis(idxLabTipMand + 40)
        lParCfg_41.Text = frmDemo.GetMis(idxLabTipMand + 41)
        lParCfg_42.Text = frmDemo.GetMis(idxLabTipMand + 42)

        ' All 42 per-row set buttons share one caption from index 465, whatever the hardware type.
        cmdSetCfg_01.Text = frmDemo.GetMis(465)
        cmdSetCfg_02.Text = frmDemo.GetMis(465)
        cmdSetCfg_03.Text = frmDemo.GetMis(465)
        cmdSetCfg_04.Text = frmDemo.GetMis(465)
        cmdSetCfg_05.Text = frmDemo.GetMis(465)
        cmdSetCfg_06.Text = frmDemo.GetMis(465)
        cmdSetCfg_07.Text = frmDemo.GetMis(465)
        cmdSetCfg_08.Text = frmDemo.GetMis(465)
        cmdSetCfg_09.Text = frmDemo.GetMis(465)
        cmdSetCfg_10.Text = frmDemo.GetMis(465)
        cmdSetCfg_11.Text = frmDemo.GetMis(465)
        cmdSetCfg_12.Text = frmDemo.GetMis(465)
        cmdSetCfg_13.Text = frmDemo.GetMis(465)
        cmdSetCfg_14.Text = frmDemo.GetMis(465)
        cmdSetCfg_15.Text = frmDemo.GetMis(465)
        cmdSetCfg_16.Text = frmDemo.GetMis(465)
        cmdSetCfg_17.Text = frmDemo.GetMis(465)
        cmdSetCfg_18.Text = frmDemo.GetMis(465)
        cmdSetCfg_19.Text = frmDemo.GetMis(465)
        cmdSetCfg_20.Text = frmDemo.GetMis(465)
        cmdSetCfg_21.Text = frmDemo.GetMis(465)
        cmdSetCfg_22.Text = frmDemo.GetMis(465)
        cmdSetCfg_23.Text = frmDemo.GetMis(465)
        cmdSetCfg_24.Text = frmDemo.GetMis(465)
        cmdSetCfg_25.Text = frmDemo.GetMis(465)
        cmdSetCfg_26.Text = frmDemo.GetMis(465)
        cmdSetCfg_27.Text = frmDemo.GetMis(465)
        cmdSetCfg_28.Text = frmDemo.GetMis(465)
        cmdSetCfg_29.Text = frmDemo.GetMis(465)
        cmdSetCfg_30.Text = frmDemo.GetMis(465)
        cmdSetCfg_31.Text = frmDemo.GetMis(465)
        cmdSetCfg_32.Text = frmDemo.GetMis(465)
        cmdSetCfg_33.Text = frmDemo.GetMis(465)
        cmdSetCfg_34.Text = frmDemo.GetMis(465)
        cmdSetCfg_35.Text = frmDemo.GetMis(465)
        cmdSetCfg_36.Text = frmDemo.GetMis(465)
        cmdSetCfg_37.Text = frmDemo.GetMis(465)
        cmdSetCfg_38.Text = frmDemo.GetMis(465)
        cmdSetCfg_39.Text = frmDemo.GetMis(465)
        cmdSetCfg_40.Text = frmDemo.GetMis(465)
        cmdSetCfg_41.Text = frmDemo.GetMis(465)
        cmdSetCfg_42.Text = frmDemo.GetMis(465)

        ' Every per-row set button gets the same tooltip text, from index 475. SetToolTip on a
        ' control that already has a tooltip simply replaces the text.
        m_oToolTip.SetToolTip(cmdSetCfg_01, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_02, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_03, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_04, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_05, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_06, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_07, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_08, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_09, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_10, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_11, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_12, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_13, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_14, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_15, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_16, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_17, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_18, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_19, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_20, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_21, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_22, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_23, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_24, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_25, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_25, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_26, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_27, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_28, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_29, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_30, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_31, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_32, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_33, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_34, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_35, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_36, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_37, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_38, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_39, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_40, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_41, frmDemo.GetMis(475))
        m_oToolTip.SetToolTip(cmdSetCfg_42, frmDemo.GetMis(475))

        ' Each row's edit box gets its own tooltip from the idxLabCfg block. For example, with the
        ' default type, eParCfg_01 uses 575 and eParCfg_42 uses 616.
        m_oToolTip.SetToolTip(eParCfg_01, frmDemo.GetMis(idxLabCfg + 1))
        m_oToolTip.SetToolTip(eParCfg_02, frmDemo.GetMis(idxLabCfg + 2))
        m_oToolTip.SetToolTip(eParCfg_03, frmDemo.GetMis(idxLabCfg + 3))
        m_oToolTip.SetToolTip(eParCfg_04, frmDemo.GetMis(idxLabCfg + 4))
        m_oToolTip.SetToolTip(eParCfg_05, frmDemo.GetMis(idxLabCfg + 5))
        m_oToolTip.SetToolTip(eParCfg_06, frmDemo.GetMis(idxLabCfg + 6))
        m_oToolTip.SetToolTip(eParCfg_07, frmDemo.GetMis(idxLabCfg + 7))
        m_oToolTip.SetToolTip(eParCfg_08, frmDemo.GetMis(idxLabCfg + 8))
        m_oToolTip.SetToolTip(eParCfg_09, frmDemo.GetMis(idxLabCfg + 9))
        m_oToolTip.SetToolTip(eParCfg_10, frmDemo.GetMis(idxLabCfg + 10))
        m_oToolTip.SetToolTip(eParCfg_11, frmDemo.GetMis(idxLabCfg + 11))
        m_oToolTip.SetToolTip(eParCfg_12, frmDemo.GetMis(idxLabCfg + 12))
        m_oToolTip.SetToolTip(eParCfg_13, frmDemo.GetMis(idxLabCfg + 13))
        m_oToolTip.SetToolTip(eParCfg_14, frmDemo.GetMis(idxLabCfg + 14))
        m_oToolTip.SetToolTip(eParCfg_15, frmDemo.GetMis(idxLabCfg + 15))
        m_oToolTip.SetToolTip(eParCfg_16, frmDemo.GetMis(idxLabCfg + 16))
        m_oToolTip.SetToolTip(eParCfg_17, frmDemo.GetMis(idxLabCfg + 17))
        m_oToolTip.SetToolTip(eParCfg_18, frmDemo.GetMis(idxLabCfg + 18))
        m_oToolTip.SetToolTip(eParCfg_19, frmDemo.GetMis(idxLabCfg + 19))
        m_oToolTip.SetToolTip(eParCfg_20, frmDemo.GetMis(idxLabCfg + 20))
        m_oToolTip.SetToolTip(eParCfg_21, frmDemo.GetMis(idxLabCfg + 21))
        m_oToolTip.SetToolTip(eParCfg_22, frmDemo.GetMis(idxLabCfg + 22))
        m_oToolTip.SetToolTip(eParCfg_23, frmDemo.GetMis(idxLabCfg + 23))
        m_oToolTip.SetToolTip(eParCfg_24, frmDemo.GetMis(idxLabCfg + 24))
        m_oToolTip.SetToolTip(eParCfg_25, frmDemo.GetMis(idxLabCfg + 25))
        m_oToolTip.SetToolTip(eParCfg_26, frmDemo.GetMis(idxLabCfg + 26))
        m_oToolTip.SetToolTip(eParCfg_27, frmDemo.GetMis(idxLabCfg + 27))
        m_oToolTip.SetToolTip(eParCfg_28, frmDemo.GetMis(idxLabCfg + 28))
        m_oToolTip.SetToolTip(eParCfg_29, frmDemo.GetMis(idxLabCfg + 29))
        m_oToolTip.SetToolTip(eParCfg_30, frmDemo.GetMis(idxLabCfg + 30))
        m_oToolTip.SetToolTip(eParCfg_31, frmDemo.GetMis(idxLabCfg + 31))
        m_oToolTip.SetToolTip(eParCfg_32, frmDemo.GetMis(idxLabCfg + 32))
        m_oToolTip.SetToolTip(eParCfg_33, frmDemo.GetMis(idxLabCfg + 33))
        m_oToolTip.SetToolTip(eParCfg_34, frmDemo.GetMis(idxLabCfg + 34))
        m_oToolTip.SetToolTip(eParCfg_35, frmDemo.GetMis(idxLabCfg + 35))
        m_oToolTip.SetToolTip(eParCfg_36, frmDemo.GetMis(idxLabCfg + 36))
        m_oToolTip.SetToolTip(eParCfg_37, frmDemo.GetMis(idxLabCfg + 37))
        m_oToolTip.SetToolTip(eParCfg_38, frmDemo.GetMis(idxLabCfg + 38))
        m_oToolTip.SetToolTip(eParCfg_39, frmDemo.GetMis(idxLabCfg + 39))
        m_oToolTip.SetToolTip(eParCfg_40, frmDemo.GetMis(idxLabCfg + 40))
        m_oToolTip.SetToolTip(eParCfg_41, frmDemo.GetMis(idxLabCfg + 41))
        m_oToolTip.SetToolTip(eParCfg_42, frmDemo.GetMis(idxLabCfg + 42))

        ' The 18 network-row labels use fixed, consecutive indices that do not depend on
        ' m_iTipHard. Rows 2 to 18 take 491 to 507, and row 1 takes the named constant.
        lParCfgNet_1.Text = frmDemo.GetMis(INI_MIS_LAB_NET)
        lParCfgNet_2.Text = frmDemo.GetMis(491)
        lParCfgNet_3.Text = frmDemo.GetMis(492)
        lParCfgNet_4.Text = frmDemo.GetMis(493)
        lParCfgNet_5.Text = frmDemo.GetMis(494)
        lParCfgNet_6.Text = frmDemo.GetMis(495)
        lParCfgNet_7.Text = frmDemo.GetMis(496)
        lParCfgNet_8.Text = frmDemo.GetMis(497)
        lParCfgNet_9.Text = frmDemo.GetMis(498)
        lParCfgNet_10.Text = frmDemo.GetMis(499)
        lParCfgNet_11.Text = frmDemo.GetMis(500)
        lParCfgNet_12.Text = frmDemo.GetMis(501)
        lParCfgNet_13.Text = frmDemo.GetMis(502)
        lParCfgNet_14.Text = frmDemo.GetMis(503)
        lParCfgNet_15.Text = frmDemo.GetMis(504)
        lParCfgNet_16.Text = frmDemo.GetMis(505)
        lParCfgNet_17.Text = frmDemo.GetMis(506)
        lParCfgNet_18.Text = frmDemo.GetMis(507)

        ' All 18 network set buttons share the caption at index 466, so they are distinct from the
        ' 465 used by the configuration-row buttons.
        cmdSetCfgNet_1.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_2.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_3.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_4.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_5.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_6.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_7.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_8.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_9.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_10.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_11.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_12.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_13.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_14.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_15.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_16.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_17.Text = frmDemo.GetMis(466)
        cmdSetCfgNet_18.Text = frmDemo.GetMis(466)

        ' The network set buttons share one tooltip from index 476, alongside the 475 used for the
        ' configuration-row buttons.
        m_oToolTip.SetToolTip(cmdSetCfgNet_1, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_2, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_3, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_4, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_5, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_6, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_7, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_8, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_9, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_10, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_11, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_12, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_13, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_14, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_15, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_16, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_17, frmDemo.GetMis(476))
        m_oToolTip.SetToolTip(cmdSetCfgNet_18, frmDemo.GetMis(476))

        ' Network edit-box tooltips follow the same layout as the network labels. Rows 2 to 18
        ' read 511 to 527, and row 1 reads its named constant.
        m_oToolTip.SetToolTip(eParCfgNet_1, frmDemo.GetMis(INI_MIS_TIP_NET))
        m_oToolTip.SetToolTip(eParCfgNet_2, frmDemo.GetMis(511))
        m_oToolTip.SetToolTip(eParCfgNet_3, frmDemo.GetMis(512))
        m_oToolTip.SetToolTip(eParCfgNet_4, frmDemo.GetMis(513))
        m_oToolTip.SetToolTip(eParCfgNet_5, frmDemo.GetMis(514))
        m_oToolTip.SetToolTip(eParCfgNet_6, frmDemo.GetMis(515))
        m_oToolTip.SetToolTip(eParCfgNet_7, frmDemo.GetMis(516))
        m_oToolTip.SetToolTip(eParCfgNet_8, frmDemo.GetMis(517))
        m_oToolTip.SetToolTip(eParCfgNet_9, frmDemo.GetMis(518))
        m_oToolTip.SetToolTip(eParCfgNet_10, frmDemo.GetMis(519))
        m_oToolTip.SetToolTip(eParCfgNet_11, frmDemo.GetMis(520))
        m_oToolTip.SetToolTip(eParCfgNet_12, frmDemo.GetMis(521))
        m_oToolTip.SetToolTip(eParCfgNet_13, frmDemo.GetMis(522))
        m_oToolTip.SetToolTip(eParCfgNet_14, frmDemo.GetMis(523))
        m_oToolTip.SetToolTip(eParCfgNet_15, frmDemo.GetMis(524))
        m_oToolTip.SetToolTip(eParCfgNet_16, frmDemo.GetMis(525))
        m_oToolTip.SetToolTip(eParCfgNet_17, frmDemo.GetMis(526))
        m_oToolTip.SetToolTip(eParCfgNet_18, frmDemo.GetMis(527))

        ' The two group frames get their titles. fFrame_1 uses the fixed index 456.
        fFrame_0.Text = frmDemo.GetMis(INI_MIS_FRAME)
        fFrame_1.Text = frmDemo.GetMis(456)

        '------------------------------------------------------------------------
        'Bottoni azioni
        cmdGetCfg.Text = frmDemo.GetMis(INI_MIS_CMD)
        ' The remaining action buttons take indices 461 to 464 in order after cmdGetCfg's named
        ' constant. Their tooltips below use 471 to 474 in the same order, so a new button added
        ' here needs both a caption entry and a tooltip entry.
        cmdFacCfg.Text = frmDemo.GetMis(461)
        cmdGetCfgNet.Text = frmDemo.GetMis(462)
        cmdFacCfgNet.Text = frmDemo.GetMis(463)
        cmdApplyCfg.Text = frmDemo.GetMis(464)

        '------------------------------------------------------------------------
        'Tool-tip
        m_oToolTip.SetToolTip(cmdGetCfg, frmDemo.GetMis(INI_MIS_TIP_CMD))
        ' Tooltips for the four remaining action buttons, matched one-to-one with the captions
        ' above.
        m_oToolTip.SetToolTip(cmdFacCfg, frmDemo.GetMis(471))
        m_oToolTip.SetToolTip(cmdGetCfgNet, frmDemo.GetMis(472))
        m_oToolTip.SetToolTip(cmdFacCfgNet, frmDemo.GetMis(473))
        m_oToolTip.SetToolTip(cmdApplyCfg, frmDemo.GetMis(474))

        'Abilita o meno i campi testo
        For i As Integer = 1 To 36

            ' Mid is 1-based, so this takes characters 5, 6 and 7 of the label's text. If the text
            ' has fewer than 5 characters, Mid returns an empty string, and that row ends up
            ' white. The loop covers rows 1 to 36 only, so edit boxes 37 to 42 are left with
            ' whatever BackColor they already had. GetLabelCfg and GetEditBoxCfg are addressed
            ' with the same index, so label i decides the colour of edit box i.
            strStato = Mid(GetLabelCfg(CByte(i)).Text, 5, 3)

            ' The comparison is an exact, case-sensitive string match on the three characters. For
            ' example, a label whose text has "RFU" at positions 5 to 7 matches, but "rfu" or "RF
            ' " does not.
            If strStato = "RFU" Or strStato = "---" Then

                ' A matching row gets a pale yellow background. RGB packs red in the low byte and
                ' blue in the high byte, giving the OLE colour value that ColorTranslator.FromOle
                ' expects. RGB(255, 255, 192) therefore becomes a Color with R=255, G=255, B=192.
                GetEditBoxCfg(CByte(i)).BackColor = ColorTranslator.FromOle(RGB(255, 255, 192))
            Else
                ' Every non-matching row is set to white explicitly rather than left alone. A box
                ' that was yellow from an earlier call, whose label no longer matches, is
                ' therefore reset.
                GetEditBoxCfg(CByte(i)).BackColor = ColorTranslator.FromOle(RGB(255, 255, 255))

            End If

        Next

        ' Abilita/disabilita controlli
        EnableButtons()

    End Sub

End Class
