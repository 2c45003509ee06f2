' Weapons tab handlers of cntDTC. Each combo change or text box Leave copies the entered value
' into fclsMain.CampAGB.Profile1 or Profile2 and mirrors a display form of it onto
' fclsMain.cntDataCard. The two profiles use parallel, near-identical handlers, so a change to one
' usually needs the same change to its twin. Combo handlers call cntDataCard.FillDataCard. Text
' box handlers only set the card's strings and text boxes. Every edit handler, and the load
' button, ends by clearing blnCallsignSaved and then calling Check_Saved_Status, so the status
' display sees the new unsaved state.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the scaled value (entered number times 100) from the last valid entry in the matching
    ''' text box. Invalid input leaves it unchanged rather than resetting it to zero.
    ''' </summary>
    Dim dblP1_C1_AD1 As Double
    Dim dblP1_C1_AD2 As Double
    Dim dblP1_C2_AD1 As Double
    Dim dblP2_C1_AD1 As Double
    Dim dblP2_C1_AD2 As Double
    Dim dblP2_C2_AD1 As Double

#Region "Profile 1 Combos"

    ''' <summary>
    ''' Stores the selected index itself as the fuze value, so the list order must match what
    ''' Profile1.Fuze expects. Indices 0 to 2 pick the data card label. Any other index, such as -1
    ''' when nothing is selected, still reaches Fuze but leaves strFuse1 at its earlier text.
    ''' </summary>
    Private Sub cboP1_Fuze_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboP1_Fuze.SelectedIndexChanged

        fclsMain.CampAGB.Profile1.Fuze = cboP1_Fuze.SelectedIndex

        If cboP1_Fuze.SelectedIndex = 0 Then
            fclsMain.cntDataCard.strFuse1 = "NSTL"
        ElseIf cboP1_Fuze.SelectedIndex = 1 Then
            fclsMain.cntDataCard.strFuse1 = "NOSE"
        ElseIf cboP1_Fuze.SelectedIndex = 2 Then
            fclsMain.cntDataCard.strFuse1 = "TAIL"
        End If

        ' The card is redrawn here because these combos only set its strings. Without this call
        ' the new label would not show until something else refreshes the card.
        fclsMain.cntDataCard.FillDataCard()

        ' The flag is cleared before Check_Saved_Status so that the check sees this edit as
        ' unsaved.
        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub cboP1_SGL_PAIR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboP1_SGL_PAIR.SelectedIndexChanged

        fclsMain.CampAGB.Profile1.SGL_PAIR = cboP1_SGL_PAIR.SelectedIndex

        ' Only index 0 gives SGL. Every other index, including -1 for no selection, is labelled
        ' PAIR, while the raw index is stored.
        If cboP1_SGL_PAIR.SelectedIndex = 0 Then
            fclsMain.cntDataCard.strSglPair1 = "SGL"
        Else
            fclsMain.cntDataCard.strSglPair1 = "PAIR"
        End If

        fclsMain.cntDataCard.FillDataCard()

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

#End Region

#Region "Profile 2 Combos"

    ''' <summary>
    ''' Unlike the fuze and SGL/PAIR combos, the stored Submode is a fixed code per list position
    ''' rather than the index: position 0 stores 8 and position 1 stores 7. Reordering the list
    ''' items would change the codes stored. An index outside 0 to 3 matches no case, so Submode and
    ''' strSubMode2 keep their old values, though the card is still redrawn.
    ''' </summary>
    Private Sub cboP2_SubMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboP2_SubMode.SelectedIndexChanged

        Select Case cboP2_SubMode.SelectedIndex
            Case 0
                fclsMain.CampAGB.Profile2.Submode = 8
                fclsMain.cntDataCard.strSubMode2 = "CCRP"
            Case 1
                fclsMain.CampAGB.Profile2.Submode = 7
                fclsMain.cntDataCard.strSubMode2 = "CCIP"
            Case 2
                fclsMain.CampAGB.Profile2.Submode = 9
                fclsMain.cntDataCard.strSubMode2 = "DTOS"
            Case 3
                fclsMain.CampAGB.Profile2.Submode = 10
                fclsMain.cntDataCard.strSubMode2 = "LADD"
        End Select

        fclsMain.cntDataCard.FillDataCard()

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Same index-to-label mapping as the Profile 1 fuze combo, writing to Profile2.Fuze and
    ''' strFuse2.
    ''' </summary>
    Private Sub cboP2_Fuze_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboP2_Fuze.SelectedIndexChanged

        fclsMain.CampAGB.Profile2.Fuze = cboP2_Fuze.SelectedIndex

        If cboP2_Fuze.SelectedIndex = 0 Then
            fclsMain.cntDataCard.strFuse2 = "NSTL"
        ElseIf cboP2_Fuze.SelectedIndex = 1 Then
            fclsMain.cntDataCard.strFuse2 = "NOSE"
        ElseIf cboP2_Fuze.SelectedIndex = 2 Then
            fclsMain.cntDataCard.strFuse2 = "TAIL"
        End If

        fclsMain.cntDataCard.FillDataCard()

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub cboP2_SGL_PAIR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboP2_SGL_PAIR.SelectedIndexChanged

        fclsMain.CampAGB.Profile2.SGL_PAIR = cboP2_SGL_PAIR.SelectedIndex

        If cboP2_SGL_PAIR.SelectedIndex = 0 Then
            fclsMain.cntDataCard.strSglPair2 = "SGL"
        Else
            fclsMain.cntDataCard.strSglPair2 = "PAIR"
        End If

        fclsMain.cntDataCard.FillDataCard()

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

#End Region

#Region "Profile 1 Textboxes"

    ''' <summary>
    ''' Runs when focus leaves the box. Non-numeric text, including an empty box, is replaced by 0
    ''' in the box itself, so the stored value, the card text box and the card string agree. CInt
    ''' rounds decimals: 12.5 would store 12 while both card fields keep the text 12.5.
    ''' </summary>
    Private Sub mxtP1_Spacing_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_Spacing.Leave

        If Not IsNumeric(mxtP1_Spacing.Text) Then
            mxtP1_Spacing.Text = "0"
        End If

        fclsMain.CampAGB.Profile1.Release_Spacing = CInt(mxtP1_Spacing.Text)
        fclsMain.cntDataCard.txtWpn_Space1.Text = mxtP1_Spacing.Text
        fclsMain.cntDataCard.strSpacing1 = mxtP1_Spacing.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' The fallback here is 1, not 0. The card text box gets the raw text, but strRipple1 gets the
    ''' converted integer. An entry of 2.6 therefore shows 2.6 in the text box, stores 3, and sets
    ''' strRipple1 to 3.
    ''' </summary>
    Private Sub mxtP1_Pulse_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_Pulse.Leave

        Dim intDtc_P1_Pulse As Integer

        If IsNumeric(mxtP1_Pulse.Text) Then
            intDtc_P1_Pulse = CInt(mxtP1_Pulse.Text)
        Else
            mxtP1_Pulse.Text = "1"
            intDtc_P1_Pulse = CInt(mxtP1_Pulse.Text)
        End If

        fclsMain.CampAGB.Profile1.Release_Pulse = intDtc_P1_Pulse
        fclsMain.cntDataCard.txtWpn_Ripple1.Text = mxtP1_Pulse.Text
        fclsMain.cntDataCard.strRipple1 = CStr(intDtc_P1_Pulse)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Same rules as spacing: 0 fallback, integer stored, raw text copied to txtWpn_RelAngle1 and
    ''' strRelAngle1.
    ''' </summary>
    Private Sub mxtP1_Angle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_Angle.Leave

        If Not IsNumeric(mxtP1_Angle.Text) Then
            mxtP1_Angle.Text = "0"
        End If

        fclsMain.CampAGB.Profile1.Release_Angle = CInt(mxtP1_Angle.Text)
        fclsMain.cntDataCard.txtWpn_RelAngle1.Text = mxtP1_Angle.Text
        fclsMain.cntDataCard.strRelAngle1 = mxtP1_Angle.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Scales the entry by 100, then rounds it through a six-decimal string before converting to
    ''' Single. Example: 1.25 becomes 125, formatted as 125.000000, and stored as 125. The ### does
    ''' not cap digits, so 12.5 gives 1250.000000. The data card receives the unscaled text as
    ''' typed, not the stored value.
    ''' </summary>
    Private Sub mxtP1_C1_AD1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_C1_AD1.Leave

        Dim strTemp As String

        If IsNumeric(mxtP1_C1_AD1.Text) Then
            dblP1_C1_AD1 = CDbl(mxtP1_C1_AD1.Text) * 100
            strTemp = Format(dblP1_C1_AD1, "###.000000")
        Else
            mxtP1_C1_AD1.Text = "0"
            ' Invalid text stores zero without touching dblP1_C1_AD1.
            strTemp = "0.000000"
        End If

        fclsMain.CampAGB.Profile1.C1_AD1 = CSng(strTemp)
        fclsMain.cntDataCard.txtWpn_ArmDly1.Text = mxtP1_C1_AD1.Text
        fclsMain.cntDataCard.strArmDelay1 = mxtP1_C1_AD1.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Same scaling and fallback as mxtP1_C1_AD1_Leave, but this value is not copied to the data
    ''' card.
    ''' </summary>
    Private Sub mxtP1_C1_AD2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_C1_AD2.Leave

        Dim strTemp As String

        If IsNumeric(mxtP1_C1_AD2.Text) Then
            dblP1_C1_AD2 = CDbl(mxtP1_C1_AD2.Text) * 100
            strTemp = Format(dblP1_C1_AD2, "###.000000")
        Else
            mxtP1_C1_AD2.Text = "0"
            strTemp = "0.000000"
        End If

        fclsMain.CampAGB.Profile1.C1_AD2 = CSng(strTemp)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Scaled by 100 like the other AD boxes. The result is kept in dblP1_C2_AD1 and is not shown
    ''' on the data card.
    ''' </summary>
    Private Sub mxtP1_C2_AD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_C2_AD.Leave

        Dim strTemp As String

        If IsNumeric(mxtP1_C2_AD.Text) Then
            dblP1_C2_AD1 = CDbl(mxtP1_C2_AD.Text) * 100
            strTemp = Format(dblP1_C2_AD1, "###.000000")
        Else
            mxtP1_C2_AD.Text = "0"
            strTemp = "0.000000"
        End If

        fclsMain.CampAGB.Profile1.C2_AD = CSng(strTemp)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Whole-number field with a 0 fallback, copied to the card's txtWpn_BA1 and strBurstAlt1.
    ''' </summary>
    Private Sub mxtP1_C2_BA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP1_C2_BA.Leave

        If Not IsNumeric(mxtP1_C2_BA.Text) Then
            mxtP1_C2_BA.Text = "0"
        End If

        fclsMain.CampAGB.Profile1.C2_BA = CInt(mxtP1_C2_BA.Text)
        fclsMain.cntDataCard.txtWpn_BA1.Text = mxtP1_C2_BA.Text
        fclsMain.cntDataCard.strBurstAlt1 = mxtP1_C2_BA.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

