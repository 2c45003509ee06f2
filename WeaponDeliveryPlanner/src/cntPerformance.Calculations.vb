' Recomputes the takeoff and climb performance figures shown on this control, and copies the key
' ones to the data card on the main form, from this control's inputs and from shared values such
' as gross weight, drag, field elevation, temperature, headwind and runway length. The single
' routine reads pitch, power and cruise altitude from its own controls, then picks an
' engine-specific performance object by CurrentEngine. It asks that object for the takeoff factor,
' the speeds, the climb schedules, the ceilings and the climb index values. Climb distance, time
' and fuel are each computed twice, once to the chosen target altitude and once to field
' elevation, and the difference is what gets displayed. Along the way it clamps and rewrites the
' cruise altitude text box and sets the dblTOFactor and blnRefusal fields. It does nothing until
' blnLoaded is set, and nothing while the main form is selecting a flight.
Option Strict Off
Option Explicit On
Imports DorveTo

Partial Public Class cntPerformance
    Inherits System.Windows.Forms.UserControl
#Region "Main"
    ''' <summary>
    ''' Safe to call again whenever an input changes, because every local starts at zero on each
    ''' run. Only fields such as dblTOFactor and blnRefusal, and the label texts, carry values over
    ''' from one run to the next. The three early Exit Sub points leave this control's own result
    ''' labels as they were.
    ''' </summary>
    Private Sub DoCalculations()

        'Don't do anything if not loaded
        If blnLoaded = False Then Exit Sub

        'Don't do anything if selecting flight
        If fclsMain.blnSelectingFlight = True Then Exit Sub

        ' The first three hold the climb time, distance and fuel for the Mil schedule, and the
        ' last three hold the same figures for the AB schedule. All six stay zero if no engine
        ' case matches or no target radio button is checked, and the labels then show zero.
        Dim dblABMilTime As Double
        Dim dblABMilDistance As Double
        Dim intABMilFuelUsed As Integer
        Dim dblABMaxTime As Double
        Dim dblABMaxDistance As Double
        Dim intABMaxFuelUsed As Integer

        ' Each index comes from the engine object for a given weight and altitude. It is passed
        ' straight back to the matching distance, time or fuel method of the same object, so an
        ' index from one engine class must never be fed to another.
        Dim dblMilIndex As Double
        Dim dblABIndex As Double
        Dim dblMilFuelIndex As Double
        Dim dblABFuelIndex As Double

        ' Declared Boolean. It is True only when Full AB power is chosen, and it drives the
        ' rotation and refusal speed calls as well as the AB/Mil text and combo index on the data
        ' card.
        Dim intAB As Boolean 'Does the performance estimate include AB power

        ' Scratch values that split a climb time in decimal minutes into whole minutes and
        ' seconds. They are reused, first for the Mil time and then for the AB time.
        Dim intMinutes As Integer
        Dim intSeconds As Integer
        Dim dblFraction As Double
        ' Runway distance handed to every RefusalSpeed call. It is derived from intTODA just
        ' below.
        Dim intBookRefusal As Integer

        ' Speeds from the engine object. They feed this control's labels and the data card, and
        ' the rotation and refusal pair decides the refusal warning colour at the end.
        Dim intTOSpeed As Integer
        Dim intTORotationSpeed As Integer
        Dim intTORefusal As Integer

        ' The book refusal distance is the takeoff distance available less a fixed 150, so an
        ' intTODA of 8000 gives 7850. A very short intTODA gives a small or negative value, which
        ' is passed on unchanged.
        intBookRefusal = intTODA - 150

        ' The factor stays 1 unless Full AB is selected below. It only scales the takeoff factor
        ' and has no part in the climb figures.
        Dim dblPowerFactor As Double = 1
        intAB = False
        ' The reset comes before the non-F16 exit, so a flight that leaves early still ends with
        ' blnRefusal False.
        blnRefusal = False

        ' A new instance is made on each run and is used only through its default member call when
        ' intQNH is computed.
        Dim Meteo As clsMeteo

        ' Whole degrees, taken from the pitch combo or defaulted. It feeds the lift-off speed and
        ' the data card.
        Dim intPitchAngle As Integer

        Dim intCruiseAlt As Integer
        Dim intQNH As Integer

        ' Holds the service ceiling altitude, read back from its label, and acts as the upper
        ' bound for the cruise altitude.
        Dim intOptMach As Integer

        ' SelFlightNr is -1 when no flight is selected. In that case the vehicle check below is
        ' skipped and the calculation runs with no aircraft-type check.
        Dim intSelFlightNr As Integer = fclsMain.SelFlightNr
        Dim intID As Integer

        If fclsMain.SelFlightNr <> -1 Then
            intID = fclsMain.GetFlightVehId(intSelFlightNr)
            ' For a selected flight whose vehicle IsF16 rejects, the five data card labels are
            ' blanked and the routine ends, so no takeoff or climb data appears for that vehicle.
            ' This control's own labels keep whatever they showed before.
            If fclsMain.cntDataCard.IsF16(fclsMain.GetFlightVehId(fclsMain.SelFlightNr)) = False Then
                fclsMain.cntDataCard.lblTOSpec.Text = ""
                fclsMain.cntDataCard.lblRotation.Text = ""
                fclsMain.cntDataCard.lblRefusal.Text = ""
                fclsMain.cntDataCard.lblMilP.Text = ""
                fclsMain.cntDataCard.lblMilClimb.Text = ""
                Exit Sub
            End If

        End If

        ' A non-numeric or missing pitch selection falls back to 13 degrees. The chosen value is
        ' also pushed to the data card's numPitch at the end.
        If IsNumeric(cboPitch.SelectedItem) = True Then
            intPitchAngle = CInt(cboPitch.SelectedItem)
        Else
            intPitchAngle = 13
        End If

        ' Only the exact text Full AB turns on afterburner. Any other power choice leaves the
        ' factor at 1 and intAB False.
        If cboPower.Text = "Full AB" Then
            ' CurrentEngine is matched against string literals here but against numeric literals
            ' in the later Select Case, which Option Strict Off allows through implicit
            ' conversion. Adding an engine therefore means adding it to both places.
            Select Case CurrentEngine
                Case "100"
                    dblPowerFactor = 0.55
                Case "129"
                    dblPowerFactor = 0.55
                Case "200"
                    dblPowerFactor = 0.55
                Case "220"
                    dblPowerFactor = 0.55
                Case "229"
                    ' The 229 engine alone uses 0.51, while the other four use 0.55. An engine
                    ' code that matches no case here keeps a factor of 1, although intAB still
                    ' becomes True.
                    dblPowerFactor = 0.51
            End Select
            intAB = True
        End If

        ' A non-numeric cruise altitude is replaced by 25000 and written back to the text box, so
        ' the user sees the value that was actually used.
        If IsNumeric(txtCruiseAlt.Text) = True Then
            intCruiseAlt = CInt(txtCruiseAlt.Text)
        Else
            ' The default is applied before the ceiling clamp, so 25000 can itself be lowered
            ' later if the service ceiling is below it.
            intCruiseAlt = 25000
            txtCruiseAlt.Text = CStr(intCruiseAlt)
        End If

        'Meteo for departure airfield
        Meteo = New clsMeteo

        ' Calls the default member of clsMeteo with field elevation intElv and dblQNH_In. The
        ' whole-number result is the pressure input to every TakeoffFactor call below.
        intQNH = Meteo(intElv, dblQNH_In)

        ' At most one engine branch runs, and every branch follows the same order: takeoff
        ' figures, then ceiling labels, then the cruise altitude clamp, then the climb figures.
        ' The order matters because the climb targets are read back from the ceiling labels just
        ' written. If no case matches, the speeds and climb figures stay zero, the ceiling labels
        ' are not updated, and dblTOFactor keeps its old value.
        Select Case CurrentEngine
            Case 100
                Dim obj As New clsGE100
                ' The takeoff factor combines pressure, temperature dblTempC and the power factor.
                ' It is stored in the dblTOFactor field rather than a local, so it is both shown
                ' rounded at the end and passed on to RefusalSpeed.
                dblTOFactor = obj.TakeoffFactor(intQNH, dblTempC, dblPowerFactor)

                ' The lift-off speed comes from gross weight and pitch. The rotation speed is
                ' derived from this result, so this call must come first.
                intTOSpeed = obj.TakeOffSpeed(intGrossWt, intPitchAngle)

                ' Rotation speed depends on the lift-off speed and on whether afterburner is used.
                intTORotationSpeed = obj.RotationSpeed(intTOSpeed, intAB)

                ' Refusal speed uses the takeoff factor, weight, book refusal distance and
                ' headwind component intHWC, so it must follow TakeoffFactor.
                intTORefusal = obj.RefusalSpeed(intAB, dblTOFactor, intGrossWt, intBookRefusal, intHWC)
                ' The climb schedule texts are shown exactly as returned. The Mil one is later
                ' copied to the data card.
                lblScheduleMax_val.Text = obj.ClimbScheduleAB(intDrag)
                lblScheduleMil_val.Text = obj.ClimbScheduleMIL(intDrag)
                ' The cruise ceiling and the optimal cruise altitude are kept only as label text.
                ' Later steps parse them back with CDbl and CInt, so these methods must return
                ' numeric text.
                lblCruiseCeiling_val.Text = obj.CruiseCeiling(intGrossWt, intDrag)
                lblOptCruiseAlt_val.Text = obj.OptCruise(intDrag, intGrossWt)
                ' The service ceiling is the cruise ceiling plus a fixed margin for each engine,
                ' 650 for this one, so a cruise ceiling of 41000 gives 41650.
                lblServiceCeiling_Val.Text = CStr(CDbl(lblCruiseCeiling_val.Text) + 650)

                ' intOptMach takes the service ceiling just written, falling back to 45000 if the
                ' label is not numeric.
                If IsNumeric(lblServiceCeiling_Val.Text) = True Then
                    intOptMach = CInt(lblServiceCeiling_Val.Text)
                Else
                    intOptMach = CInt("45000")
                End If
                ' A cruise altitude above the service ceiling is clamped to it and written back to
                ' the text box, so 50000 against a 41650 ceiling becomes 41650. Lower values pass
                ' through unchanged.
                If intCruiseAlt > intOptMach Then
                    intCruiseAlt = intOptMach


                    txtCruiseAlt.Text = CStr(intCruiseAlt)
                End If
                ' The optimal Mach depends only on drag and is shown with two decimals, so 0.8
                ' shows as 0.80.
                lblOptMach_Val.Text = Format(obj.GetOptMach(intDrag), "#0.00")

                ' The checked radio button picks the target altitude for the climb: the clamped
                ' cruise altitude, the optimal cruise altitude, the cruise ceiling or the service
                ' ceiling. The four blocks differ only in that altitude, and if none is checked
                ' the climb figures stay zero.
                If radCruiseAlt.Checked = True Then


                    ' Figures to the target altitude. Each comes from an index for weight and
                    ' altitude, followed by a distance, time or fuel lookup that also takes drag
                    ' and the ISA deviation.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    ' The AB schedule uses its own index method, so its figures never share an
                    ' index with the Mil schedule.
                    dblABIndex = obj.ABClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    ' Fuel has its own index, separate from the climb index, even for the same
                    ' weight and altitude.
                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intCruiseAlt)
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    ' The AB fuel figure pairs with the AB distance and time shown in the Max
                    ' labels.
                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intCruiseAlt)
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    ' Subtracting the same figures computed at field elevation leaves only the
                    ' climb from the field up to the target. For example, 40.0 to the target less
                    ' 2.5 to the field gives 37.5. Each index is recomputed at intElv just before
                    ' its subtraction, so the order inside each pair matters.
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    ' The same elevation correction applied to the AB schedule.
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    ' Fuel is stored as whole numbers, so the corrected figure is a whole-number
                    ' difference.
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radOptCruiseAlt.Checked = True Then


                    ' The optimal cruise altitude is parsed from its label with CInt, which raises
                    ' an error if the label holds non-numeric text.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    ' The field elevation correction again, identical for every target choice.
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radCruiseCeiling.Checked = True Then


                    ' The target is the cruise ceiling label, read back as a whole number.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radServiceCeiling.Checked = True Then

                    ' The target is the service ceiling, which is the cruise ceiling plus this
                    ' engine's margin, so this climb always ends above the cruise ceiling climb.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                End If


            ' Same sequence as the 100 branch, but using clsGE129 and the same 650 ceiling margin.
            Case 129
                'Create a new instance of the object
                Dim obj As New clsGE129
                ' The same meteo pressure and power factor are shared by all five engine branches.
                dblTOFactor = obj.TakeoffFactor(intQNH, dblTempC, dblPowerFactor)

                intTOSpeed = obj.TakeOffSpeed(intGrossWt, intPitchAngle)

                intTORotationSpeed = obj.RotationSpeed(intTOSpeed, intAB)

                intTORefusal = obj.RefusalSpeed(intAB, dblTOFactor, intGrossWt, intBookRefusal, intHWC)
                lblScheduleMax_val.Text = obj.ClimbScheduleAB(intDrag)
                lblScheduleMil_val.Text = obj.ClimbScheduleMIL(intDrag)
                lblCruiseCeiling_val.Text = obj.CruiseCeiling(intGrossWt, intDrag)
                lblOptCruiseAlt_val.Text = obj.OptCruise(intDrag, intGrossWt)
                ' The service ceiling margin for this engine is 650, matching the 100 engine.
                lblServiceCeiling_Val.Text = CStr(CDbl(lblCruiseCeiling_val.Text) + 650)

                If IsNumeric(lblServiceCeiling_Val.Text) = True Then
                    intOptMach = CInt(lblServiceCeiling_Val.Text)
                Else
                    intOptMach = CInt("45000")
                End If
                ' Clamping also writes back to the text box, so the next run starts from the
                ' clamped value.
                If intCruiseAlt > intOptMach Then
                    intCruiseAlt = intOptMach


                    txtCruiseAlt.Text = CStr(intCruiseAlt)
                End If
                lblOptMach_Val.Text = Format(obj.GetOptMach(intDrag), "#0.00")

                ' The cruise altitude used here has already been clamped to this engine's service
                ' ceiling.
                If radCruiseAlt.Checked = True Then


                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intCruiseAlt)
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intCruiseAlt)
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radOptCruiseAlt.Checked = True Then


                    ' The target is the optimal cruise altitude returned by OptCruise for this
                    ' engine.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radCruiseCeiling.Checked = True Then


                    ' The target is the cruise ceiling for this engine.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radServiceCeiling.Checked = True Then

                    ' The target is the service ceiling for this engine.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                End If


            ' Same sequence using clsPW200, with a service ceiling margin of 600.
            Case 200
                'Create a new instance of the object
                Dim obj As New clsPW200
                dblTOFactor = obj.TakeoffFactor(intQNH, dblTempC, dblPowerFactor)
                intTOSpeed = obj.TakeOffSpeed(intGrossWt, intPitchAngle)

                intTORotationSpeed = obj.RotationSpeed(intTOSpeed, intAB)

                intTORefusal = obj.RefusalSpeed(intAB, dblTOFactor, intGrossWt, intBookRefusal, intHWC)
                lblScheduleMax_val.Text = obj.ClimbScheduleAB(intDrag)
                lblScheduleMil_val.Text = obj.ClimbScheduleMIL(intDrag)
                lblCruiseCeiling_val.Text = obj.CruiseCeiling(intGrossWt, intDrag)
                lblOptCruiseAlt_val.Text = obj.OptCruise(intDrag, intGrossWt)
                ' A cruise ceiling of 41000 gives a 41600 service ceiling here.
                lblServiceCeiling_Val.Text = CStr(CDbl(lblCruiseCeiling_val.Text) + 600)
                'ClimbSchedule
                If IsNumeric(lblServiceCeiling_Val.Text) = True Then
                    intOptMach = CInt(lblServiceCeiling_Val.Text)
                Else
                    intOptMach = CInt("45000")
                End If
                ' This is the cap on the cruise altitude for this engine.
                If intCruiseAlt > intOptMach Then
                    intCruiseAlt = intOptMach


                    txtCruiseAlt.Text = CStr(intCruiseAlt)
                End If
                lblOptMach_Val.Text = Format(obj.GetOptMach(intDrag), "#0.00")

                If radCruiseAlt.Checked = True Then


                    ' Climb from the target down to the field elevation.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intCruiseAlt)
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intCruiseAlt)
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radOptCruiseAlt.Checked = True Then


                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radCruiseCeiling.Checked = True Then


                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radServiceCeiling.Checked = True Then

                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                End If

            ' Same sequence using clsPW220, with a service ceiling margin of 700.
            Case 220
                'Create a new instance of the object
                Dim obj As New clsPW220
                dblTOFactor = obj.TakeoffFactor(intQNH, dblTempC, dblPowerFactor)
                intTOSpeed = obj.TakeOffSpeed(intGrossWt, intPitchAngle)

                intTORotationSpeed = obj.RotationSpeed(intTOSpeed, intAB)

                intTORefusal = obj.RefusalSpeed(intAB, dblTOFactor, intGrossWt, intBookRefusal, intHWC)
                lblScheduleMax_val.Text = obj.ClimbScheduleAB(intDrag)
                lblScheduleMil_val.Text = obj.ClimbScheduleMIL(intDrag)
                lblCruiseCeiling_val.Text = obj.CruiseCeiling(intGrossWt, intDrag)
                lblOptCruiseAlt_val.Text = obj.OptCruise(intDrag, intGrossWt)
                ' A cruise ceiling of 41000 gives 41700 here.
                lblServiceCeiling_Val.Text = CStr(CDbl(lblCruiseCeiling_val.Text) + 700)
                'ClimbSchedule
                If IsNumeric(lblServiceCeiling_Val.Text) = True Then
                    intOptMach = CInt(lblServiceCeiling_Val.Text)
                Else
                    intOptMach = CInt("45000")
                End If
                ' Lowers the cruise altitude if it is higher than the service ceiling.
                If intCruiseAlt > intOptMach Then
                    intCruiseAlt = intOptMach


                    txtCruiseAlt.Text = CStr(intCruiseAlt)
                End If
                lblOptMach_Val.Text = Format(obj.GetOptMach(intDrag), "#0.00")

                If radCruiseAlt.Checked = True Then


                    ' Cruise altitude target, already clamped above.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intCruiseAlt)
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intCruiseAlt)
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radOptCruiseAlt.Checked = True Then


                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radCruiseCeiling.Checked = True Then


                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radServiceCeiling.Checked = True Then

                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                End If


            ' Same sequence using clsPW229, with a service ceiling margin of 670. This engine also
            ' has the lower afterburner power factor of 0.51.
            Case 229
                'Create a new instance of the object
                Dim obj As New clsPW229
                dblTOFactor = obj.TakeoffFactor(intQNH, dblTempC, dblPowerFactor)
                intTOSpeed = obj.TakeOffSpeed(intGrossWt, intPitchAngle)

                intTORotationSpeed = obj.RotationSpeed(intTOSpeed, intAB)

                intTORefusal = obj.RefusalSpeed(intAB, dblTOFactor, intGrossWt, intBookRefusal, intHWC)
                'ClimbSchedule
                lblScheduleMax_val.Text = obj.ClimbScheduleAB(intDrag)
                lblScheduleMil_val.Text = obj.ClimbScheduleMIL(intDrag)
                lblCruiseCeiling_val.Text = obj.CruiseCeiling(intGrossWt, intDrag)
                lblOptCruiseAlt_val.Text = obj.OptCruise(intDrag, intGrossWt)
                ' A cruise ceiling of 41000 gives 41670 here.
                lblServiceCeiling_Val.Text = CStr(CDbl(lblCruiseCeiling_val.Text) + 670)

                If IsNumeric(lblServiceCeiling_Val.Text) = True Then
                    intOptMach = CInt(lblServiceCeiling_Val.Text)
                Else
                    intOptMach = CInt("45000")
                End If
                ' Cruise altitude cap for this engine.
                If intCruiseAlt > intOptMach Then
                    intCruiseAlt = intOptMach


                    txtCruiseAlt.Text = CStr(intCruiseAlt)
                End If

                lblOptMach_Val.Text = Format(obj.GetOptMach(intDrag), "#0.00")

                If radCruiseAlt.Checked = True Then


                    ' Climb figures for the cruise altitude target.
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intCruiseAlt)
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intCruiseAlt)
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intCruiseAlt)
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radOptCruiseAlt.Checked = True Then

                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblOptCruiseAlt_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radCruiseCeiling.Checked = True Then

                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblCruiseCeiling_val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                ElseIf radServiceCeiling.Checked = True Then

                    dblMilIndex = obj.MilClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMilDistance = obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    dblABMaxDistance = obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMilFuelUsed = obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, CInt(lblServiceCeiling_Val.Text))
                    intABMaxFuelUsed = obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                    'subtract elevation values
                    dblMilIndex = obj.MilClimbIndex(intGrossWt, intElv)
                    dblABMilDistance = dblABMilDistance - obj.MilClimbDistance(dblMilIndex, intDrag, ISA_Dev)
                    dblABMilTime = dblABMilTime - obj.MilClimbTime(dblMilIndex, intDrag, ISA_Dev)

                    dblABIndex = obj.ABClimbIndex(intGrossWt, intElv)
                    dblABMaxDistance = dblABMaxDistance - obj.ABClimbDistance(dblABIndex, intDrag, ISA_Dev)
                    dblABMaxTime = dblABMaxTime - obj.ABClimbTime(dblABIndex, intDrag, ISA_Dev)

                    dblMilFuelIndex = obj.MilFuelIndex(intGrossWt, intElv)
                    intABMilFuelUsed = intABMilFuelUsed - obj.MilFuelUsed(dblMilFuelIndex, intDrag, ISA_Dev)

                    dblABFuelIndex = obj.ABFuelIndex(intGrossWt, intElv)
                    intABMaxFuelUsed = intABMaxFuelUsed - obj.ABFuelUsed(dblABFuelIndex, intDrag, ISA_Dev)

                End If

        End Select

        ' Distance is shown with one decimal and fuel as a whole number.
        lblDistMil_val.Text = Format(dblABMilDistance, "#0.0")
        lblFuelMil_val.Text = CStr(intABMilFuelUsed)
        ' Mod 1 keeps the fractional minutes. For example, 3.75 gives 0.75, so the minutes come
        ' out as 3 and the seconds as 45.
        dblFraction = dblABMilTime Mod 1
        intMinutes = CInt(dblABMilTime - dblFraction)
        ' CInt rounds rather than truncates, so the seconds can reach 60.
        intSeconds = CInt(dblFraction * 60)
        ' A fraction of 0.995 gives 59.7 seconds, which rounds to 60. This step carries it into
        ' the next minute, so 4.995 shows as 5 min 0 sec and the text never shows 60 sec.
        If intSeconds = 60 Then
            intMinutes = intMinutes + 1
            intSeconds = 0
        End If
        lblTimeMil_val.Text = CStr(intMinutes) & " min " & CStr(intSeconds) & " sec"


        ' The AB figures get the same formatting and the same minute split as the Mil figures.
        lblDistMax_val.Text = Format(dblABMaxDistance, "#0.0")
        lblFuelMax_val.Text = CStr(intABMaxFuelUsed)
        dblFraction = dblABMaxTime Mod 1
        intMinutes = CInt(dblABMaxTime - dblFraction)
        intSeconds = CInt(dblFraction * 60)
        ' Same carry for a rounded 60 seconds, for the AB time.
        If intSeconds = 60 Then
            intMinutes = intMinutes + 1
            intSeconds = 0
        End If
        lblTimeMax_val.Text = CStr(intMinutes) & " min " & CStr(intSeconds) & " sec"
        ' The takeoff factor field is shown rounded to three decimals, so 1.23456 shows as 1.235.
        lblFactor_val.Text = CStr(Math.Round(dblTOFactor, 3))
        lblLiftOff_val.Text = CStr(intTOSpeed)
        lblRotate_val.Text = CStr(intTORotationSpeed)
        ' The refusal label's colour is set at the end, after the comparison with the rotation
        ' speed.
        lblRefusal_val.Text = CStr(intTORefusal)
        Dim s_AB, s_SchedMil As String
        ' The label text follows intAB, not the raw power combo text.
        If intAB = True Then
            s_AB = "AB"
        Else
            s_AB = "Mil"
        End If
        ' The Mil climb schedule goes to the data card after passing through NoWhiteSpace, while
        ' this control's own label keeps the text as returned.
        s_SchedMil = Me.lblScheduleMil_val.Text
        s_SchedMil = NoWhiteSpace(s_SchedMil)

        fclsMain.cntDataCard.lblMilClimb.Text = s_SchedMil


        ' The takeoff spec reads as pitch, degree sign and power, so pitch 13 with afterburner
        ' shows 13°/ AB.
        fclsMain.cntDataCard.lblTOSpec.Text = CStr(intPitchAngle) & "°/ " & s_AB
        ' The value must lie within the Minimum and Maximum of numPitch, or setting Value raises
        ' an error.
        fclsMain.cntDataCard.numPitch.Value = CDec(intPitchAngle)
        ' Index 0 is used for afterburner and index 1 for Mil, so the item order in cboAB must
        ' match.
        If intAB = True Then fclsMain.cntDataCard.cboAB.SelectedIndex = 0 Else fclsMain.cntDataCard.cboAB.SelectedIndex = 1
        ' The data card gets the same rotation and refusal speeds as this control's labels.
        fclsMain.cntDataCard.lblRotation.Text = CStr(intTORotationSpeed)
        fclsMain.cntDataCard.lblRefusal.Text = CStr(intTORefusal)


        'Set Refusal speed colour if exceeding runway length
        If intTORotationSpeed < intTORefusal Then
            ' Refusal is fine only while the rotation speed is strictly below the refusal speed.
            ' An equal value counts as a problem, so rotate 150 with refusal 150 turns both labels
            ' red.
            blnRefusal = False
            lblRefusal_val.ForeColor = Color.White
            fclsMain.cntDataCard.lblRefusal.ForeColor = Color.Black
        Else
            ' blnRefusal keeps the result after the routine ends. Red is used both here and on the
            ' data card.
            blnRefusal = True
            lblRefusal_val.ForeColor = Color.Red
            fclsMain.cntDataCard.lblRefusal.ForeColor = Color.Red
        End If

    End Sub
#End Region
End Class
