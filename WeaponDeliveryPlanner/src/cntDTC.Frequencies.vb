' Compares the 20 UHF and 20 VHF preset labels on this control against two fixed frequency tables
' and shows in lblSide which table the presets match. CheckFreq drives the work: it reads and
' rewrites the class-level strSide, colours every mismatching label orange, and hands off to
' SetSide to update the side label. ResetUhfVhfBackcolor clears the highlighting before each
' comparison pass, so orange marks only reflect the pass that produced the final result. The blue
' table is tried first. When too many entries differ from it, the red table is tried next. When
' too many differ from both, the result is plain "Manual".
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Decides between "Blue", "Blue Manual", "Red", "Red Manual" and "Manual" by counting label
    ''' mismatches per band, then calls SetSide. strSide is treated as input: its current value
    ''' chooses which table is tested first.
    ''' </summary>
    Private Sub CheckFreq()
        ' Locals start at zero, and both passes share these counters. Despite the names, the red
        ' pass also accumulates into them.
        Dim intCountBlueUHF As Integer
        Dim intCountBlueVHF As Integer
        ' Clears leftover orange from an earlier call so only mismatches found in this run stay
        ' highlighted.
        Call ResetUhfVhfBackcolor()
        ' Strips a previous "Manual" suffix so the base side is re-tested from scratch. Any other
        ' value, including plain "Manual" or an empty string, falls to the Else branch and
        ' restarts at "Blue".
        If strSide = "Blue" Then
        ElseIf strSide = "Blue Manual" Then
            strSide = "Blue"
        ElseIf strSide = "Red" Then
        ElseIf strSide = "Red Manual" Then
            strSide = "Red"
        Else
            strSide = "Blue"
        End If

TestBlue:

        ' Only runs when the normalised side is Blue. If the side is Red, control skips straight
        ' to the red test below.
        If strSide = "Blue" Then
            ' Each check is an exact string comparison, so "297.5" or " 297.500" counts as a
            ' mismatch just like a different frequency. A mismatch highlights the label, bumps the
            ' UHF counter and sets strSide to "Manual" as a flag that at least one entry differed.
            If lblUHF_Val_1.Text <> "297.500" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_1.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_2.Text <> "381.300" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_2.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_3.Text <> "275.800" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_3.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_4.Text <> "294.700" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_4.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_5.Text <> "279.600" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_5.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_6.Text <> "349.000" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_6.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_7.Text <> "377.100" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_7.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_8.Text <> "292.200" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_8.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_9.Text <> "264.600" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_9.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_10.Text <> "286.400" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_10.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_11.Text <> "354.400" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_11.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_12.Text <> "269.100" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_12.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_13.Text <> "307.300" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_13.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_14.Text <> "377.200" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_14.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_15.Text <> "354.000" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_15.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_16.Text <> "318.100" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_16.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_17.Text <> "359.300" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_17.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_18.Text <> "324.500" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_18.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_19.Text <> "339.100" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_19.BackColor = Color.Orange : strSide = "Manual"
            If lblUHF_Val_20.Text <> "280.500" Then intCountBlueUHF = intCountBlueUHF + 1 : lblUHF_Val_20.BackColor = Color.Orange : strSide = "Manual"

            ' VHF entries are checked the same way but counted separately, so the fallback rule
            ' below can require both bands to be far off.
            If lblVHF_Val_1.Text <> "138.050" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_1.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_2.Text <> "138.100" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_2.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_3.Text <> "138.200" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_3.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_4.Text <> "126.200" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_4.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_5.Text <> "134.250" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_5.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_6.Text <> "133.150" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_6.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_7.Text <> "132.350" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_7.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_8.Text <> "126.150" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_8.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_9.Text <> "132.875" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_9.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_10.Text <> "132.325" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_10.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_11.Text <> "132.575" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_11.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_12.Text <> "121.200" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_12.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_13.Text <> "119.500" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_13.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_14.Text <> "120.100" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_14.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_15.Text <> "134.100" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_15.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_16.Text <> "126.800" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_16.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_17.Text <> "120.000" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_17.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_18.Text <> "141.800" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_18.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_19.Text <> "123.700" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_19.BackColor = Color.Orange : strSide = "Manual"
            If lblVHF_Val_20.Text <> "121.700" Then intCountBlueVHF = intCountBlueVHF + 1 : lblVHF_Val_20.BackColor = Color.Orange : strSide = "Manual"

            ' A single differing entry is enough to demote the result from "Blue" to "Blue
            ' Manual". With zero mismatches strSide is still "Blue" here.
            If strSide = "Manual" Then
                strSide = "Blue Manual"

            End If

            ' Falls back to red only when more than 6 UHF and more than 6 VHF entries differ. For
            ' example, 3 UHF and 10 VHF mismatches fail the UHF test, so the result stays "Blue
            ' Manual" with 13 orange labels. With 7 and 7, the "Blue Manual" just set is
            ' overwritten with "Red".
            If intCountBlueUHF > 6 And intCountBlueVHF > 6 Then
                strSide = "Red"
                intCountBlueUHF = 0
                intCountBlueVHF = 0
                ' Zeroing the counters and clearing the colours lets the red pass start clean,
                ' because it reuses the same counters and labels.
                Call ResetUhfVhfBackcolor()
                ' Jumps to the red test with strSide = "Red", so the red block below runs on this
                ' same call.
                GoTo TestRed
            End If
        End If

TestRed:
        ' Reached either because strSide was Red or Red Manual on entry, or through the blue
        ' fallback above. A "Blue" or "Blue Manual" result skips this block.
        If strSide = "Red" Then
            ' Same exact-text rule as the blue pass, against the red table. Mismatches are added
            ' to the same UHF and VHF counters.
            If lblUHF_Val_1.Text <> "297.575" Then lblUHF_Val_1.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_2.Text <> "381.325" Then lblUHF_Val_2.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_3.Text <> "275.825" Then lblUHF_Val_3.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_4.Text <> "294.775" Then lblUHF_Val_4.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_5.Text <> "279.625" Then lblUHF_Val_5.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_6.Text <> "349.025" Then lblUHF_Val_6.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_7.Text <> "377.125" Then lblUHF_Val_7.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_8.Text <> "292.225" Then lblUHF_Val_8.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_9.Text <> "264.625" Then lblUHF_Val_9.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_10.Text <> "286.425" Then lblUHF_Val_10.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_11.Text <> "354.425" Then lblUHF_Val_11.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_12.Text <> "269.125" Then lblUHF_Val_12.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_13.Text <> "307.300" Then lblUHF_Val_13.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_14.Text <> "377.225" Then lblUHF_Val_14.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_15.Text <> "354.025" Then lblUHF_Val_15.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_16.Text <> "318.125" Then lblUHF_Val_16.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_17.Text <> "359.325" Then lblUHF_Val_17.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_18.Text <> "324.525" Then lblUHF_Val_18.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_19.Text <> "243.000" Then lblUHF_Val_19.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblUHF_Val_20.Text <> "280.525" Then lblUHF_Val_20.BackColor = Color.Orange : intCountBlueUHF = intCountBlueUHF + 1 : strSide = "Manual"
            If lblVHF_Val_1.Text <> "138.075" Then lblVHF_Val_1.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_2.Text <> "138.175" Then lblVHF_Val_2.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_3.Text <> "138.275" Then lblVHF_Val_3.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_4.Text <> "126.275" Then lblVHF_Val_4.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_5.Text <> "134.275" Then lblVHF_Val_5.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_6.Text <> "133.175" Then lblVHF_Val_6.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_7.Text <> "132.375" Then lblVHF_Val_7.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_8.Text <> "126.175" Then lblVHF_Val_8.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_9.Text <> "132.825" Then lblVHF_Val_9.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_10.Text <> "132.375" Then lblVHF_Val_10.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_11.Text <> "132.525" Then lblVHF_Val_11.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_12.Text <> "121.225" Then lblVHF_Val_12.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_13.Text <> "119.525" Then lblVHF_Val_13.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_14.Text <> "120.125" Then lblVHF_Val_14.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_15.Text <> "134.125" Then lblVHF_Val_15.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_16.Text <> "126.825" Then lblVHF_Val_16.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_17.Text <> "120.025" Then lblVHF_Val_17.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_18.Text <> "141.825" Then lblVHF_Val_18.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_19.Text <> "123.725" Then lblVHF_Val_19.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"
            If lblVHF_Val_20.Text <> "121.725" Then lblVHF_Val_20.BackColor = Color.Orange : intCountBlueVHF = intCountBlueVHF + 1 : strSide = "Manual"

            ' As in the blue pass, one differing entry turns the result into "Red Manual".
            If strSide = "Manual" Then
                strSide = "Red Manual"
            End If

            ' More than 6 mismatches in both bands against red as well means neither table fits.
            ' The highlighting is cleared and the result becomes plain "Manual", with no labels
            ' marked. For example, 8 UHF and 9 VHF mismatches here end as "Manual", while 8 UHF
            ' and 2 VHF stay "Red Manual" with 10 orange labels.
            If intCountBlueUHF > 6 And intCountBlueVHF > 6 Then
                Call ResetUhfVhfBackcolor()
                strSide = "Manual"
            End If
        End If

        ' strSide now always holds one of the five values SetSide handles, so lblSide is always
        ' updated on this path.
        Call SetSide()

    End Sub

    ''' <summary>
    ''' Sets all 40 preset labels back to a transparent background. CheckFreq calls this at entry,
    ''' before the red fallback, and when both tables are rejected, so stale orange never carries
    ''' across passes.
    ''' </summary>
    Private Sub ResetUhfVhfBackcolor()
        lblUHF_Val_1.BackColor = Color.Transparent
        lblUHF_Val_2.BackColor = Color.Transparent
        lblUHF_Val_3.BackColor = Color.Transparent
        lblUHF_Val_4.BackColor = Color.Transparent
        lblUHF_Val_5.BackColor = Color.Transparent
        lblUHF_Val_6.BackColor = Color.Transparent
        lblUHF_Val_7.BackColor = Color.Transparent
        lblUHF_Val_8.BackColor = Color.Transparent
        lblUHF_Val_9.BackColor = Color.Transparent
        lblUHF_Val_10.BackColor = Color.Transparent
        lblUHF_Val_11.BackColor = Color.Transparent
        lblUHF_Val_12.BackColor = Color.Transparent
        lblUHF_Val_13.BackColor = Color.Transparent
        lblUHF_Val_14.BackColor = Color.Transparent
        lblUHF_Val_15.BackColor = Color.Transparent
        lblUHF_Val_16.BackColor = Color.Transparent
        lblUHF_Val_17.BackColor = Color.Transparent
        lblUHF_Val_18.BackColor = Color.Transparent
        lblUHF_Val_19.BackColor = Color.Transparent
        lblUHF_Val_20.BackColor = Color.Transparent
        lblVHF_Val_1.BackColor = Color.Transparent
        lblVHF_Val_2.BackColor = Color.Transparent
        lblVHF_Val_3.BackColor = Color.Transparent
        lblVHF_Val_4.BackColor = Color.Transparent
        lblVHF_Val_5.BackColor = Color.Transparent
        lblVHF_Val_6.BackColor = Color.Transparent
        lblVHF_Val_7.BackColor = Color.Transparent
        lblVHF_Val_8.BackColor = Color.Transparent
        lblVHF_Val_9.BackColor = Color.Transparent
        lblVHF_Val_10.BackColor = Color.Transparent
        lblVHF_Val_11.BackColor = Color.Transparent
        lblVHF_Val_12.BackColor = Color.Transparent
        lblVHF_Val_13.BackColor = Color.Transparent
        lblVHF_Val_14.BackColor = Color.Transparent
        lblVHF_Val_15.BackColor = Color.Transparent
        lblVHF_Val_16.BackColor = Color.Transparent
        lblVHF_Val_17.BackColor = Color.Transparent
        lblVHF_Val_18.BackColor = Color.Transparent
        lblVHF_Val_19.BackColor = Color.Transparent
        lblVHF_Val_20.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Maps strSide to the text and colour of lblSide. Each of the three Manual states uses orange,
    ''' matching the highlight on the differing preset labels. Any value outside the five handled
    ''' strings leaves lblSide unchanged.
    ''' </summary>
    Private Sub SetSide()
        If strSide = "Blue" Then
            ' An exact match with the blue table, with no preset label highlighted.
            lblSide.Text = "Blue side"
            lblSide.BackColor = Color.LightBlue
        ElseIf strSide = "Blue Manual" Then
            ' The blue table was kept, but at least one label differs and is shown orange.
            lblSide.Text = "Blue Manual"
            lblSide.BackColor = Color.Orange
        ElseIf strSide = "Red" Then
            ' Reached either on an exact red match or when the red pass found no differences after
            ' a blue fallback.
            lblSide.Text = "Red side"
            lblSide.BackColor = Color.Red
        ElseIf strSide = "Red Manual" Then
            lblSide.Text = "Red Manual"
            lblSide.BackColor = Color.Orange
        ElseIf strSide = "Manual" Then
            ' Neither table fit, with more than 6 mismatches per band against both, so no
            ' individual labels are highlighted.
            lblSide.Text = "Manual"
            lblSide.BackColor = Color.Orange
        End If
    End Sub

End Class