#End Region

#Region "Profile 2 Textboxes"

    ''' <summary>
    ''' Profile 2 text handlers repeat the Profile 1 rules field for field: the same fallbacks (1
    ''' for pulse, 0 otherwise), the same scaling by 100 for the AD boxes, and the same card targets
    ''' with a 2 suffix.
    ''' </summary>
    Private Sub mxtP2_Spacing_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_Spacing.Leave

        If Not IsNumeric(mxtP2_Spacing.Text) Then
            mxtP2_Spacing.Text = "0"
        End If

        fclsMain.CampAGB.Profile2.Release_Spacing = CInt(mxtP2_Spacing.Text)
        fclsMain.cntDataCard.txtWpn_Space2.Text = mxtP2_Spacing.Text
        fclsMain.cntDataCard.strSpacing2 = mxtP2_Spacing.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub mxtP2_Pulse_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_Pulse.Leave

        Dim intDtc_P2_Pulse As Integer

        If IsNumeric(mxtP2_Pulse.Text) Then
            intDtc_P2_Pulse = CInt(mxtP2_Pulse.Text)
        Else
            mxtP2_Pulse.Text = "1"
            intDtc_P2_Pulse = CInt(mxtP2_Pulse.Text)
        End If

        fclsMain.CampAGB.Profile2.Release_Pulse = intDtc_P2_Pulse
        fclsMain.cntDataCard.txtWpn_Ripple2.Text = mxtP2_Pulse.Text
        fclsMain.cntDataCard.strRipple2 = CStr(intDtc_P2_Pulse)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub mxtP2_Angle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_Angle.Leave

        If Not IsNumeric(mxtP2_Angle.Text) Then
            mxtP2_Angle.Text = "0"
        End If

        fclsMain.CampAGB.Profile2.Release_Angle = CInt(mxtP2_Angle.Text)
        fclsMain.cntDataCard.txtWpn_RelAngle2.Text = mxtP2_Angle.Text
        fclsMain.cntDataCard.strRelAngle2 = mxtP2_Angle.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' As in Profile 1, this is the only AD value mirrored to the data card, as txtWpn_ArmDly2 and
    ''' strArmDelay2, and again as the unscaled text.
    ''' </summary>
    Private Sub mxtP2_C1_AD1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_C1_AD1.Leave

        Dim strTemp As String

        If IsNumeric(mxtP2_C1_AD1.Text) Then
            dblP2_C1_AD1 = CDbl(mxtP2_C1_AD1.Text) * 100
            strTemp = Format(dblP2_C1_AD1, "###.000000")
        Else
            mxtP2_C1_AD1.Text = "0"
            strTemp = "0.000000"
        End If

        fclsMain.CampAGB.Profile2.C1_AD1 = CSng(strTemp)
        fclsMain.cntDataCard.txtWpn_ArmDly2.Text = mxtP2_C1_AD1.Text
        fclsMain.cntDataCard.strArmDelay2 = mxtP2_C1_AD1.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub mxtP2_C1_AD2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_C1_AD2.Leave

        Dim strTemp As String

        If IsNumeric(mxtP2_C1_AD2.Text) Then
            dblP2_C1_AD2 = CDbl(mxtP2_C1_AD2.Text) * 100
            strTemp = Format(dblP2_C1_AD2, "###.000000")
        Else
            mxtP2_C1_AD2.Text = "0"
            strTemp = "0.000000"
        End If

        fclsMain.CampAGB.Profile2.C1_AD2 = CSng(strTemp)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub mxtP2_C2_AD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_C2_AD.Leave

        Dim strTemp As String

        If IsNumeric(mxtP2_C2_AD.Text) Then
            dblP2_C2_AD1 = CDbl(mxtP2_C2_AD.Text) * 100
            strTemp = Format(dblP2_C2_AD1, "###.000000")
        Else
            mxtP2_C2_AD.Text = "0"
            strTemp = "0.000000"
        End If

        fclsMain.CampAGB.Profile2.C2_AD = CSng(strTemp)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub mxtP2_C2_BA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtP2_C2_BA.Leave

        If Not IsNumeric(mxtP2_C2_BA.Text) Then
            mxtP2_C2_BA.Text = "0"
        End If

        fclsMain.CampAGB.Profile2.C2_BA = CInt(mxtP2_C2_BA.Text)
        fclsMain.cntDataCard.txtWpn_BA2.Text = mxtP2_C2_BA.Text
        fclsMain.cntDataCard.strBurstAlt2 = mxtP2_C2_BA.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

#End Region

    ''' <summary>
    ''' Passes the tag wpn to Save_File. The saved flag is not changed here.
    ''' </summary>
    Private Sub btnWeapons_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeapons_Save.Click
        Save_File("wpn")
    End Sub

    ''' <summary>
    ''' Loading counts as an edit: after Open_File returns, the status is marked unsaved.
    ''' </summary>
    Private Sub btnWeapons_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeapons_Load.Click
        Open_File("wpn")

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Delegates to fclsMain.SaveCallsign_DTC with True. No status flag is touched here.
    ''' </summary>
    Private Sub btnSaveDtcWpn_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveDtcWpn.Click
        fclsMain.SaveCallsign_DTC(True)
    End Sub

End Class
