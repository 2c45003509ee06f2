' Shows the mission's package, flight and player data on a data card user control by copying
' values from the shared Packages, tblFlight and strNames arrays into its labels, text boxes and
' radio buttons. FillAutoFlight copies the member details of the flight picked by SelFltInPack,
' and raises blnFillFlight while it does so. FillAutoPackages writes default radio, IDM and TCN
' values into every occupied package slot but touches no control. Those values appear only when
' FillDataCard runs afterwards. FillDataCard refreshes the whole card, sets which member buttons
' are enabled, and then calls FillEws, FillAttackType and FillWeaponProfile in that order.
Option Explicit On

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'Contains the names of the players

    Public Sub FillAutoFlight()
        ' The flag stays True for the whole copy and is lowered only at the end of the method, so
        ' any code that reads blnFillFlight while these Text and Checked values change will see
        ' True.
        blnFillFlight = True
        ' SelFltInPack counts from 1, while Packages and tblFlight count from 0, so a value of 3
        ' reads index 2. A value outside 1 to 5 matches no branch, so only the flag is toggled and
        ' no control changes.
        If SelFltInPack = 1 Then
            ' Checking the button for this slot marks it as selected, and lblCallsign1 takes the
            ' button's text so the header shows that callsign.
            rbnCallsign1.Checked = True
            lblCallsign1.Text = rbnCallsign1.Text
            ' The aircraft type is written to the performance control's combo box only when the
            ' package's F16 flag is set. Otherwise the combo keeps its current type.
            If Packages(0).F16 Then fclsMain.cntPerformance.cboType.Text = Packages(0).AC_Type
            ' These name labels are the same ones FillDataCard fills from strNames, so whichever
            ' of the two methods runs last sets what is shown.
            lblLead.Text = tblFlight(0).Lead_Name
            lblWing1.Text = tblFlight(0).Wing1_Name
            lblElement.Text = tblFlight(0).Elem_Name
            lblWing4.Text = tblFlight(0).Wing4_Name

            ' Each of the six groups below copies four values from the same tblFlight row, always
            ' in the order Lead, Wing1, Element, Wing4.
            txtLead_IDM.Text = tblFlight(0).Lead_IDM
            txtWing1_IDM.Text = tblFlight(0).Wing1_IDM
            txtElement_IDM.Text = tblFlight(0).Elem_IDM
            txtWing4_IDM.Text = tblFlight(0).Wing4_IDM

            txtLead_TCN.Text = tblFlight(0).Lead_TCN
            txtWing1_TCN.Text = tblFlight(0).Wing1_TCN
            txtElement_TCN.Text = tblFlight(0).Elem_TCN
            txtWing4_TCN.Text = tblFlight(0).Wing4_TCN

            txtLead_TO.Text = tblFlight(0).Lead_TO
            txtWing1_TO.Text = tblFlight(0).Wing1_TO
            txtElement_TO.Text = tblFlight(0).Elem_TO
            txtWing4_TO.Text = tblFlight(0).Wing4_TO

            txtLead_Lnd.Text = tblFlight(0).Lead_LND
            txtWing1_Lnd.Text = tblFlight(0).Wing1_LND
            txtElement_Lnd.Text = tblFlight(0).Elem_LND
            txtWing4_Lnd.Text = tblFlight(0).Wing4_LND

            txtLead_Lsr.Text = tblFlight(0).Lead_Lsr
            txtWing1_Lsr.Text = tblFlight(0).Wing1_Lsr
            txtElement_lsr.Text = tblFlight(0).Elem_Lsr
            txtWing4_Lsr.Text = tblFlight(0).Wing4_Lsr

            txtLead_Mode23.Text = tblFlight(0).Lead_Mode23
            txtWing1_Mode23.Text = tblFlight(0).Wing1_Mode23
            txtElement_Mode23.Text = tblFlight(0).Elem_Mode23
            txtWing4_Mode23.Text = tblFlight(0).Wing4_Mode23

        End If
        ' This branch repeats the first one with index 1 and the second callsign button. The five
        ' branches differ only in the index and the button.
        If SelFltInPack = 2 Then
            rbnCallsign2.Checked = True
            lblCallsign1.Text = rbnCallsign2.Text
            If Packages(1).F16 Then fclsMain.cntPerformance.cboType.Text = Packages(1).AC_Type
            lblLead.Text = tblFlight(1).Lead_Name
            lblWing1.Text = tblFlight(1).Wing1_Name
            lblElement.Text = tblFlight(1).Elem_Name
            lblWing4.Text = tblFlight(1).Wing4_Name

            txtLead_IDM.Text = tblFlight(1).Lead_IDM
            txtWing1_IDM.Text = tblFlight(1).Wing1_IDM
            txtElement_IDM.Text = tblFlight(1).Elem_IDM
            txtWing4_IDM.Text = tblFlight(1).Wing4_IDM

            txtLead_TCN.Text = tblFlight(1).Lead_TCN
            txtWing1_TCN.Text = tblFlight(1).Wing1_TCN
            txtElement_TCN.Text = tblFlight(1).Elem_TCN
            txtWing4_TCN.Text = tblFlight(1).Wing4_TCN

            txtLead_TO.Text = tblFlight(1).Lead_TO
            txtWing1_TO.Text = tblFlight(1).Wing1_TO
            txtElement_TO.Text = tblFlight(1).Elem_TO
            txtWing4_TO.Text = tblFlight(1).Wing4_TO

            txtLead_Lnd.Text = tblFlight(1).Lead_LND
            txtWing1_Lnd.Text = tblFlight(1).Wing1_LND
            txtElement_Lnd.Text = tblFlight(1).Elem_LND
            txtWing4_Lnd.Text = tblFlight(1).Wing4_LND

            txtLead_Lsr.Text = tblFlight(1).Lead_Lsr
            txtWing1_Lsr.Text = tblFlight(1).Wing1_Lsr
            txtElement_lsr.Text = tblFlight(1).Elem_Lsr
            txtWing4_Lsr.Text = tblFlight(1).Wing4_Lsr

            txtLead_Mode23.Text = tblFlight(1).Lead_Mode23
            txtWing1_Mode23.Text = tblFlight(1).Wing1_Mode23
            txtElement_Mode23.Text = tblFlight(1).Elem_Mode23
            txtWing4_Mode23.Text = tblFlight(1).Wing4_Mode23

        End If
        If SelFltInPack = 3 Then
            rbnCallsign3.Checked = True
            lblCallsign1.Text = rbnCallsign3.Text
            If Packages(2).F16 Then fclsMain.cntPerformance.cboType.Text = Packages(2).AC_Type
            lblLead.Text = tblFlight(2).Lead_Name
            lblWing1.Text = tblFlight(2).Wing1_Name
            lblElement.Text = tblFlight(2).Elem_Name
            lblWing4.Text = tblFlight(2).Wing4_Name

            txtLead_IDM.Text = tblFlight(2).Lead_IDM
            txtWing1_IDM.Text = tblFlight(2).Wing1_IDM
            txtElement_IDM.Text = tblFlight(2).Elem_IDM
            txtWing4_IDM.Text = tblFlight(2).Wing4_IDM

            txtLead_TCN.Text = tblFlight(2).Lead_TCN
            txtWing1_TCN.Text = tblFlight(2).Wing1_TCN
            txtElement_TCN.Text = tblFlight(2).Elem_TCN
            txtWing4_TCN.Text = tblFlight(2).Wing4_TCN

            txtLead_TO.Text = tblFlight(2).Lead_TO
            txtWing1_TO.Text = tblFlight(2).Wing1_TO
            txtElement_TO.Text = tblFlight(2).Elem_TO
            txtWing4_TO.Text = tblFlight(2).Wing4_TO

            txtLead_Lnd.Text = tblFlight(2).Lead_LND
            txtWing1_Lnd.Text = tblFlight(2).Wing1_LND
            txtElement_Lnd.Text = tblFlight(2).Elem_LND
            txtWing4_Lnd.Text = tblFlight(2).Wing4_LND

            txtLead_Lsr.Text = tblFlight(2).Lead_Lsr
            txtWing1_Lsr.Text = tblFlight(2).Wing1_Lsr
            txtElement_lsr.Text = tblFlight(2).Elem_Lsr
            txtWing4_Lsr.Text = tblFlight(2).Wing4_Lsr

            txtLead_Mode23.Text = tblFlight(2).Lead_Mode23
            txtWing1_Mode23.Text = tblFlight(2).Wing1_Mode23
            txtElement_Mode23.Text = tblFlight(2).Elem_Mode23
            txtWing4_Mode23.Text = tblFlight(2).Wing4_Mode23

        End If
        If SelFltInPack = 4 Then
            rbnCallsign4.Checked = True
            lblCallsign1.Text = rbnCallsign4.Text
            If Packages(3).F16 Then fclsMain.cntPerformance.cboType.Text = Packages(3).AC_Type
            lblLead.Text = tblFlight(3).Lead_Name
            lblWing1.Text = tblFlight(3).Wing1_Name
            lblElement.Text = tblFlight(3).Elem_Name
            lblWing4.Text = tblFlight(3).Wing4_Name

            txtLead_IDM.Text = tblFlight(3).Lead_IDM
            txtWing1_IDM.Text = tblFlight(3).Wing1_IDM
            txtElement_IDM.Text = tblFlight(3).Elem_IDM
            txtWing4_IDM.Text = tblFlight(3).Wing4_IDM

            txtLead_TCN.Text = tblFlight(3).Lead_TCN
            txtWing1_TCN.Text = tblFlight(3).Wing1_TCN
            txtElement_TCN.Text = tblFlight(3).Elem_TCN
            txtWing4_TCN.Text = tblFlight(3).Wing4_TCN

            txtLead_TO.Text = tblFlight(3).Lead_TO
            txtWing1_TO.Text = tblFlight(3).Wing1_TO
            txtElement_TO.Text = tblFlight(3).Elem_TO
            txtWing4_TO.Text = tblFlight(3).Wing4_TO

            txtLead_Lnd.Text = tblFlight(3).Lead_LND
            txtWing1_Lnd.Text = tblFlight(3).Wing1_LND
            txtElement_Lnd.Text = tblFlight(3).Elem_LND
            txtWing4_Lnd.Text = tblFlight(3).Wing4_LND

            txtLead_Lsr.Text = tblFlight(3).Lead_Lsr
            txtWing1_Lsr.Text = tblFlight(3).Wing1_Lsr
            txtElement_lsr.Text = tblFlight(3).Elem_Lsr
            txtWing4_Lsr.Text = tblFlight(3).Wing4_Lsr

            txtLead_Mode23.Text = tblFlight(3).Lead_Mode23
            txtWing1_Mode23.Text = tblFlight(3).Wing1_Mode23
            txtElement_Mode23.Text = tblFlight(3).Elem_Mode23
            txtWing4_Mode23.Text = tblFlight(3).Wing4_Mode23

        End If
        If SelFltInPack = 5 Then
            rbnCallsign5.Checked = True
            lblCallsign1.Text = rbnCallsign5.Text
            If Packages(4).F16 Then fclsMain.cntPerformance.cboType.Text = Packages(4).AC_Type
            lblLead.Text = tblFlight(4).Lead_Name
            lblWing1.Text = tblFlight(4).Wing1_Name
            lblElement.Text = tblFlight(4).Elem_Name
            lblWing4.Text = tblFlight(4).Wing4_Name

            txtLead_IDM.Text = tblFlight(4).Lead_IDM
            txtWing1_IDM.Text = tblFlight(4).Wing1_IDM
            txtElement_IDM.Text = tblFlight(4).Elem_IDM
            txtWing4_IDM.Text = tblFlight(4).Wing4_IDM

            txtLead_TCN.Text = tblFlight(4).Lead_TCN
            txtWing1_TCN.Text = tblFlight(4).Wing1_TCN
            txtElement_TCN.Text = tblFlight(4).Elem_TCN
            txtWing4_TCN.Text = tblFlight(4).Wing4_TCN

            txtLead_TO.Text = tblFlight(4).Lead_TO
            txtWing1_TO.Text = tblFlight(4).Wing1_TO
            txtElement_TO.Text = tblFlight(4).Elem_TO
            txtWing4_TO.Text = tblFlight(4).Wing4_TO

            txtLead_Lnd.Text = tblFlight(4).Lead_LND
            txtWing1_Lnd.Text = tblFlight(4).Wing1_LND
            txtElement_Lnd.Text = tblFlight(4).Elem_LND
            txtWing4_Lnd.Text = tblFlight(4).Wing4_LND

            txtLead_Lsr.Text = tblFlight(4).Lead_Lsr
            txtWing1_Lsr.Text = tblFlight(4).Wing1_Lsr
            txtElement_lsr.Text = tblFlight(4).Elem_Lsr
            txtWing4_Lsr.Text = tblFlight(4).Wing4_Lsr

            txtLead_Mode23.Text = tblFlight(4).Lead_Mode23
            txtWing1_Mode23.Text = tblFlight(4).Wing1_Mode23
            txtElement_Mode23.Text = tblFlight(4).Elem_Mode23
            txtWing4_Mode23.Text = tblFlight(4).Wing4_Mode23

        End If

        ' This line runs only if no assignment above throws. There is no Finally block, so an
        ' exception leaves blnFillFlight set to True.
        blnFillFlight = False
    End Sub

    Public Sub FillAutoPackages()
        ' Only slots with a nonzero AC_Nr get defaults, and any values already in those slots are
        ' overwritten. Slots with AC_Nr 0 are left as they are.
        If Packages(0).AC_Nr <> 0 Then
            ' Most defaults depend on the slot's position, while UHF is always "6". For example,
            ' Packages(2) gets "#3", "XMT 30" and "14Y".
            Packages(0).VHF = "#1"
            Packages(0).UHF = "6"
            Packages(0).IDM = "XMT 10"
            Packages(0).TCN = "12Y"
        End If
        If Packages(1).AC_Nr <> 0 Then
            Packages(1).VHF = "#2"
            Packages(1).UHF = "6"
            Packages(1).IDM = "XMT 20"
            Packages(1).TCN = "13Y"
        End If
        If Packages(2).AC_Nr <> 0 Then
            Packages(2).VHF = "#3"
            Packages(2).UHF = "6"
            Packages(2).IDM = "XMT 30"
            Packages(2).TCN = "14Y"
        End If
        If Packages(3).AC_Nr <> 0 Then
            Packages(3).VHF = "#4"
            Packages(3).UHF = "6"
            Packages(3).IDM = "XMT 40"
            Packages(3).TCN = "15Y"
        End If
        If Packages(4).AC_Nr <> 0 Then
            Packages(4).VHF = "#5"
            Packages(4).UHF = "6"
            Packages(4).IDM = "XMT 50"
            Packages(4).TCN = "16Y"
        End If
    End Sub

    Public Sub FillDataCard()
        ' Nothing on the card changes before the main form has finished loading or while a flight
        ' selection is in progress.
        If fclsMain.blnLoaded = False Then Exit Sub
        If fclsMain.blnSelectingFlight = True Then Exit Sub

        lblMission.Text = strMission
        lblBrfMission.Text = strMission
        ' The target list name comes from the mission. An empty mission gives "Targetlist", and a
        ' mission named "Alpha" gives "Alpha_targetlist".
        If strMission = "" Then
            fclsMain.cntDTC.txtTargetList.Text = "Targetlist"
        Else
            fclsMain.cntDTC.txtTargetList.Text = strMission & "_targetlist"
        End If

        ' strNames is read from index 1 to 4. Index 0 is not used here.
        lblLead.Text = strNames(1)
        lblWing1.Text = strNames(2)
        lblElement.Text = strNames(3)
        lblWing4.Text = strNames(4)

        'Set Package name
        lblPackage1.Text = fclsMain.SelPackageName
        lblPackage2.Text = fclsMain.SelPackageName
        lblBrfPackage.Text = fclsMain.SelPackageName

        ' A row is written only for a slot with a nonzero AC_Nr. A slot with AC_Nr 0 keeps
        ' whatever its controls showed before. The aircraft label joins number and type with a
        ' space, so AC_Nr 2 and type "ABC" give "2 ABC".
        If Packages(0).AC_Nr <> 0 Then
            rbnCallsign1.Text = Packages(0).Callsign
            lblAC1.Text = Packages(0).AC_Nr & " " & Packages(0).AC_Type
            txtC1_UHF.Text = Packages(0).UHF
            txtC1_VHF.Text = Packages(0).VHF
            txtIDM_1.Text = Packages(0).IDM
            txtTCN_1.Text = Packages(0).TCN
            lblP_Task1.Text = Packages(0).Task
        End If
        If Packages(1).AC_Nr <> 0 Then
            rbnCallsign2.Text = Packages(1).Callsign
            lblAC2.Text = Packages(1).AC_Nr & " " & Packages(1).AC_Type
            txtC2_UHF.Text = Packages(1).UHF
            txtC2_VHF.Text = Packages(1).VHF
            txtIDM_2.Text = Packages(1).IDM
            txtTCN_2.Text = Packages(1).TCN
            lblP_Task2.Text = Packages(1).Task
        End If
        If Packages(2).AC_Nr <> 0 Then
            rbnCallsign3.Text = Packages(2).Callsign
            lblAC3.Text = Packages(2).AC_Nr & " " & Packages(2).AC_Type
            txtC3_UHF.Text = Packages(2).UHF
            txtC3_VHF.Text = Packages(2).VHF
            txtIDM_3.Text = Packages(2).IDM
            txtTCN_3.Text = Packages(2).TCN
            lblP_Task3.Text = Packages(2).Task
        End If
        If Packages(3).AC_Nr <> 0 Then
            rbnCallsign4.Text = Packages(3).Callsign
            lblAC4.Text = Packages(3).AC_Nr & " " & Packages(3).AC_Type
            txtC4_UHF.Text = Packages(3).UHF
            txtC4_VHF.Text = Packages(3).VHF
            txtIDM_4.Text = Packages(3).IDM
            txtTCN_4.Text = Packages(3).TCN
            lblP_Task4.Text = Packages(3).Task
        End If
        If Packages(4).AC_Nr <> 0 Then
            rbnCallsign5.Text = Packages(4).Callsign
            lblAC5.Text = Packages(4).AC_Nr & " " & Packages(4).AC_Type
            txtC5_UHF.Text = Packages(4).UHF
            txtC5_VHF.Text = Packages(4).VHF
            txtIDM_5.Text = Packages(4).IDM
            txtTCN_5.Text = Packages(4).TCN
            lblP_Task5.Text = Packages(4).Task
        End If

        Dim NrOfAc As Integer
        ' The number of aircraft in the selected flight decides how many member buttons are
        ' enabled, in order. A count of 2 enables Lead and Wing. Any count other than 1, 2 or 3,
        ' including 0, enables all four buttons. Disabling a button does not uncheck it.
        NrOfAc = GetNrOfAc(fclsMain.SelFlightNr)
        If NrOfAc = 1 Then
            rbnLead.Enabled = True
            rbnWing.Enabled = False
            rbnElmLead.Enabled = False
            rbnElmWing.Enabled = False
        ElseIf NrOfAc = 2 Then
            rbnLead.Enabled = True
            rbnWing.Enabled = True
            rbnElmLead.Enabled = False
            rbnElmWing.Enabled = False
        ElseIf NrOfAc = 3 Then
            rbnLead.Enabled = True
            rbnWing.Enabled = True
            rbnElmLead.Enabled = True
            rbnElmWing.Enabled = False
        Else
            rbnLead.Enabled = True
            rbnWing.Enabled = True
            rbnElmLead.Enabled = True
            rbnElmWing.Enabled = True
        End If

        ' The buttons are tested from 5 down to 1, so if more than one is checked, the
        ' lowest-numbered one is written last and wins. If none is checked, the label keeps its
        ' earlier text.
        If rbnCallsign5.Checked = True Then lblCallsign1.Text = rbnCallsign5.Text
        If rbnCallsign4.Checked = True Then lblCallsign1.Text = rbnCallsign4.Text
        If rbnCallsign3.Checked = True Then lblCallsign1.Text = rbnCallsign3.Text
        If rbnCallsign2.Checked = True Then lblCallsign1.Text = rbnCallsign2.Text
        If rbnCallsign1.Checked = True Then lblCallsign1.Text = rbnCallsign1.Text

        ' The briefing callsign is copied only after the checked button has been resolved above.
        lblBrfCallsign.Text = lblCallsign1.Text

        ' A slot whose button has no text is disabled, and its VHF and TCN boxes are cleared,
        ' while its UHF and IDM boxes keep their values. Button text is set above only for slots
        ' with a nonzero AC_Nr, so an empty slot is disabled only if its button was already blank.
        ' Nothing in this method enables these buttons again.
        If rbnCallsign1.Text = "" Then
            rbnCallsign1.Enabled = False
            txtC1_VHF.Text = ""
            txtTCN_1.Text = ""
        End If
        If rbnCallsign2.Text = "" Then
            rbnCallsign2.Enabled = False
            txtC2_VHF.Text = ""
            txtTCN_2.Text = ""
        End If
        If rbnCallsign3.Text = "" Then
            rbnCallsign3.Enabled = False
            txtC3_VHF.Text = ""
            txtTCN_3.Text = ""
        End If
        If rbnCallsign4.Text = "" Then
            rbnCallsign4.Enabled = False
            txtC4_VHF.Text = ""
            txtTCN_4.Text = ""
        End If
        If rbnCallsign5.Text = "" Then
            rbnCallsign5.Enabled = False
            txtC5_VHF.Text = ""
            txtTCN_5.Text = ""
        End If
        ' The value is copied from the performance control as it is currently displayed, so it is
        ' only as current as that control.
        lblMilP.Text = fclsMain.cntPerformance.lblMilP_Val.Text

        ' These three calls run only after every card field above has been filled.
        FillEws()
        FillAttackType()
        FillWeaponProfile()
    End Sub

End Class
