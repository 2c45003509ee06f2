' Copies the campaign nav offset values held in fclsMain.CampNavOffsets into this control's
' labels, covering VIP, VIPPUP, VRP, VRPPUP and two OA points for each of VIP and VRP. Before
' filling the labels it shows the reference panel that matches the selected mode. Afterwards it
' asks fclsMain.cntDataCard to refill its data and comm cards.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "Fill"
    Public Sub FillNAVOFFSETSdata()
        ' Or evaluates both operands without short-circuiting, so the sub exits if either this
        ' control or fclsMain is not yet loaded, leaving the labels unchanged.
        If Not blnLoaded Or Not fclsMain.blnLoaded Then Exit Sub
        Mode()
        lblVIP_STPTnr.Text = fclsMain.CampNavOffsets.VIP.Stpt
        ' "#0.0" always gives one decimal and at least one integer digit, so 5 shows as "5.0" and
        ' 0.25 as "0.3"; Range and Elv are assigned unformatted through implicit conversion.
        lblVIP_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.VIP.Bearing, "#0.0")
        lblVIP_RNG_VAL.Text = fclsMain.CampNavOffsets.VIP.Range
        lblVIP_ELV_VAL.Text = fclsMain.CampNavOffsets.VIP.Elv
        lblVIPPUP_STPTnr.Text = fclsMain.CampNavOffsets.VIPPUP.Stpt
        lblVIPPUP_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.VIPPUP.Bearing, "#0.0")
        lblVIPPUP_RNG_VAL.Text = fclsMain.CampNavOffsets.VIPPUP.Range
        lblVIPPUP_ELV_VAL.Text = fclsMain.CampNavOffsets.VIPPUP.Elv
        ' OA1_1 and OA2_1 fill the VIP offset rows, while OA1_2 and OA2_2 fill the matching VRP
        ' rows further down.
        lblVIPOA1_STPTnr.Text = fclsMain.CampNavOffsets.OA1_1.Stpt
        lblVIPOA1_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.OA1_1.Bearing, "#0.0")
        lblVIPOA1_RNG_VAL.Text = fclsMain.CampNavOffsets.OA1_1.Range
        lblVIPOA1_ELV_VAL.Text = fclsMain.CampNavOffsets.OA1_1.Elv
        lblVIPOA2_STPTnr.Text = fclsMain.CampNavOffsets.OA2_1.Stpt
        lblVIPOA2_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.OA2_1.Bearing, "#0.0")
        lblVIPOA2_RNG_VAL.Text = fclsMain.CampNavOffsets.OA2_1.Range
        lblVIPOA2_ELV_VAL.Text = fclsMain.CampNavOffsets.OA2_1.Elv
        lblVRP_STPTnr.Text = fclsMain.CampNavOffsets.VRP.Stpt
        lblVRP_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.VRP.Bearing, "#0.0")
        lblVRP_RNG_VAL.Text = fclsMain.CampNavOffsets.VRP.Range
        lblVRP_ELV_VAL.Text = fclsMain.CampNavOffsets.VRP.Elv
        lblVRPPUP_STPTnr.Text = fclsMain.CampNavOffsets.VRPPUP.Stpt
        lblVRPPUP_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.VRPPUP.Bearing, "#0.0")
        lblVRPPUP_RNG_VAL.Text = fclsMain.CampNavOffsets.VRPPUP.Range
        lblVRPPUP_ELV_VAL.Text = fclsMain.CampNavOffsets.VRPPUP.Elv
        lblVRPOA1_STPTnr.Text = fclsMain.CampNavOffsets.OA1_2.Stpt
        lblVRPOA1_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.OA1_2.Bearing, "#0.0")
        lblVRPOA1_RNG_VAL.Text = fclsMain.CampNavOffsets.OA1_2.Range
        lblVRPOA1_ELV_VAL.Text = fclsMain.CampNavOffsets.OA1_2.Elv
        lblVRPOA2_STPTnr.Text = fclsMain.CampNavOffsets.OA2_2.Stpt
        lblVRPOA2_BRG_VAL.Text = Format(fclsMain.CampNavOffsets.OA2_2.Bearing, "#0.0")
        lblVRPOA2_RNG_VAL.Text = fclsMain.CampNavOffsets.OA2_2.Range
        lblVRPOA2_ELV_VAL.Text = fclsMain.CampNavOffsets.OA2_2.Elv

        ' Every fill also refreshes the data card and comm card, so the cost of calling this
        ' method includes theirs.
        fclsMain.cntDataCard.FillDataCard()
        fclsMain.cntDataCard.FillCommCard()
    End Sub
#End Region

    Private Sub Mode()
        ' Modesel 0, 1 and 2 show the centre, left and right panels, bringing the shown one to the
        ' front and hiding the other two; any other value leaves all three panels as they were.
        Select Case fclsMain.CampNavOffsets.Modesel
            Case 0
                pnlRefCenter.Visible = True
                pnlRefCenter.BringToFront()
                pnlRefLeft.Visible = False
                pnlRefRight.Visible = False
            Case 1
                pnlRefLeft.Visible = True
                pnlRefLeft.BringToFront()
                pnlRefCenter.Visible = False
                pnlRefRight.Visible = False
            Case 2
                pnlRefRight.Visible = True
                pnlRefRight.BringToFront()
                pnlRefLeft.Visible = False
                pnlRefCenter.Visible = False
        End Select
    End Sub


End Class
