' Refreshes the control's airport and runway detail panel. Each caption turns white when its value
' label holds text and gray when it is empty, and the frequency, TACAN and runway buttons are
' enabled only when there is a value behind them. CheckAptLabel makes the whole pass and ends by
' calling LayoutLoc. LayoutLoc finds the airport layout chart image in the configured chart
' folder, or failing that the default Charts folder, and enables the chart button if either
' exists. CheckAptElv takes an airport ID and compares the stored elevation with the terrain
' height, showing the terrain value in orange when they disagree. All three methods work on state
' held in fclsMain.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ' ================================================================
    ' MEMBER DECLARATIONS
    ' ================================================================

    ' ================================================================
    ' PRIVATE FUNCTIONS
    ' ================================================================
    Private Sub CheckAptLabel()
        'A little weird but oh well
        'set the labels based on whether or not Airport is selected
        If lblAPT_VAL.Text = "" Then
            ' Each block follows the same rule: an empty value label grays its caption, and any
            ' text at all, even a space, whitens it. The value label's own color is left as
            ' whoever filled it set it.
            lblAPT.ForeColor = Color.Gray
        Else
            lblAPT.ForeColor = Color.White
        End If
        If lblIcao_Val.Text = "" Then
            lblIcao.ForeColor = Color.Gray
        Else
            lblIcao.ForeColor = Color.White
        End If
        If lblIata_Val.Text = "" Then
            lblIata.ForeColor = Color.Gray
        Else
            lblIata.ForeColor = Color.White
        End If
        If lblLAT_Val.Text = "" Then
            lblLAT.ForeColor = Color.Gray
        Else
            lblLAT.ForeColor = Color.White
        End If
        If lblLON_Val.Text = "" Then
            lblLON.ForeColor = Color.Gray
        Else
            lblLON.ForeColor = Color.White
        End If
        If lblELV_Val.Text = "" Then
            lblELV.ForeColor = Color.Gray
        Else
            lblELV.ForeColor = Color.White
        End If
        If lblTrl_Val.Text = "" Then
            lblTrl.ForeColor = Color.Gray
        Else
            lblTrl.ForeColor = Color.White
        End If

        If lblAPT_UHF_Val.Text = "" Then
            lblAPT_UHF.ForeColor = Color.Gray
            ' The set button follows the caption, so a blank frequency cannot be applied.
            btnSet_UHF.Enabled = False
        Else
            lblAPT_UHF.ForeColor = Color.White
            btnSet_UHF.Enabled = True
        End If
        If lblAPT_VHF_Val.Text = "" Then
            lblAPT_VHF.ForeColor = Color.Gray
            btnSet_VHF.Enabled = False
        Else
            lblAPT_VHF.ForeColor = Color.White
            btnSet_VHF.Enabled = True
        End If

        ' The TACAN captions follow the channel text, but the range value can still cancel the
        ' channel below.
        If lblTCN_Val.Text = "" Then
            lblTCN.ForeColor = Color.Gray
            lblTCN_RNG.ForeColor = Color.Gray
            btnTCN.Enabled = False
        Else
            lblTCN.ForeColor = Color.White
            lblTCN_RNG.ForeColor = Color.White
            btnTCN.Enabled = True
            ' A range of "0" counts as no TACAN. Both values are cleared and the button is
            ' disabled again, while the two captions keep the white set just above. For example,
            ' channel "77X" with range "0" leaves blank values and white captions; the next call
            ' then sees the empty channel and grays the captions.
            If lblTCN_RNG_Val.Text = "0" Then
                lblTCN_Val.Text = ""
                lblTCN_RNG_Val.Text = ""
                lblTCN_Val.ForeColor = Color.Gray
                lblTCN_RNG_Val.ForeColor = Color.Gray
                btnTCN.Enabled = False
            Else
                lblTCN_Val.ForeColor = Color.White
                lblTCN_RNG_Val.ForeColor = Color.White
                btnTCN.Enabled = True
            End If
        End If

        'SET TC 1
        If lblRWY_Val_1.Text = "" Then
            lblRWY_1.ForeColor = Color.Gray
        Else
            lblRWY_1.ForeColor = Color.White
        End If
        ' The runway button depends only on the ILS value, not on the runway ID, so a runway with
        ' no ILS text cannot be used from here.
        If lblILS_Val_1.Text = "" Then
            lblAPT_ILS_1.ForeColor = Color.Gray
            btnRWY_1.Enabled = False
        Else
            lblAPT_ILS_1.ForeColor = Color.White
            btnRWY_1.Enabled = True
        End If
        If lblCRS_Val_1.Text = "" Then
            lblAPT_CRS_1.ForeColor = Color.Gray
        Else
            lblAPT_CRS_1.ForeColor = Color.White
        End If

        ' Here the coordinate label is both the test and the target: the north label's own text
        ' decides the color of the north and east labels together.
        If lblN_CoordsRwy1.Text = "" Then
            lblN_CoordsRwy1.ForeColor = Color.Gray
            lblE_CoordsRwy1.ForeColor = Color.Gray
        Else
            lblN_CoordsRwy1.ForeColor = Color.White
            lblE_CoordsRwy1.ForeColor = Color.White
        End If

        ' The TODA label carries its own prefix, so a text of exactly "TODA:" means no distance
        ' was appended. TODA, LDA and width are then grayed together on that single test.
        If lblTodaRwy1.Text = "TODA:" Then
            lblTodaRwy1.ForeColor = Color.Gray
            lblLdaRwy1.ForeColor = Color.Gray
            lblWidthRwy1.ForeColor = Color.Gray
        Else
            lblTodaRwy1.ForeColor = Color.White
            lblLdaRwy1.ForeColor = Color.White
            lblWidthRwy1.ForeColor = Color.White
        End If

        ' The center north and east coordinates are handled for runways 1 and 2 only; the blocks
        ' for runways 3 and 4 have no such check.
        If lblCntNorthRwy1.Text = "" Then
            lblCntNorthRwy1.ForeColor = Color.Gray
            lblCntEastRwy1.ForeColor = Color.Gray
        Else
            lblCntNorthRwy1.ForeColor = Color.White
            lblCntEastRwy1.ForeColor = Color.White
        End If

        'SET TC 2
        If lblRWY_Val_2.Text = "" Then
            lblRWY_2.ForeColor = Color.Gray
        Else
            lblRWY_2.ForeColor = Color.White
        End If
        If lblILS_Val_2.Text = "" Then
            lblAPT_ILS_2.ForeColor = Color.Gray
            btnRWY_2.Enabled = False
        Else
            lblAPT_ILS_2.ForeColor = Color.White
            btnRWY_2.Enabled = True
        End If
        If lblCRS_Val_2.Text = "" Then
            lblAPT_CRS_2.ForeColor = Color.Gray
        Else
            lblAPT_CRS_2.ForeColor = Color.White
        End If

        If lblN_CoordsRwy2.Text = "" Then
            lblN_CoordsRwy2.ForeColor = Color.Gray
            lblE_CoordsRwy2.ForeColor = Color.Gray
        Else
            lblN_CoordsRwy2.ForeColor = Color.White
            lblE_CoordsRwy2.ForeColor = Color.White
        End If

        If lblTodaRwy2.Text = "TODA:" Then
            lblTodaRwy2.ForeColor = Color.Gray
            lblLdaRwy2.ForeColor = Color.Gray
            lblWidthRwy2.ForeColor = Color.Gray
        Else
            lblTodaRwy2.ForeColor = Color.White
            lblLdaRwy2.ForeColor = Color.White
            lblWidthRwy2.ForeColor = Color.White
        End If

        If lblCntNorthRwy2.Text = "" Then
            lblCntNorthRwy2.ForeColor = Color.Gray
            lblCntEastRwy2.ForeColor = Color.Gray
        Else
            lblCntNorthRwy2.ForeColor = Color.White
            lblCntEastRwy2.ForeColor = Color.White
        End If

        'SET TC 3
        If lblRWY_Val_3.Text = "" Then
            lblRWY_3.ForeColor = Color.Gray
        Else
            lblRWY_3.ForeColor = Color.White
        End If
        If lblILS_Val_3.Text = "" Then
            lblAPT_ILS_3.ForeColor = Color.Gray
            btnRWY_3.Enabled = False
        Else
            lblAPT_ILS_3.ForeColor = Color.White
            btnRWY_3.Enabled = True
        End If
        If lblCRS_Val_3.Text = "" Then
            lblAPT_CRS_3.ForeColor = Color.Gray
        Else
            lblAPT_CRS_3.ForeColor = Color.White
        End If

        If lblN_CoordsRwy3.Text = "" Then
            lblN_CoordsRwy3.ForeColor = Color.Gray
            lblE_CoordsRwy3.ForeColor = Color.Gray
        Else
            lblN_CoordsRwy3.ForeColor = Color.White
            lblE_CoordsRwy3.ForeColor = Color.White
        End If

        If lblTodaRwy3.Text = "TODA:" Then
            lblTodaRwy3.ForeColor = Color.Gray
            lblLdaRwy3.ForeColor = Color.Gray
            lblWidthRwy3.ForeColor = Color.Gray
        Else
            lblTodaRwy3.ForeColor = Color.White
            lblLdaRwy3.ForeColor = Color.White
            lblWidthRwy3.ForeColor = Color.White
        End If


        'SET TC 4
        If lblRWY_Val_4.Text = "" Then
            lblRWY_4.ForeColor = Color.Gray
        Else
            lblRWY_4.ForeColor = Color.White
        End If
        If lblILS_Val_4.Text = "" Then
            lblAPT_ILS_4.ForeColor = Color.Gray
            btnRWY_4.Enabled = False
        Else
            lblAPT_ILS_4.ForeColor = Color.White
            btnRWY_4.Enabled = True
        End If
        If lblCRS_Val_4.Text = "" Then
            lblAPT_CRS_4.ForeColor = Color.Gray
        Else
            lblAPT_CRS_4.ForeColor = Color.White
        End If

        If lblN_CoordsRwy4.Text = "" Then
            lblN_CoordsRwy4.ForeColor = Color.Gray
            lblE_CoordsRwy4.ForeColor = Color.Gray
        Else
            lblN_CoordsRwy4.ForeColor = Color.White
            lblE_CoordsRwy4.ForeColor = Color.White
        End If

        If lblTodaRwy4.Text = "TODA:" Then
            lblTodaRwy4.ForeColor = Color.Gray
            lblLdaRwy4.ForeColor = Color.Gray
            lblWidthRwy4.ForeColor = Color.Gray
        Else
            lblTodaRwy4.ForeColor = Color.White
            lblLdaRwy4.ForeColor = Color.White
            lblWidthRwy4.ForeColor = Color.White
        End If

        ' This runs last, so the chart button reflects the layout name current when the labels
        ' were refreshed.
        LayoutLoc()

    End Sub
    ''' <summary>
    ''' Does nothing unless fclsMain reports airport data is present, so the elevation label keeps
    ''' its previous text and color in that case.
    ''' </summary>
    Private Sub CheckAptElv(ByVal AptID As Integer)
        'This subroutine checks the airport elevation vs. terrain database
        'and marks it in orange on screen if the difference > 1 ft if checked
        If fclsMain.blnAirports = False Then Exit Sub

        Dim elvMsl As Single, elvDif As Single, X As Single, Y As Single, elvTer As Single
        Dim aptrow As Integer
        aptrow = fclsMain.GetAirportRow(AptID)
        ' A row outside the table bounds, negative or too large, leaves the label untouched rather
        ' than indexing out of range.
        If aptrow >= 0 And aptrow < fclsMain.AirportTable.Length Then
            elvMsl = fclsMain.AirportTable(aptrow).z
            If fclsMain.terrainLoaded Then
                X = fclsMain.AirportTable(aptrow).x
                Y = fclsMain.AirportTable(aptrow).y
                ' The terrain height is rounded to whole feet before the comparison. For example,
                ' stored 512 and terrain 513.6 rounds to 514; the difference is 2, over 1, so
                ' "514'" is shown in orange. With terrain 512.4 it rounds to 512, the difference
                ' is 0, and "512'" is shown in white.
                elvTer = CSng(Math.Round(fclsMain.GetTerrainHeight(X, Y), 0))
                elvDif = Math.Abs(elvTer - elvMsl)
                If elvDif > 1 Then
                    ' In the mismatch case the terrain height replaces the stored value on screen,
                    ' and the orange color marks that substitution.
                    lblELV_Val.Text = elvTer & "'"
                    lblELV_Val.ForeColor = Color.Orange
                Else
                    lblELV_Val.Text = elvMsl & "'"
                    lblELV_Val.ForeColor = Color.White
                End If
            Else
                ' Without terrain, only the color is reset to white, which clears any orange left
                ' from a previous airport; the text is left as it was.
                lblELV_Val.ForeColor = Color.White
            End If
        End If
    End Sub
    Private Sub LayoutLoc()
        ' The path is built by plain concatenation, so ProgramPath and strChartDir must supply
        ' their own separators. The chosen path stays in fclsMain.strLayoutLoc for later use when
        ' the chart is opened.
        fclsMain.strLayoutLoc = ProgramPath & fclsMain.strChartDir & fclsMain.strAPTLayout & ".gif"
        If IO.File.Exists(fclsMain.strLayoutLoc) Then
            'LOAD LATEST
            btnChart.Enabled = True
        Else
            ' The fallback uses the fixed Charts folder under ProgramPath. If neither file exists,
            ' strLayoutLoc keeps this fallback path even though the chart button is disabled.
            fclsMain.strLayoutLoc = ProgramPath & "\Charts\" & fclsMain.strAPTLayout & ".gif"
            If IO.File.Exists(fclsMain.strLayoutLoc) Then
                'Open Default file if other file is not found
                btnChart.Enabled = True
            Else
                btnChart.Enabled = False
            End If
        End If
    End Sub

End Class
