' Shows one munition's data in the panel's labels and works out release figures from it.
' Fill_Labels picks one of eight tables by a side flag (blnNATO, else blnOPFOR) and a category
' flag. It copies the row at m_rowPosition into the labels and strTargets, sets intBlastRadius,
' then calls GetTargets to turn the target code into text. GetTas computes intTAS and then runs
' GetBallisticData, which reads the drag back from lblDragVal, so Fill_Labels should run first.
' MRA reuses intTAS, lblBlastRadiusVal and the strBombtype that GetBallisticData sets, so it
' belongs after GetTas.
Partial Public Class cntMunition
    Inherits System.Windows.Forms.UserControl

    ' contains the rowposition of the datatable

    ' constants used in the module

    ' all the user defined variables


    Private Sub Fill_Labels()

        ' fill the user control with the munitions information

        If blnNATO = True Then

            ' The category flags are checked in the order LowDrag, HighDrag, Cluster, Guided, so
            ' if several are set the first one wins. If none is set, no label changes, but the
            ' blast radius and target steps below still run on the old text and old strTargets.
            If blnLowDrag = True Then

                ' m_rowPosition must be a valid index into the chosen table, otherwise the
                ' DataRowCollection indexer throws IndexOutOfRangeException before any label is
                ' changed.
                lblNameVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Explanation").ToString()
                ' NATO rows have no translation columns here, so both translation labels are
                ' blanked to clear text left from an earlier OPFOR munition.
                lblTranslationVal.Text = ""
                lblExplanation2Val.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = ""
                lblTypeVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Drag").ToString()
                ' Container is read only for cluster tables; every other branch clears it so an
                ' earlier cluster value does not stay on screen.
                lblContainerVal.Text = ""
                lblWarheadVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtNATOLowDrag.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtNATOLowDrag.Rows(m_rowPosition)("Targets").ToString()


            ElseIf blnHighDrag = True Then
                lblNameVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = ""
                lblExplanation2Val.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = ""
                lblTypeVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Drag").ToString()
                lblContainerVal.Text = ""
                lblWarheadVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtNATOHighDrag.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtNATOHighDrag.Rows(m_rowPosition)("Targets").ToString()

            ElseIf blnCluster = True Then
                ' Cluster branch: the same fields as the other NATO branches, plus the Container
                ' column.
                lblNameVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = ""
                lblExplanation2Val.Text = m_dtNATOCluster.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = ""
                lblTypeVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Drag").ToString()
                lblContainerVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Container").ToString()
                lblWarheadVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtNATOCluster.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtNATOCluster.Rows(m_rowPosition)("Targets").ToString()

            ElseIf blnGuided = True Then

                lblNameVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = ""
                lblExplanation2Val.Text = m_dtNATOGuided.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = ""
                lblTypeVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Drag").ToString()
                lblContainerVal.Text = ""
                lblWarheadVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtNATOGuided.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtNATOGuided.Rows(m_rowPosition)("Targets").ToString()

            End If

        ElseIf blnOPFOR = True Then

            ' OPFOR data

            If blnLowDrag = True Then

                ' OPFOR rows also fill the two translation labels, which the NATO branches leave
                ' empty.
                lblNameVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Translation").ToString
                lblExplanation2Val.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Translation 2").ToString
                lblTypeVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Drag").ToString()
                lblContainerVal.Text = ""
                lblWarheadVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtOPFORLowDrag.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtOPFORLowDrag.Rows(m_rowPosition)("Targets").ToString()

            ElseIf blnHighDrag = True Then

                lblNameVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Translation").ToString
                lblExplanation2Val.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Translation 2").ToString
                lblTypeVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Drag").ToString()
                lblContainerVal.Text = ""
                lblWarheadVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtOPFORHighDrag.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtOPFORHighDrag.Rows(m_rowPosition)("Targets").ToString()

            ElseIf blnCluster = True Then

                lblNameVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Translation").ToString
                lblExplanation2Val.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Translation 2").ToString
                lblTypeVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Drag").ToString()
                ' As on the NATO side, only the cluster table supplies Container.
                lblContainerVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Container").ToString()
                lblWarheadVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtOPFORCluster.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtOPFORCluster.Rows(m_rowPosition)("Targets").ToString()

            ElseIf blnGuided = True Then

                lblNameVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Name").ToString()
                lblCountryVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Country").ToString()
                lblExplanationVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Explanation").ToString()
                lblTranslationVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Translation").ToString
                lblExplanation2Val.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Explanation 2").ToString
                lblTranslation2Val.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Translation 2").ToString
                lblTypeVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Type").ToString()
                lblWeightVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Weight").ToString()
                lblDamageVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Damage").ToString()
                lblBlastRadiusVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("BlastRadius").ToString()
                lblDragVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Drag").ToString()
                lblContainerVal.Text = ""
                lblWarheadVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Warhead").ToString()
                lblFuseVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Fuse").ToString()
                lblGuidanceVal.Text = m_dtOPFORGuided.Rows(m_rowPosition)("Guidance").ToString()
                strTargets = m_dtOPFORGuided.Rows(m_rowPosition)("Targets").ToString()

            End If

        End If

        ' The label text is converted implicitly to Integer. A non-numeric BlastRadius value uses
        ' the same default of 293 that MRA uses.
        If IsNumeric(lblBlastRadiusVal.Text) = True Then
            ' A decimal text such as "150.5" passes IsNumeric and is rounded to a whole number by
            ' the implicit conversion.
            intBlastRadius = lblBlastRadiusVal.Text
        Else
            intBlastRadius = 293
        End If

        ' strTargets was just set from the same row, so the target text always matches the
        ' munition shown, unless no branch above ran.
        GetTargets()

    End Sub

    ''' <summary>
    ''' Maps the target code held in strTargets to readable text in lblTargetsVal. The match is on
    ''' the exact string, so " 3" or "03" do not match "3".
    ''' </summary>
    Private Sub GetTargets()
        Select Case strTargets

            ' An empty code clears the label.
            Case ""
                lblTargetsVal.Text = ""
            Case "0"
                lblTargetsVal.Text = "Personnel"
            Case "1"
                lblTargetsVal.Text = "Personnel, Soft Targets"
            Case "2"
                lblTargetsVal.Text = "Soft Targets"
            Case "3"
                lblTargetsVal.Text = "Soft Targets, Light Armour"
            Case "4"
                lblTargetsVal.Text = "Armoured Vehicles, Tanks, light Armour"
            Case "5"
                lblTargetsVal.Text = "Ships"
            Case "6"
                lblTargetsVal.Text = "Radars"
            Case "7"
                lblTargetsVal.Text = "Electrical wires, Power Stations"
            Case "8"
                lblTargetsVal.Text = "Bunkers, Buildings, underground Factory"
            Case "9"
                lblTargetsVal.Text = "Buildings, Bridges, Armour, Personnel, Radars, Ships, Runways"
            Case "10"
                lblTargetsVal.Text = "Runway, Taxiway, Apron"
            ' Any other code leaves lblTargetsVal unchanged, so text from the previous munition
            ' stays visible.
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Computes true airspeed and then refreshes the ballistic labels. intCAS and intRH must be set
    ''' before the call.
    ''' </summary>
    Private Sub GetTas()

        Dim cntPerformance As New cntPerformance

        ' A new cntPerformance instance is created only to call its TAS method with the calibrated
        ' airspeed and intRH.
        intTAS = cntPerformance.TAS(intCAS, intRH)

        ' Called here so the bomb range and time of flight are always worked out with the intTAS
        ' just computed.
        GetBallisticData()

    End Sub

    ''' <summary>
    ''' Computes bomb range and time of flight for the current dive angle, speed and altitude, and
    ''' shows them in lblBR and lblTOFval.
    ''' </summary>
    Private Sub GetBallisticData()

        ' 0.165 is used when lblDragVal holds no number, for example before Fill_Labels has run or
        ' when the column is empty.
        Dim dblDrag As Double = 0.165 'Variable for the drag speed

        If IsNumeric(lblDragVal.Text) = True Then
            dblDrag = lblDragVal.Text
        End If

        ' Drag below 1 counts as "Low". For example, 0.165 gives "Low" and 1.2 gives "High".
        ' strBombtype is also used later by MRA.
        If dblDrag < 1 Then
            strBombtype = "Low"
        Else
            strBombtype = "High"
        End If

        Dim clsBombrange As clsBallistics = New clsBallistics


        ' The dive angle is passed negated, so a 30 degree dive goes in as -30.
        intBombRange = clsBombrange.Bombrange(intDiveAngleDeg * -1, intTAS, intRH, strBombtype)
        ' TOF is read from the same clsBallistics instance after Bombrange, so it belongs to the
        ' calculation just made.
        dblTOF = clsBombrange.TOF

        ' a is zero only when the time rounds to a whole number at one decimal. For example, 2.96
        ' gives 3.0 - 3 = 0, while 2.74 gives |2.7 - 3| = 0.3.
        Dim a As Double = System.Math.Abs(System.Math.Round(dblTOF, 1) - System.Math.Round(dblTOF, 0))

        Select Case a

            Case 0
                ' A whole value would show as "3" on its own, so ",0" is appended to give "3,0"
                ' and keep one decimal place in view.
                lblTOFval.Text = System.Math.Round(dblTOF, 1) & ",0"

            Case Else
                ' The rounded Double is converted to text by the implicit conversion, for example
                ' 2.7.
                lblTOFval.Text = System.Math.Round(dblTOF, 1)
        End Select
        ' intBombRange is converted to text implicitly for display.
        lblBR.Text = intBombRange

    End Sub


    ''' <summary>
    ''' Finds the lowest level-release altitude, in steps of 50 starting at 50, at which the impact
    ''' point is farther from the aircraft than the blast radius. The result goes to lblMRAval and
    ''' its fall time to lblMRATOFval.
    ''' </summary>
    Private Sub MRA()
        ' Determine Minimum release altitude
        ' Calculation trigonometry
        ' Set starting altitude
        Dim intAlt As Integer = 50
        ' Set TAS to lowest possible drag weapon
        Dim intTAS1 = intTAS
        ' Declared outside the loop so that the values from the last pass, the one that passed the
        ' test, are still there for the labels after Exit Do.
        Dim dblDis As Double
        Dim dblTime As Double
        ' Start continuous loop
        Do While True
            ' A fresh clsBallistics is made on each pass. The angle is 0 (level release) and the
            ' current trial altitude is used in place of intRH.
            Dim clsBombrange As clsBallistics = New clsBallistics


            ' Bombrange, Speed from Bombrange class
            Dim intBombRange1 As Integer = clsBombrange.Bombrange(0, intTAS1, intAlt, strBombtype)
            ' The fall time from this altitude; it drives both the distance flown below and the
            ' MRA time shown at the end.
            dblTime = clsBombrange.TOF
            ' Speed does not depend on altitude, so this value is the same on every pass. It is
            ' intTAS scaled by dblKTStoFeet_Sec.
            dblSpeed = intTAS * dblKTStoFeet_Sec

            Dim dblNeededRange As Double ' needed range
            ' Needed range:
            dblNeededRange = dblSpeed * dblTime
            ' The horizontal gap between the aircraft and the impact point at detonation: the
            ' distance the aircraft flies during the fall minus the bomb's forward travel.
            dblDis = dblNeededRange - intBombRange1
            ' Altitude and distance gives a line between the explosion point en pilot.
            ' Lenght of the line:
            Dim dblLength As Double = System.Math.Sqrt((dblDis ^ 2) + (intAlt ^ 2))

            ' if ballastic data > distance, then bomb will not 
            ' hit the pilot
            ' Safety distance is factued in in the calculation of the min release altitude
            Dim intSafetyDis As Integer = 293

            ' This applies the same rule as intBlastRadius in Fill_Labels: the label value if
            ' numeric, otherwise 293.
            If IsNumeric(lblBlastRadiusVal.Text) = True Then
                intSafetyDis = lblBlastRadiusVal.Text
            End If

            ' The test is a strict comparison. For example, with dblDis 300 at intAlt 300, the
            ' length is about 424, which beats 293, so 300 is kept.
            If intSafetyDis < dblLength Then
                Exit Do
            Else
                ' The trial altitude is raised by 50 and the range and fall time are worked out
                ' again at the new height.
                intAlt += 50
            End If
        Loop

        ' The same whole-number check as in GetBallisticData, applied to the fall time from the
        ' altitude that passed.
        Dim b As Double = System.Math.Abs(System.Math.Round(dblTime, 1) - System.Math.Round(dblTime, 0))

        Select Case b
            Case 0
                lblMRATOFval.Text = System.Math.Round(dblTime, 1) & ",0"
            Case Else
                lblMRATOFval.Text = System.Math.Round(dblTime, 1)
        End Select
        ' This is the first altitude that passed the test, always a multiple of 50.
        lblMRAval.Text = intAlt
    End Sub

End Class
