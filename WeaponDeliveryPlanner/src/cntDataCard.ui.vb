' Lays out the mission brief fields and hides the route steerpoint inputs of a data card user
' control at run time. It changes only display properties of controls already on the control:
' position, size, font and visibility. SetBrief1920 puts each brief label and text box it names
' onto a fixed pixel grid with a 12 point regular font. HideRouteStpts turns off the visibility of
' nine route steerpoint inputs. Neither method reads or writes the entered text or values. Each
' one sets the same fixed values every time, so calling either again gives the same result, and
' they can be called in either order.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'only change display to 19-20 format, doesn't change anything else (unit doesn't change, etc)
    Private Sub SetBrief1920()

        ' The header is a three column grid. The left column starts at x 102 and is 196 wide,
        ' ending at 298. The middle and right columns start at x 368 and 534 and are 98 wide, so
        ' the right column ends at x 632. Rows sit 22 px apart (y 22, 44, 66, 88, 110) and are 18
        ' px high, which leaves a 4 px gap between rows.
        lblBrfMission.Location = New Point(102, 22)
        ' Each new Font keeps the family of the control's current font but forces 12 point and
        ' Regular, so any bold or italic style set elsewhere is dropped. The family is read from
        ' the font being replaced, so repeated calls keep the same family.
        lblBrfMission.Font = New Font(lblBrfMission.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfMission.Width = 196
        lblBrfMission.Height = 18
        lblBrfPackage.Location = New Point(368, 22)
        lblBrfPackage.Font = New Font(lblBrfPackage.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfPackage.Width = 98
        lblBrfPackage.Height = 18
        lblBrfCallsign.Location = New Point(534, 22)
        lblBrfCallsign.Font = New Font(lblBrfCallsign.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfCallsign.Width = 98
        lblBrfCallsign.Height = 18
        ' The second row repeats the first row's columns at y 44, so these three cells line up
        ' under mission, package and callsign.
        lblBrfAirbase.Location = New Point(102, 44)
        lblBrfAirbase.Font = New Font(lblBrfAirbase.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfAirbase.Width = 196
        lblBrfAirbase.Height = 18
        lblBrfAircraft.Location = New Point(368, 44)
        lblBrfAircraft.Font = New Font(lblBrfAircraft.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfAircraft.Width = 98
        lblBrfAircraft.Height = 18
        lblBrfSquad.Location = New Point(534, 44)
        lblBrfSquad.Font = New Font(lblBrfSquad.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfSquad.Width = 98
        lblBrfSquad.Height = 18

        ' The third row holds a single field that spans the whole header grid, from x 101 to 631.
        ' It takes the place of all three column cells in that row.
        txtBrfDescription.Location = New Point(101, 66)
        txtBrfDescription.Font = New Font(txtBrfDescription.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfDescription.Width = 530
        txtBrfDescription.Height = 18

        ' The fourth row goes back to three cells. The task box ends at x 298 (101 + 197), the
        ' same right edge as the left column labels above it.
        txtBrfYourTask.Location = New Point(101, 88)
        txtBrfYourTask.Font = New Font(txtBrfYourTask.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfYourTask.Width = 197
        txtBrfYourTask.Height = 18
        ' Take off and time on target fill the middle and right cells of the fourth row, at the
        ' same x positions and 98 px width as the columns above.
        lblBrfTakeOff.Location = New Point(368, 88)
        lblBrfTakeOff.Font = New Font(lblBrfTakeOff.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfTakeOff.Width = 98
        lblBrfTakeOff.Height = 18
        lblBrfTot.Location = New Point(534, 88)
        lblBrfTot.Font = New Font(lblBrfTot.Font.FontFamily, 12, FontStyle.Regular)
        lblBrfTot.Width = 98
        lblBrfTot.Height = 18

        ' The fifth row is another single field across the full grid, from x 102 to 632.
        txtBrfYourDescription.Location = New Point(102, 110)
        txtBrfYourDescription.Font = New Font(txtBrfYourDescription.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfYourDescription.Width = 530
        txtBrfYourDescription.Height = 18

        ' Below the header, the free text lines start at x 2 and run 630 px wide, ending at 632
        ' like the header's right edge. The five situation lines step by 21 px, from y 156 to 240,
        ' so the last one ends at y 258.
        txtBrfSituation1.Location = New Point(2, 156)
        txtBrfSituation1.Font = New Font(txtBrfSituation1.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfSituation1.Width = 630
        txtBrfSituation1.Height = 18
        txtBrfSituation2.Location = New Point(2, 177)
        txtBrfSituation2.Font = New Font(txtBrfSituation2.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfSituation2.Width = 630
        txtBrfSituation2.Height = 18
        txtBrfSituation3.Location = New Point(2, 198)
        txtBrfSituation3.Font = New Font(txtBrfSituation3.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfSituation3.Width = 630
        txtBrfSituation3.Height = 18
        txtBrfSituation4.Location = New Point(2, 219)
        txtBrfSituation4.Font = New Font(txtBrfSituation4.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfSituation4.Width = 630
        txtBrfSituation4.Height = 18
        txtBrfSituation5.Location = New Point(2, 240)
        txtBrfSituation5.Font = New Font(txtBrfSituation5.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfSituation5.Width = 630
        txtBrfSituation5.Height = 18

        ' The nine intel lines step by 20 px, from y 283 to 443. The block starts 25 px below the
        ' bottom of the situation block, and its last line ends at 461.
        txtBrfIntel1.Location = New Point(2, 283)
        txtBrfIntel1.Font = New Font(txtBrfIntel1.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel1.Width = 630
        txtBrfIntel1.Height = 18
        txtBrfIntel2.Location = New Point(2, 303)
        txtBrfIntel2.Font = New Font(txtBrfIntel2.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel2.Width = 630
        txtBrfIntel2.Height = 18
        txtBrfIntel3.Location = New Point(2, 323)
        txtBrfIntel3.Font = New Font(txtBrfIntel3.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel3.Width = 630
        txtBrfIntel3.Height = 18
        txtBrfIntel4.Location = New Point(2, 343)
        txtBrfIntel4.Font = New Font(txtBrfIntel4.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel4.Width = 630
        txtBrfIntel4.Height = 18
        txtBrfIntel5.Location = New Point(2, 363)
        txtBrfIntel5.Font = New Font(txtBrfIntel5.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel5.Width = 630
        txtBrfIntel5.Height = 18
        txtBrfIntel6.Location = New Point(2, 383)
        txtBrfIntel6.Font = New Font(txtBrfIntel6.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel6.Width = 630
        txtBrfIntel6.Height = 18
        txtBrfIntel7.Location = New Point(2, 403)
        txtBrfIntel7.Font = New Font(txtBrfIntel7.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel7.Width = 630
        txtBrfIntel7.Height = 18
        txtBrfIntel8.Location = New Point(2, 423)
        txtBrfIntel8.Font = New Font(txtBrfIntel8.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel8.Width = 630
        txtBrfIntel8.Height = 18
        txtBrfIntel9.Location = New Point(2, 443)
        txtBrfIntel9.Font = New Font(txtBrfIntel9.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfIntel9.Width = 630
        txtBrfIntel9.Height = 18

        ' The ten objective lines run from y 483 to 663 at 20 px spacing. They start 22 px below
        ' the bottom edge of the intel block, and the last one ends at 681.
        txtBrfObjective1.Location = New Point(2, 483)
        txtBrfObjective1.Font = New Font(txtBrfObjective1.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective1.Width = 630
        txtBrfObjective1.Height = 18
        txtBrfObjective2.Location = New Point(2, 503)
        txtBrfObjective2.Font = New Font(txtBrfObjective2.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective2.Width = 630
        txtBrfObjective2.Height = 18
        txtBrfObjective3.Location = New Point(2, 523)
        txtBrfObjective3.Font = New Font(txtBrfObjective3.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective3.Width = 630
        txtBrfObjective3.Height = 18
        txtBrfObjective4.Location = New Point(2, 543)
        txtBrfObjective4.Font = New Font(txtBrfObjective4.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective4.Width = 630
        txtBrfObjective4.Height = 18
        txtBrfObjective5.Location = New Point(2, 563)
        txtBrfObjective5.Font = New Font(txtBrfObjective5.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective5.Width = 630
        txtBrfObjective5.Height = 18
        txtBrfObjective6.Location = New Point(2, 583)
        txtBrfObjective6.Font = New Font(txtBrfObjective6.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective6.Width = 630
        txtBrfObjective6.Height = 18
        txtBrfObjective7.Location = New Point(2, 603)
        txtBrfObjective7.Font = New Font(txtBrfObjective7.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective7.Width = 630
        txtBrfObjective7.Height = 18
        txtBrfObjective8.Location = New Point(2, 623)
        txtBrfObjective8.Font = New Font(txtBrfObjective8.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective8.Width = 630
        txtBrfObjective8.Height = 18
        txtBrfObjective9.Location = New Point(2, 643)
        txtBrfObjective9.Font = New Font(txtBrfObjective9.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective9.Width = 630
        txtBrfObjective9.Height = 18
        txtBrfObjective10.Location = New Point(2, 663)
        txtBrfObjective10.Font = New Font(txtBrfObjective10.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfObjective10.Width = 630
        txtBrfObjective10.Height = 18


        ' The twelve note lines run from y 707 to 927, starting 26 px below the objectives. This
        ' layout therefore reaches down to y 945 (927 + 18), and a control placed below it on the
        ' card must start lower than that to avoid overlap.
        txtBrfNotes1.Location = New Point(2, 707)
        txtBrfNotes1.Font = New Font(txtBrfNotes1.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes1.Width = 630
        txtBrfNotes1.Height = 18
        txtBrfNotes2.Location = New Point(2, 727)
        txtBrfNotes2.Font = New Font(txtBrfNotes2.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes2.Width = 630
        txtBrfNotes2.Height = 18
        txtBrfNotes3.Location = New Point(2, 747)
        txtBrfNotes3.Font = New Font(txtBrfNotes3.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes3.Width = 630
        txtBrfNotes3.Height = 18
        txtBrfNotes4.Location = New Point(2, 767)
        txtBrfNotes4.Font = New Font(txtBrfNotes4.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes4.Width = 630
        txtBrfNotes4.Height = 18
        txtBrfNotes5.Location = New Point(2, 787)
        txtBrfNotes5.Font = New Font(txtBrfNotes5.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes5.Width = 630
        txtBrfNotes5.Height = 18
        txtBrfNotes6.Location = New Point(2, 807)
        txtBrfNotes6.Font = New Font(txtBrfNotes6.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes6.Width = 630
        txtBrfNotes6.Height = 18
        txtBrfNotes7.Location = New Point(2, 827)
        txtBrfNotes7.Font = New Font(txtBrfNotes7.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes7.Width = 630
        txtBrfNotes7.Height = 18
        txtBrfNotes8.Location = New Point(2, 847)
        txtBrfNotes8.Font = New Font(txtBrfNotes8.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes8.Width = 630
        txtBrfNotes8.Height = 18
        txtBrfNotes9.Location = New Point(2, 867)
        txtBrfNotes9.Font = New Font(txtBrfNotes9.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes9.Width = 630
        txtBrfNotes9.Height = 18
        txtBrfNotes10.Location = New Point(2, 887)
        txtBrfNotes10.Font = New Font(txtBrfNotes10.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes10.Width = 630
        txtBrfNotes10.Height = 18
        txtBrfNotes11.Location = New Point(2, 907)
        txtBrfNotes11.Font = New Font(txtBrfNotes11.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes11.Width = 630
        txtBrfNotes11.Height = 18
        txtBrfNotes12.Location = New Point(2, 927)
        txtBrfNotes12.Font = New Font(txtBrfNotes12.Font.FontFamily, 12, FontStyle.Regular)
        txtBrfNotes12.Width = 630
        txtBrfNotes12.Height = 18

    End Sub

    'purpose of completely hiding them is so the spec field names remain in layout and are just not visible (where you enter the data doesn't move, just disappear) and same amount of entry points, input data just not visible either
    Public Sub HideRouteStpts()
        ' Only the Visible flag changes here: each control keeps its location, size and current
        ' value. Nothing in this method sets them visible again, so other code must set Visible
        ' back to True to show them. While hidden they receive no keyboard or mouse input, so
        ' their values stay as they were when they were hidden.
        numRouteStpt1.Visible = False
        numRouteStpt2.Visible = False
        numRouteStpt3.Visible = False
        numRouteStpt4.Visible = False
        numRouteStpt5.Visible = False
        numRouteStpt6.Visible = False
        numRouteStpt7.Visible = False
        numRouteStpt8.Visible = False
        numRouteStpt9.Visible = False
    End Sub

End Class
