' Copies attack-geometry and weapon-setting values from other controls on fclsMain into this data
' card's labels and text boxes. FillAttackType reads the navigation mode (CampNavOffsets.Modesel)
' and the attack profile string in cntDTC.strProfile. From those it picks which source controls to
' read: cntDTC's VIP or VRP result labels for the point geometry, and cntPopUp, cntTOSS or cntHADB
' for the delivery figures. FillWeaponProfile copies this control's strSubMode1/2 and related
' string fields, plus the CampLaser codes, into two weapon columns. Neither routine computes
' anything beyond string concatenation and formatting, so the card reflects whatever the source
' controls and fields hold at the moment of the call.
#Region " Imports "

Imports System
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports WeaponDeliveryPlanner.clsUnitConversion
Imports WeaponDeliveryPlanner.clsUnitConversion.Unit
#End Region

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets the mode heading and the field strMode first. It then fills twelve point labels (VIP,
    ''' PUP, OA1 and OA2 bearing, range and elevation) and ten delivery labels according to the
    ''' profile; the "None" profile blanks all twenty-two.
    ''' </summary>
    Public Sub FillAttackType()
        '****************************************************************************
        'control to set datacard headings
        'SUBROUTINE: FillAttackType
        'COMPLETED: 2.0.0 081120
        '****************************************************************************
        'get otto or ded
        Select Case fclsMain.CampNavOffsets.Modesel
            ' Modesel 0 gives the combined "VIP / VRP" heading with an empty strMode; the
            ' differing runs of leading spaces are part of the displayed heading text.
            Case 0
                strMode = ""
                lblVipVrp.Text = "      VIP / VRP"
            ' strMode carries a leading " / " separator and names a single reference point only
            ' for modes 1 and 2; every other mode leaves it empty.
            Case 1
                strMode = " / VIP"
                lblVipVrp.Text = "           VIP"
            Case 2
                strMode = " / VRP"
                lblVipVrp.Text = "           VRP"
            ' Any Modesel outside 0..2 is treated exactly like mode 0.
            Case Else
                strMode = ""
                lblVipVrp.Text = "      VIP / VRP"
        End Select

        ' The raw profile string is shown as the attack type whether or not it matches one of the
        ' cases below.
        txtWpn_AttackType.Text = fclsMain.cntDTC.strProfile

        ' Matching is on the strings "PopUp", "TOSS", "HADB", "None" and "Else"; any other value
        ' enters no case, so every value label keeps the text from the previous call and only the
        ' heading and attack type change.
        Select Case fclsMain.cntDTC.strProfile
            Case "PopUp"
                'set the VIP BRG
                If fclsMain.cntPopUp.blnRef Then
                    lblVIPbrg.Text = fclsMain.cntDTC.lblVIP_BRG_VAL.Text
                    lblVIPrng.Text = fclsMain.cntDTC.lblVIP_RNG_VAL.Text
                    lblVIPelv.Text = fclsMain.cntDTC.lblVIP_ELV_VAL.Text
                    lblPUPbrg.Text = fclsMain.cntDTC.lblVIPPUP_BRG_VAL.Text
                    lblPUPrng.Text = fclsMain.cntDTC.lblVIPPUP_RNG_VAL.Text
                    lblPUPelv.Text = fclsMain.cntDTC.lblVIPPUP_ELV_VAL.Text
                    lblOA1brg.Text = fclsMain.cntDTC.lblVIPOA1_BRG_VAL.Text
                    lblOA1rng.Text = fclsMain.cntDTC.lblVIPOA1_RNG_VAL.Text
                    lblOA1elv.Text = fclsMain.cntDTC.lblVIPOA1_ELV_VAL.Text
                    lblOA2brg.Text = fclsMain.cntDTC.lblVIPOA2_BRG_VAL.Text
                    lblOA2rng.Text = fclsMain.cntDTC.lblVIPOA2_RNG_VAL.Text
                    lblOA2elv.Text = fclsMain.cntDTC.lblVIPOA2_ELV_VAL.Text
                Else
                    ' VRP branch: the same twelve card labels are filled, so the card layout is
                    ' identical whichever reference point supplies the numbers.
                    lblVIPbrg.Text = fclsMain.cntDTC.lblVRP_BRG_VAL.Text
                    lblVIPrng.Text = fclsMain.cntDTC.lblVRP_RNG_VAL.Text
                    lblVIPelv.Text = fclsMain.cntDTC.lblVRP_ELV_VAL.Text
                    lblPUPbrg.Text = fclsMain.cntDTC.lblVRPPUP_BRG_VAL.Text
                    lblPUPrng.Text = fclsMain.cntDTC.lblVRPPUP_RNG_VAL.Text
                    lblPUPelv.Text = fclsMain.cntDTC.lblVRPPUP_ELV_VAL.Text
                    lblOA1brg.Text = fclsMain.cntDTC.lblVRPOA1_BRG_VAL.Text
                    lblOA1rng.Text = fclsMain.cntDTC.lblVRPOA1_RNG_VAL.Text
                    lblOA1elv.Text = fclsMain.cntDTC.lblVRPOA1_ELV_VAL.Text
                    lblOA2brg.Text = fclsMain.cntDTC.lblVRPOA2_BRG_VAL.Text
                    lblOA2rng.Text = fclsMain.cntDTC.lblVRPOA2_RNG_VAL.Text
                    lblOA2elv.Text = fclsMain.cntDTC.lblVRPOA2_ELV_VAL.Text
                End If
                Select Case fclsMain.cntDTC.strProfile
                    Case "Else"
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = ""
                        lblIngrSpd.Text = ""
                        lblRelHgt.Text = ""
                        lblRelSpd.Text = ""
                        lblAttHed.Text = ""
                        lblDA.Text = ""
                        lblClimb.Text = ""
                        lblTurn.Text = ""
                        lblTGTHUD.Text = ""
                    Case "None"
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = ""
                        lblIngrSpd.Text = ""
                        lblRelHgt.Text = ""
                        lblRelSpd.Text = ""
                        lblAttHed.Text = ""
                        lblDA.Text = ""
                        lblClimb.Text = ""
                        lblTurn.Text = ""
                        lblTGTHUD.Text = ""
                    ' Delivery values mix cntPopUp numbers with cntDTC strings; speeds gain a "
                    ' kias" suffix, e.g. strIngrSpd "480" shows as "480 kias".
                    Case "PopUp"
                        ' "##0.0" always shows one decimal and at least one integer digit, e.g.
                        ' 270 gives "270.0" and 7.04 gives "7.0".
                        lblPullHdg.Text = Format(fclsMain.cntPopUp.dblPullHeading, "##0.0")
                        lblIngrHgt.Text = fclsMain.cntDTC.strIngrHgt
                        lblIngrSpd.Text = fclsMain.cntDTC.strIngrSpd & " kias"
                        lblRelHgt.Text = fclsMain.cntDTC.strRelHgt
                        lblRelSpd.Text = fclsMain.cntDTC.strRelSpd & " kias"
                        lblAttHed.Text = fclsMain.cntDTC.strAttHed
                        ' Combines the pull-down altitude with the DTC's DA string, e.g. 3500 and
                        ' "30" give "3500' / DA 30".
                        lblDA.Text = fclsMain.cntPopUp.intPullDownAlt & "' / DA " & fclsMain.cntDTC.strDA
                        ' Climb angle and pulling G share one label, e.g. 20 and "4" give "20 deg
                        ' / 4 G"; the turn label below reuses the same G string after the turn
                        ' text.
                        lblClimb.Text = fclsMain.cntPopUp.intClimbAngleDeg & " deg / " & fclsMain.cntDTC.strPullingG & " G"
                        lblTurn.Text = fclsMain.cntPopUp.lblTurnVal.Text & " / " & fclsMain.cntDTC.strPullingG & " G"
                        ' Only the text "YES" in the source label counts as visible; an empty
                        ' label or any other value prints "TGT NOT visible".
                        If fclsMain.cntPopUp.lblTargetHUDval.Text = "YES" Then
                            lblTGTHUD.Text = "Target visible"
                        Else
                            lblTGTHUD.Text = "TGT NOT visible"
                        End If
                End Select
            Case "TOSS"
                'set the VIP BRG
                If fclsMain.cntTOSS.blnRef Then
                    ' For TOSS the same blnRef switch as PopUp chooses VIP (True) or VRP (False)
                    ' geometry, but the flag is read from cntTOSS instead of cntPopUp.
                    lblVIPbrg.Text = fclsMain.cntDTC.lblVIP_BRG_VAL.Text
                    lblVIPrng.Text = fclsMain.cntDTC.lblVIP_RNG_VAL.Text
                    lblVIPelv.Text = fclsMain.cntDTC.lblVIP_ELV_VAL.Text
                    lblPUPbrg.Text = fclsMain.cntDTC.lblVIPPUP_BRG_VAL.Text
                    lblPUPrng.Text = fclsMain.cntDTC.lblVIPPUP_RNG_VAL.Text
                    lblPUPelv.Text = fclsMain.cntDTC.lblVIPPUP_ELV_VAL.Text
                    lblOA1brg.Text = fclsMain.cntDTC.lblVIPOA1_BRG_VAL.Text
                    lblOA1rng.Text = fclsMain.cntDTC.lblVIPOA1_RNG_VAL.Text
                    lblOA1elv.Text = fclsMain.cntDTC.lblVIPOA1_ELV_VAL.Text
                    lblOA2brg.Text = fclsMain.cntDTC.lblVIPOA2_BRG_VAL.Text
                    lblOA2rng.Text = fclsMain.cntDTC.lblVIPOA2_RNG_VAL.Text
                    lblOA2elv.Text = fclsMain.cntDTC.lblVIPOA2_ELV_VAL.Text
                Else
                    lblVIPbrg.Text = fclsMain.cntDTC.lblVRP_BRG_VAL.Text
                    lblVIPrng.Text = fclsMain.cntDTC.lblVRP_RNG_VAL.Text
                    lblVIPelv.Text = fclsMain.cntDTC.lblVRP_ELV_VAL.Text
                    lblPUPbrg.Text = fclsMain.cntDTC.lblVRPPUP_BRG_VAL.Text
                    lblPUPrng.Text = fclsMain.cntDTC.lblVRPPUP_RNG_VAL.Text
                    lblPUPelv.Text = fclsMain.cntDTC.lblVRPPUP_ELV_VAL.Text
                    lblOA1brg.Text = fclsMain.cntDTC.lblVRPOA1_BRG_VAL.Text
                    lblOA1rng.Text = fclsMain.cntDTC.lblVRPOA1_RNG_VAL.Text
                    lblOA1elv.Text = fclsMain.cntDTC.lblVRPOA1_ELV_VAL.Text
                    lblOA2brg.Text = fclsMain.cntDTC.lblVRPOA2_BRG_VAL.Text
                    lblOA2rng.Text = fclsMain.cntDTC.lblVRPOA2_RNG_VAL.Text
                    lblOA2elv.Text = fclsMain.cntDTC.lblVRPOA2_ELV_VAL.Text

                End If
                Select Case fclsMain.cntDTC.strProfile
                    Case "Else"
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = ""
                        lblIngrSpd.Text = ""
                        lblRelHgt.Text = ""
                        lblRelSpd.Text = ""
                        lblAttHed.Text = ""
                        lblDA.Text = ""
                        lblClimb.Text = ""
                        lblTurn.Text = ""
                        lblTGTHUD.Text = ""
                    Case "None"
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = ""
                        lblIngrSpd.Text = ""
                        lblRelHgt.Text = ""
                        lblRelSpd.Text = ""
                        lblAttHed.Text = ""
                        lblDA.Text = ""
                        lblClimb.Text = ""
                        lblTurn.Text = ""
                        lblTGTHUD.Text = ""
                    ' TOSS delivery values come entirely from cntTOSS members, with the numeric
                    ' ones converted implicitly to text on assignment.
                    Case "TOSS"
                        ' The attack heading fills both the pull-heading label, formatted so 90
                        ' gives "90.0", and lblAttHed below, unformatted so 90 gives "90".
                        lblPullHdg.Text = Format(fclsMain.cntTOSS.intAttackHeadingDeg, "##0.0")
                        lblIngrHgt.Text = fclsMain.cntTOSS.intIngressHeight
                        lblIngrSpd.Text = fclsMain.cntTOSS.intIngressCAS & " kias"
                        lblRelHgt.Text = fclsMain.cntTOSS.intReleaseHeight
                        lblRelSpd.Text = fclsMain.cntTOSS.intReleaseCAS & " kias"
                        lblAttHed.Text = fclsMain.cntTOSS.intAttackHeadingDeg
                        ' The DA label holds the release angle as an upward angle, e.g. 45 gives
                        ' "up 45 deg". Unlike PopUp, lblClimb carries only the G value, e.g. 4
                        ' gives "4 G".
                        lblDA.Text = "up " & fclsMain.cntTOSS.intReleaseAngleDeg & " deg"
                        lblClimb.Text = fclsMain.cntTOSS.intPullingGs & " G"
                        lblTurn.Text = fclsMain.cntTOSS.strTurn
                        If fclsMain.cntTOSS.lblTargetHUDval.Text = "YES" Then
                            lblTGTHUD.Text = "Target visible"
                        Else
                            lblTGTHUD.Text = "TGT NOT visible"
                        End If

                End Select
            Case "HADB"

                ' HADB has no blnRef test: the point geometry always comes from cntDTC's VRP
                ' labels, whatever Modesel or the heading shows.
                lblVIPbrg.Text = fclsMain.cntDTC.lblVRP_BRG_VAL.Text
                lblVIPrng.Text = fclsMain.cntDTC.lblVRP_RNG_VAL.Text
                lblVIPelv.Text = fclsMain.cntDTC.lblVRP_ELV_VAL.Text
                lblPUPbrg.Text = fclsMain.cntDTC.lblVRPPUP_BRG_VAL.Text
                lblPUPrng.Text = fclsMain.cntDTC.lblVRPPUP_RNG_VAL.Text
                lblPUPelv.Text = fclsMain.cntDTC.lblVRPPUP_ELV_VAL.Text
                lblOA1brg.Text = fclsMain.cntDTC.lblVRPOA1_BRG_VAL.Text
                lblOA1rng.Text = fclsMain.cntDTC.lblVRPOA1_RNG_VAL.Text
                lblOA1elv.Text = fclsMain.cntDTC.lblVRPOA1_ELV_VAL.Text
                lblOA2brg.Text = fclsMain.cntDTC.lblVRPOA2_BRG_VAL.Text
                lblOA2rng.Text = fclsMain.cntDTC.lblVRPOA2_RNG_VAL.Text
                lblOA2elv.Text = fclsMain.cntDTC.lblVRPOA2_ELV_VAL.Text
                'setup Weapon Delivery data
                'switch on profile
                Select Case fclsMain.cntDTC.strProfile
                    Case "Else"
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = ""
                        lblIngrSpd.Text = ""
                        lblRelHgt.Text = ""
                        lblRelSpd.Text = ""
                        lblAttHed.Text = ""
                        lblDA.Text = ""
                        lblClimb.Text = ""
                        lblTurn.Text = ""
                        lblTGTHUD.Text = ""
                    Case "None"
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = ""
                        lblIngrSpd.Text = ""
                        lblRelHgt.Text = ""
                        lblRelSpd.Text = ""
                        lblAttHed.Text = ""
                        lblDA.Text = ""
                        lblClimb.Text = ""
                        lblTurn.Text = ""
                        lblTGTHUD.Text = ""
                    Case "HADB"
                        ' The pull-heading label is blanked for HADB; the attack heading still
                        ' appears in lblAttHed.
                        lblPullHdg.Text = ""
                        lblIngrHgt.Text = fclsMain.cntHADB.intIngressAlt
                        lblIngrSpd.Text = fclsMain.cntHADB.intIngressCAS & " kias"
                        lblRelHgt.Text = fclsMain.cntHADB.intReleaseHeight
                        ' Release speed comes from cntHADB.intCAS, and lblDA shows the dive angle
                        ' without the "up" prefix used for TOSS, e.g. 30 gives "30 deg".
                        lblRelSpd.Text = fclsMain.cntHADB.intCAS & " kias"
                        lblAttHed.Text = fclsMain.cntHADB.intAttackHeadingDeg
                        lblDA.Text = fclsMain.cntHADB.intDiveAngleDeg & " deg"
                        lblClimb.Text = fclsMain.cntHADB.intPullingGs & " G"
                        lblTurn.Text = fclsMain.cntHADB.strTurnDirection
                        If fclsMain.cntHADB.lblTargetHUDval.Text = "YES" Then
                            lblTGTHUD.Text = "Target visible"
                        Else
                            lblTGTHUD.Text = "TGT NOT visible"
                        End If
                End Select
            ' Blanks all twelve point labels and ten delivery labels so nothing from an earlier
            ' profile remains on the card.
            Case "None"

                lblVIPbrg.Text = ""
                lblVIPrng.Text = ""
                lblVIPelv.Text = ""
                lblPUPbrg.Text = ""
                lblPUPrng.Text = ""
                lblPUPelv.Text = ""
                lblOA1brg.Text = ""
                lblOA1rng.Text = ""
                lblOA1elv.Text = ""
                lblOA2brg.Text = ""
                lblOA2rng.Text = ""
                lblOA2elv.Text = ""
                lblPullHdg.Text = ""
                lblIngrHgt.Text = ""
                lblIngrSpd.Text = ""
                lblRelHgt.Text = ""
                lblRelSpd.Text = ""
                lblAttHed.Text = ""
                lblDA.Text = ""
                lblClimb.Text = ""
                lblTurn.Text = ""
                lblTGTHUD.Text = ""
            ' "Else" is the only profile where the point geometry follows Modesel directly,
            ' matching the heading set at the top: 1 reads the VIP labels, 2 the VRP labels.
            Case "Else"
                'get otto or ded
                Select Case fclsMain.CampNavOffsets.Modesel
                    Case 1
                        lblVIPbrg.Text = fclsMain.cntDTC.lblVIP_BRG_VAL.Text
                        lblVIPrng.Text = fclsMain.cntDTC.lblVIP_RNG_VAL.Text
                        lblVIPelv.Text = fclsMain.cntDTC.lblVIP_ELV_VAL.Text
                        lblPUPbrg.Text = fclsMain.cntDTC.lblVIPPUP_BRG_VAL.Text
                        lblPUPrng.Text = fclsMain.cntDTC.lblVIPPUP_RNG_VAL.Text
                        lblPUPelv.Text = fclsMain.cntDTC.lblVIPPUP_ELV_VAL.Text
                        lblOA1brg.Text = fclsMain.cntDTC.lblVIPOA1_BRG_VAL.Text
                        lblOA1rng.Text = fclsMain.cntDTC.lblVIPOA1_RNG_VAL.Text
                        lblOA1elv.Text = fclsMain.cntDTC.lblVIPOA1_ELV_VAL.Text
                        lblOA2brg.Text = fclsMain.cntDTC.lblVIPOA2_BRG_VAL.Text
                        lblOA2rng.Text = fclsMain.cntDTC.lblVIPOA2_RNG_VAL.Text
                        lblOA2elv.Text = fclsMain.cntDTC.lblVIPOA2_ELV_VAL.Text
                    Case 2
                        lblVIPbrg.Text = fclsMain.cntDTC.lblVRP_BRG_VAL.Text
                        lblVIPrng.Text = fclsMain.cntDTC.lblVRP_RNG_VAL.Text
                        lblVIPelv.Text = fclsMain.cntDTC.lblVRP_ELV_VAL.Text
                        lblPUPbrg.Text = fclsMain.cntDTC.lblVRPPUP_BRG_VAL.Text
                        lblPUPrng.Text = fclsMain.cntDTC.lblVRPPUP_RNG_VAL.Text
                        lblPUPelv.Text = fclsMain.cntDTC.lblVRPPUP_ELV_VAL.Text
                        lblOA1brg.Text = fclsMain.cntDTC.lblVRPOA1_BRG_VAL.Text
                        lblOA1rng.Text = fclsMain.cntDTC.lblVRPOA1_RNG_VAL.Text
                        lblOA1elv.Text = fclsMain.cntDTC.lblVRPOA1_ELV_VAL.Text
                        lblOA2brg.Text = fclsMain.cntDTC.lblVRPOA2_BRG_VAL.Text
                        lblOA2rng.Text = fclsMain.cntDTC.lblVRPOA2_RNG_VAL.Text
                        lblOA2elv.Text = fclsMain.cntDTC.lblVRPOA2_ELV_VAL.Text
                    ' Modes other than 1 and 2, including 0, leave no single reference point, so
                    ' the twelve point labels are cleared.
                    Case Else
                        lblVIPbrg.Text = ""
                        lblVIPrng.Text = ""
                        lblVIPelv.Text = ""
                        lblPUPbrg.Text = ""
                        lblPUPrng.Text = ""
                        lblPUPelv.Text = ""
                        lblOA1brg.Text = ""
                        lblOA1rng.Text = ""
                        lblOA1elv.Text = ""
                        lblOA2brg.Text = ""
                        lblOA2rng.Text = ""
                        lblOA2elv.Text = ""
                End Select
                ' No delivery source is read for this profile, so all ten delivery labels are
                ' cleared after the geometry has been set.
                lblPullHdg.Text = ""
                lblIngrHgt.Text = ""
                lblIngrSpd.Text = ""
                lblRelHgt.Text = ""
                lblRelSpd.Text = ""
                lblAttHed.Text = ""
                lblDA.Text = ""
                lblClimb.Text = ""
                lblTurn.Text = ""
                lblTGTHUD.Text = ""
        End Select
    End Sub
    ''' <summary>
    ''' Copies two parallel weapon columns (suffix 1 and 2) from this control's string fields. Each
    ''' column gets the same laser LST code and laser code from fclsMain.CampLaser.
    ''' </summary>
    Public Sub FillWeaponProfile()
        'set the values in the datacard
        txtWpn_SubMode1.Text = strSubMode1
        txtWpn_Fuse1.Text = strFuse1
        txtWpn_ArmDly1.Text = strArmDelay1
        txtWpn_BA1.Text = strBurstAlt1
        txtWpn_RelAngle1.Text = strRelAngle1
        txtWpn_SGLPAIR1.Text = strSglPair1
        txtWpn_Ripple1.Text = strRipple1
        txtWpn_Space1.Text = strSpacing1
        ' CStr converts the LST code for display; both columns read the same CampLaser.LSTCode
        ' member, so their values always match.
        txtLaserLST1.Text = CStr(fclsMain.CampLaser.LSTCode)
        'set the values in the datacard
        txtWpn_SubMode2.Text = strSubMode2
        txtWpn_Fuse2.Text = strFuse2
        txtWpn_ArmDly2.Text = strArmDelay2
        txtWpn_BA2.Text = strBurstAlt2
        txtWpn_RelAngle2.Text = strRelAngle2
        txtWpn_SGLPAIR2.Text = strSglPair2
        txtWpn_Ripple2.Text = strRipple2
        txtWpn_Space2.Text = strSpacing2
        txtLaserLST2.Text = CStr(fclsMain.CampLaser.LSTCode)
        ' The same LaserCode member feeds both columns, so the two laser code boxes always show
        ' identical text.
        txtLaserCode1.Text = CStr(fclsMain.CampLaser.LaserCode)
        txtLaserCode2.Text = CStr(fclsMain.CampLaser.LaserCode)
    End Sub
End Class
