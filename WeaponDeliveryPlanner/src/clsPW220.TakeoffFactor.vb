Partial Public Class clsPW220

    ''' <summary>
    ''' Returns the tabled factor for PressureAlt (ft) and TempCelcius (°C), multiplied by
    ''' MilFactor. The factor is interpolated linearly in temperature and, between the 2000 ft grid
    ''' lines, in altitude. Inputs exactly on a grid value take their own exact-match branch. Open
    ''' intervals use strict &gt; and &lt;, so every in-range input matches exactly one branch.
    ''' </summary>
    Public Function TakeoffFactor(ByVal PressureAlt As Decimal, ByVal TempCelcius As Decimal, ByVal MilFactor As Double) As Double

        ' Each array has upper bound 13, so it holds 14 entries, one per temperature column. Index
        ' 0 is -40 °C, index 1 is -10 °C, and each later index adds 5 °C, up to index 13 at 50 °C.
        ' Val1 and Val2 are also Double, because the trailing As Double applies to every name in
        ' the list.
        Dim MIL1(13), Val1, Val2, MIL15(13), MIL2(13), MIL25(13), MIL3(13), MIL4(13), MIL5(13) As Double
        ' MIL1 is the row the code reads at exactly -2000 ft, and it is the lower row of the -2000
        ' to 0 band. Its values rise from index 0 to index 13, as do those of every other row.
        ' Within one row, a warmer temperature therefore never gives a smaller factor.
        MIL1(0) = 1.23 : MIL1(1) = 1.39 : MIL1(2) = 1.41 : MIL1(3) = 1.45 : MIL1(4) = 1.5 : MIL1(5) = 1.58 : MIL1(6) = 1.64 : MIL1(7) = 1.72 : MIL1(8) = 1.81 : MIL1(9) = 1.9 : MIL1(10) = 2.0 : MIL1(11) = 2.1 : MIL1(12) = 2.22 : MIL1(13) = 2.35
        ' MIL15 serves exactly 0 ft and both bands around it: it is the upper row for -2000 to 0
        ' and the lower row for 0 to 2000. Each entry is larger than MIL1 at the same index, so
        ' editing a value here moves results anywhere from -2000 ft to 2000 ft.
        MIL15(0) = 1.43 : MIL15(1) = 1.61 : MIL15(2) = 1.64 : MIL15(3) = 1.69 : MIL15(4) = 1.75 : MIL15(5) = 1.82 : MIL15(6) = 1.91 : MIL15(7) = 2.01 : MIL15(8) = 2.12 : MIL15(9) = 2.23 : MIL15(10) = 2.34 : MIL15(11) = 2.45 : MIL15(12) = 2.61 : MIL15(13) = 2.78
        ' MIL2 is read at exactly 2000 ft, as the upper row of the 0 to 2000 band and as the lower
        ' row of the 2000 to 4000 band. Every entry exceeds MIL15 at the same index, for example
        ' 1.68 against 1.43 at index 0.
        MIL2(0) = 1.68 : MIL2(1) = 1.87 : MIL2(2) = 1.9 : MIL2(3) = 1.95 : MIL2(4) = 2.04 : MIL2(5) = 2.12 : MIL2(6) = 2.23 : MIL2(7) = 2.35 : MIL2(8) = 2.48 : MIL2(9) = 2.61 : MIL2(10) = 2.74 : MIL2(11) = 2.89 : MIL2(12) = 3.09 : MIL2(13) = 3.29
        ' MIL25 is read at exactly 4000 ft and by the 2000 to 4000 and 4000 to 6000 bands. It is
        ' higher than MIL2 at every index, by 0.25 at index 0 and by 0.61 at index 13.
        MIL25(0) = 1.93 : MIL25(1) = 2.18 : MIL25(2) = 2.2 : MIL25(3) = 2.26 : MIL25(4) = 2.36 : MIL25(5) = 2.49 : MIL25(6) = 2.61 : MIL25(7) = 2.75 : MIL25(8) = 2.9 : MIL25(9) = 3.09 : MIL25(10) = 3.21 : MIL25(11) = 3.4 : MIL25(12) = 3.64 : MIL25(13) = 3.9
        ' MIL3 is read at exactly 6000 ft and by the two bands that meet there, 4000 to 6000 and
        ' 6000 to 8000. Each entry is above MIL25 at the same index.
        MIL3(0) = 2.26 : MIL3(1) = 2.53 : MIL3(2) = 2.58 : MIL3(3) = 2.64 : MIL3(4) = 2.77 : MIL3(5) = 2.91 : MIL3(6) = 3.07 : MIL3(7) = 3.22 : MIL3(8) = 3.41 : MIL3(9) = 3.6 : MIL3(10) = 3.8 : MIL3(11) = 4.04 : MIL3(12) = 4.34 : MIL3(13) = 4.65
        ' MIL4 is read at exactly 8000 ft and by the 6000 to 8000 and 8000 to 10000 bands. Each
        ' entry is above MIL3 at the same index, so across all seven rows the values grow both
        ' with column index and with altitude.
        MIL4(0) = 2.64 : MIL4(1) = 2.96 : MIL4(2) = 3.01 : MIL4(3) = 3.09 : MIL4(4) = 3.24 : MIL4(5) = 3.42 : MIL4(6) = 3.61 : MIL4(7) = 3.8 : MIL4(8) = 4.03 : MIL4(9) = 4.25 : MIL4(10) = 4.5 : MIL4(11) = 4.8 : MIL4(12) = 5.18 : MIL4(13) = 5.57
        ' MIL5 is the last row. It is read only at exactly 10000 ft and as the upper row of the
        ' 8000 to 10000 band. Rows and columns both increase, so every in-range result before
        ' scaling lies between MIL1(0) = 1.23 and MIL5(13) = 6.8.
        MIL5(0) = 3.1 : MIL5(1) = 3.48 : MIL5(2) = 3.53 : MIL5(3) = 3.63 : MIL5(4) = 3.82 : MIL5(5) = 4.05 : MIL5(6) = 4.28 : MIL5(7) = 4.5 : MIL5(8) = 4.77 : MIL5(9) = 5.05 : MIL5(10) = 5.36 : MIL5(11) = 5.74 : MIL5(12) = 6.2 : MIL5(13) = 6.8

        ' Only altitudes from -2000 to 10000 and temperatures from -40 to 50 are matched by a
        ' branch. Anything outside, such as 10001 or -41, runs no assignment, so TakeoffFactor
        ' keeps the Double default of 0 and the function returns 0 whatever MilFactor is.
        ' PressureAlt and TempCelcius are Decimal, so grid values like 2000 or -5 are held exactly
        ' and the = tests match them.
        If PressureAlt = -2000 Then
            ' The -40 column is the lowest temperature the tests accept. The next test is a strict
            ' greater-than, so -40 itself can only be caught here. A value just below it, such as
            ' -40.1, skips every branch in this block.
            If TempCelcius = -40 Then
                ' An exact grid point takes the stored value with no arithmetic, so the result is
                ' exactly 1.23 before MilFactor is applied.
                TakeoffFactor = MIL1(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' The first temperature step is 30 °C wide (-40 to -10), unlike the 5 °C steps
                ' after it, so this fraction divides by 30. Example: -25 °C gives 15 / 30 = 0.5,
                ' and 1.23 - (1.23 - 1.39) * 0.5 = 1.31.
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                ' The form a - (a - b) * f equals a + (b - a) * f. A fraction of 0 gives a and 1
                ' gives b, so each open interval meets the exact-match branches on either side
                ' without a jump.
                TakeoffFactor = MIL1(0) - ((MIL1(0) - MIL1(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                ' Exact -10 gives 1.39. The two open intervals beside it approach that number from
                ' both sides: -10.01 gives a fraction just under 1 in the 30-wide step, and -9.99
                ' gives 0.002 in the 5-wide step.
                TakeoffFactor = MIL1(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' From -10 °C on, columns are 5 °C apart, so each fraction divides by 5. Example:
                ' -7.5 °C gives 2.5 / 5 = 0.5, and 1.39 - (1.39 - 1.41) * 0.5 = 1.40.
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Val1 here is a temperature fraction between 0 and 1, not a table value. In the
                ' band branches further down, Val1 instead holds an altitude-interpolated table
                ' value, so the same name carries a different kind of number depending on the
                ' branch.
                TakeoffFactor = MIL1(1) - ((MIL1(1) - MIL1(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                ' Exact -5 returns MIL1(2) = 1.41, the shared end point of the -10 to -5 and -5 to
                ' 0 intervals.
                TakeoffFactor = MIL1(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                ' Example: -2.5 °C gives (-2.5 + 5) / 5 = 0.5. Subtracting the negative grid value
                ' shifts the input so that the lower column sits at fraction 0.
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' With that fraction, 1.41 - (1.41 - 1.45) * 0.5 = 1.43, halfway between the -5
                ' and 0 columns.
                TakeoffFactor = MIL1(2) - ((MIL1(2) - MIL1(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                ' Exact 0 °C takes MIL1(3) = 1.45. Decimal comparison ignores scale, so a caller
                ' passing 0.0 also lands here.
                TakeoffFactor = MIL1(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' Example: 1 °C gives 1 / 5 = 0.2. Subtracting 0 keeps the shape of the other
                ' intervals and does not change the value.
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                ' With 0.2, 1.45 - (1.45 - 1.5) * 0.2 = 1.46.
                TakeoffFactor = MIL1(3) - ((MIL1(3) - MIL1(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL1(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                ' Example: 7 °C gives (7 - 5) / 5 = 0.4, and the next line gives 1.5 - (1.5 -
                ' 1.58) * 0.4 = 1.532.
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = MIL1(4) - ((MIL1(4) - MIL1(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL1(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                ' Example: 12 °C gives 0.4, and 1.58 - (1.58 - 1.64) * 0.4 = 1.604.
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = MIL1(5) - ((MIL1(5) - MIL1(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL1(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                ' Example: 18 °C gives 0.6, and 1.64 - (1.64 - 1.72) * 0.6 = 1.688.
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = MIL1(6) - ((MIL1(6) - MIL1(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL1(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                ' Example: 21 °C gives 0.2, and 1.72 - (1.72 - 1.81) * 0.2 = 1.738.
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = MIL1(7) - ((MIL1(7) - MIL1(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL1(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                ' Example: 29 °C gives 0.8, and 1.81 - (1.81 - 1.9) * 0.8 = 1.882.
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = MIL1(8) - ((MIL1(8) - MIL1(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL1(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                ' Example: 33 °C gives 0.6, and 1.9 - (1.9 - 2.0) * 0.6 = 1.96.
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = MIL1(9) - ((MIL1(9) - MIL1(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL1(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                ' Example: 36 °C gives 0.2, and 2.0 - (2.0 - 2.1) * 0.2 = 2.02.
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = MIL1(10) - ((MIL1(10) - MIL1(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL1(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                ' Example: 44 °C gives 0.8, and 2.1 - (2.1 - 2.22) * 0.8 = 2.196.
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = MIL1(11) - ((MIL1(11) - MIL1(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL1(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                ' Example: 49 °C gives 0.8, and 2.22 - (2.22 - 2.35) * 0.8 = 2.324.
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = MIL1(12) - ((MIL1(12) - MIL1(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                ' 50 °C is the last column. A temperature above it matches none of these tests, so
                ' TakeoffFactor stays 0 for this altitude as well.
                TakeoffFactor = MIL1(13)
            End If
        ElseIf PressureAlt > -2000 And PressureAlt < 0 Then
            ' The subtraction and division run in Decimal, and only the quotient is converted to
            ' Double. Example: -500 ft gives 1500 / 2000 = 0.75, and -1500 ft gives 0.25. The
            ' strict bounds keep -2000 and 0 out of this band, so Val2 starts strictly between 0
            ' and 1.
            Val2 = Convert.ToDouble((PressureAlt - -2000) / 2000)

            ' Example at -500 ft: 1.23 - (1.23 - 1.43) * 0.75 = 1.38. Exact-column branches in a
            ' band read Val2 once and never overwrite it.
            If TempCelcius = -40 Then
                ' At an exact temperature column only the altitude needs interpolating. Example:
                ' -1000 ft gives Val2 = 0.5, and 1.23 - (1.23 - 1.43) * 0.5 = 1.33.
                TakeoffFactor = (MIL1(0) - ((MIL1(0) - MIL15(0)) * Val2))
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Val1 is the -40 column interpolated to the input altitude, the same expression
                ' the exact -40 branch above returns.
                Val1 = MIL1(0) - ((MIL1(0) - MIL15(0)) * Val2)
                ' Val2 is read on the right as the altitude fraction before this assignment
                ' replaces it with the altitude-interpolated value for the upper temperature
                ' column. Val1 on the line above must run first. Swapping the two lines would make
                ' Val1 use a table value such as 1.5 as its fraction instead of a number between 0
                ' and 1.
                Val2 = MIL1(1) - ((MIL1(1) - MIL15(1)) * Val2)
                ' Val3 is declared inside this ElseIf block and is scoped to it, which is why
                ' every bilinear branch declares its own.
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -40) / 30)
                ' This is a bilinear lookup. Both bracketing temperature columns are first
                ' interpolated in altitude (Val1 and Val2), then blended in temperature by Val3.
                ' Because both steps are linear, interpolating in temperature first would give the
                ' same result.
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -10 Then
                ' Example: -1000 ft at -10 °C gives 1.39 - (1.39 - 1.61) * 0.5 = 1.50, halfway
                ' between the -2000 ft and 0 ft rows.
                TakeoffFactor = MIL1(1) - ((MIL1(1) - MIL15(1)) * Val2)

            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' Example at -1000 ft and -7.5 °C: this line gives 1.39 - (1.39 - 1.61) * 0.5 =
                ' 1.50.
                Val1 = MIL1(1) - ((MIL1(1) - MIL15(1)) * Val2)
                ' The same example continues with the -5 column: 1.41 - (1.41 - 1.64) * 0.5 =
                ' 1.525, which replaces the altitude fraction in Val2.
                Val2 = MIL1(2) - ((MIL1(2) - MIL15(2)) * Val2)
                ' Val3 = 2.5 / 5 = 0.5 for -7.5 °C.
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Result: 1.50 - (1.50 - 1.525) * 0.5 = 1.5125, midway between the two
                ' altitude-interpolated columns.
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -5 Then
                ' Example at -500 ft: 1.41 - (1.41 - 1.64) * 0.75 = 1.5825.
                TakeoffFactor = MIL1(2) - ((MIL1(2) - MIL15(2)) * Val2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                ' Example at -1500 ft and -2 °C: Val2 starts as 0.25, so Val1 = 1.41 - (1.41 -
                ' 1.64) * 0.25 = 1.4675.
                Val1 = MIL1(2) - ((MIL1(2) - MIL15(2)) * Val2)
                ' For the 0 °C column, 1.45 - (1.45 - 1.69) * 0.25 = 1.51.
                Val2 = MIL1(3) - ((MIL1(3) - MIL15(3)) * Val2)
                ' Val3 = (-2 + 5) / 5 = 0.6.
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Result: 1.4675 - (1.4675 - 1.51) * 0.6 = 1.493.
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 0 Then
                ' Example at -1000 ft: 1.45 - (1.45 - 1.69) * 0.5 = 1.57.
                TakeoffFactor = MIL1(3) - ((MIL1(3) - MIL15(3)) * Val2)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' Example at -1000 ft and 2.5 °C: Val1 = 1.57, Val2 becomes 1.5 - (1.5 - 1.75) *
                ' 0.5 = 1.625, Val3 = 0.5, and the result is 1.5975.
                Val1 = MIL1(3) - ((MIL1(3) - MIL15(3)) * Val2)
                Val2 = MIL1(4) - ((MIL1(4) - MIL15(4)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 0) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 5 Then
                ' Example at -1000 ft: 1.5 - (1.5 - 1.75) * 0.5 = 1.625. The 0 to 5 branch
                ' computes the same number for its upper column, so the two branches agree where
                ' they meet.
                TakeoffFactor = MIL1(4) - ((MIL1(4) - MIL15(4)) * Val2)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                ' Both column lines must read the altitude fraction. The first line leaves Val2
                ' untouched, so the second still sees it, and only the second line's own
                ' assignment replaces it.
                Val1 = MIL1(4) - ((MIL1(4) - MIL15(4)) * Val2)
                Val2 = MIL1(5) - ((MIL1(5) - MIL15(5)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 10 Then
                ' Example at -1000 ft: 1.58 - (1.58 - 1.82) * 0.5 = 1.70.
                TakeoffFactor = MIL1(5) - ((MIL1(5) - MIL15(5)) * Val2)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                ' The columns blended here are index 5 (10 °C) and index 6 (15 °C). The index pair
                ' in each branch has to match the temperature bounds in its ElseIf test, because a
                ' mismatched pair would still produce an ordinary-looking number.
                Val1 = MIL1(5) - ((MIL1(5) - MIL15(5)) * Val2)
                Val2 = MIL1(6) - ((MIL1(6) - MIL15(6)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 15 Then
                ' Example at -1000 ft: 1.64 - (1.64 - 1.91) * 0.5 = 1.775.
                TakeoffFactor = MIL1(6) - ((MIL1(6) - MIL15(6)) * Val2)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = MIL1(6) - ((MIL1(6) - MIL15(6)) * Val2)
                Val2 = MIL1(7) - ((MIL1(7) - MIL15(7)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 20 Then
                ' Example at -1000 ft: 1.72 - (1.72 - 2.01) * 0.5 = 1.865.
                TakeoffFactor = MIL1(7) - ((MIL1(7) - MIL15(7)) * Val2)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = MIL1(7) - ((MIL1(7) - MIL15(7)) * Val2)
                Val2 = MIL1(8) - ((MIL1(8) - MIL15(8)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 25 Then
                ' Example at -1000 ft: 1.81 - (1.81 - 2.12) * 0.5 = 1.965.
                TakeoffFactor = MIL1(8) - ((MIL1(8) - MIL15(8)) * Val2)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = MIL1(8) - ((MIL1(8) - MIL15(8)) * Val2)
                Val2 = MIL1(9) - ((MIL1(9) - MIL15(9)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)


            ElseIf TempCelcius = 30 Then
                ' Example at -1000 ft: 1.9 - (1.9 - 2.23) * 0.5 = 2.065.
                TakeoffFactor = MIL1(9) - ((MIL1(9) - MIL15(9)) * Val2)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = MIL1(9) - ((MIL1(9) - MIL15(9)) * Val2)
                Val2 = MIL1(10) - ((MIL1(10) - MIL15(10)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 35 Then
                ' Example at -1000 ft: 2.0 - (2.0 - 2.34) * 0.5 = 2.17.
                TakeoffFactor = MIL1(10) - ((MIL1(10) - MIL15(10)) * Val2)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = MIL1(10) - ((MIL1(10) - MIL15(10)) * Val2)
                Val2 = MIL1(11) - ((MIL1(11) - MIL15(11)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 40 Then
                ' Example at -1000 ft: 2.1 - (2.1 - 2.45) * 0.5 = 2.275.
                TakeoffFactor = MIL1(11) - ((MIL1(11) - MIL15(11)) * Val2)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = MIL1(11) - ((MIL1(11) - MIL15(11)) * Val2)
                Val2 = MIL1(12) - ((MIL1(12) - MIL15(12)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 45 Then
                ' Example at -1000 ft: 2.22 - (2.22 - 2.61) * 0.5 = 2.415.
                TakeoffFactor = MIL1(12) - ((MIL1(12) - MIL15(12)) * Val2)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = MIL1(12) - ((MIL1(12) - MIL15(12)) * Val2)
                Val2 = MIL1(13) - ((MIL1(13) - MIL15(13)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 50 Then
                ' At the warmest column and -1000 ft: 2.35 - (2.35 - 2.78) * 0.5 = 2.565. A
                ' temperature above 50 matches nothing in this block, which leaves 0.
                TakeoffFactor = MIL1(13) - ((MIL1(13) - MIL15(13)) * Val2)

            End If

        ElseIf PressureAlt = 0 Then

            ' Exactly 0 ft reads the MIL15 row with no altitude step. For example, 15 °C returns
            ' MIL15(6) = 1.91 before scaling.
            If TempCelcius = -40 Then
                ' Example: -40 °C at 0 ft returns MIL15(0) = 1.43. The altitude test above is
                ' exact, so 0.5 ft goes to the 0 to 2000 band instead.
                TakeoffFactor = MIL15(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' The division is done in Decimal before conversion, so a fraction such as 10 / 30
                ' is first rounded to Decimal precision and then to the nearest Double. Example:
                ' -25 °C gives 15 / 30 = 0.5.
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                ' With 0.5, 1.43 - (1.43 - 1.61) * 0.5 = 1.52.
                TakeoffFactor = MIL15(0) - ((MIL15(0) - MIL15(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                TakeoffFactor = MIL15(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Example: -8 °C gives 0.4, and 1.61 - (1.61 - 1.64) * 0.4 = 1.622.
                TakeoffFactor = MIL15(1) - ((MIL15(1) - MIL15(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                TakeoffFactor = MIL15(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Example: -1 °C gives 0.8, and 1.64 - (1.64 - 1.69) * 0.8 = 1.68.
                TakeoffFactor = MIL15(2) - ((MIL15(2) - MIL15(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                TakeoffFactor = MIL15(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                ' Example: 3 °C gives 0.6, and 1.69 - (1.69 - 1.75) * 0.6 = 1.726.
                TakeoffFactor = MIL15(3) - ((MIL15(3) - MIL15(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL15(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                ' Example: 6 °C gives 0.2, and 1.75 - (1.75 - 1.82) * 0.2 = 1.764.
                TakeoffFactor = MIL15(4) - ((MIL15(4) - MIL15(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL15(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                ' Example: 14 °C gives 0.8, and 1.82 - (1.82 - 1.91) * 0.8 = 1.892.
                TakeoffFactor = MIL15(5) - ((MIL15(5) - MIL15(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL15(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)
                ' Example: 17.5 °C gives 0.5, and 1.91 - (1.91 - 2.01) * 0.5 = 1.96.
                TakeoffFactor = MIL15(6) - ((MIL15(6) - MIL15(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL15(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)
                ' Example: 22.5 °C gives 0.5, and 2.01 - (2.01 - 2.12) * 0.5 = 2.065.
                TakeoffFactor = MIL15(7) - ((MIL15(7) - MIL15(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL15(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                ' Example: 26 °C gives 0.2, and 2.12 - (2.12 - 2.23) * 0.2 = 2.142.
                TakeoffFactor = MIL15(8) - ((MIL15(8) - MIL15(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL15(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                ' Example: 32.5 °C gives 0.5, and 2.23 - (2.23 - 2.34) * 0.5 = 2.285.
                TakeoffFactor = MIL15(9) - ((MIL15(9) - MIL15(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL15(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                ' Example: 37.5 °C gives 0.5, and 2.34 - (2.34 - 2.45) * 0.5 = 2.395.
                TakeoffFactor = MIL15(10) - ((MIL15(10) - MIL15(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL15(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                ' Example: 42.5 °C gives 0.5, and 2.45 - (2.45 - 2.61) * 0.5 = 2.53.
                TakeoffFactor = MIL15(11) - ((MIL15(11) - MIL15(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL15(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                ' Example: 47.5 °C gives 0.5, and 2.61 - (2.61 - 2.78) * 0.5 = 2.695.
                TakeoffFactor = MIL15(12) - ((MIL15(12) - MIL15(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                ' 50 °C at exactly 0 ft returns 2.78 before scaling.
                TakeoffFactor = MIL15(13)
            End If

        ElseIf PressureAlt > 0 And PressureAlt < 2000 Then

            ' Fraction of the way from 0 ft to 2000 ft. For example, 500 gives 0.25 and 1000 gives
            ' 0.5. The subtraction of 0 keeps the same shape as the other bands.
            Val2 = Convert.ToDouble((PressureAlt - 0) / 2000)

            ' Example at 500 ft, where Val2 = 0.25: 1.43 - (1.43 - 1.68) * 0.25 = 1.4925.
            If TempCelcius = -40 Then
                TakeoffFactor = MIL15(0) - ((MIL15(0) - MIL2(0)) * Val2)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Val1 is the -40 column at the input altitude. At 1000 ft this is 1.43 - (1.43 -
                ' 1.68) * 0.5 = 1.555.
                Val1 = MIL15(0) - ((MIL15(0) - MIL2(0)) * Val2)
                ' From here on Val2 holds a table value, not the altitude fraction. Any step added
                ' below this line that needs the fraction must read it before this line or keep it
                ' in a separate variable.
                Val2 = MIL15(1) - ((MIL15(1) - MIL2(1)) * Val2)

                ' The first temperature step is 30 wide here too, so Val3 divides by 30.
                ' Continuing 1000 ft at -25 °C: Val2 = 1.61 - (1.61 - 1.87) * 0.5 = 1.74, Val3 =
                ' 0.5, and the result is 1.6475.
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -40) / 30)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -10 Then
                ' Example at 1000 ft: 1.61 - (1.61 - 1.87) * 0.5 = 1.74.
                TakeoffFactor = MIL15(1) - ((MIL15(1) - MIL2(1)) * Val2)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' Example at 1000 ft and -7.5 °C: Val1 = 1.74, Val2 = 1.64 - (1.64 - 1.9) * 0.5 =
                ' 1.77, Val3 = 0.5, and the result is 1.755.
                Val1 = MIL15(1) - ((MIL15(1) - MIL2(1)) * Val2)
                Val2 = MIL15(2) - ((MIL15(2) - MIL2(2)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -5 Then
                ' Example at 1500 ft, where Val2 = 0.75: 1.64 - (1.64 - 1.9) * 0.75 = 1.835.
                TakeoffFactor = MIL15(2) - ((MIL15(2) - MIL2(2)) * Val2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                ' The column pair here is index 2 and index 3, matching the -5 to 0 bounds. Both
                ' lines use the same two rows, MIL15 and MIL2, as every other line in this band.
                Val1 = MIL15(2) - ((MIL15(2) - MIL2(2)) * Val2)
                Val2 = MIL15(3) - ((MIL15(3) - MIL2(3)) * Val2)

                ' Example: -1 °C gives (-1 + 5) / 5 = 0.8, so the result sits four fifths of the
                ' way from the -5 column to the 0 column.
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 0 Then
                ' Example at 1000 ft: 1.69 - (1.69 - 1.95) * 0.5 = 1.82.
                TakeoffFactor = MIL15(3) - ((MIL15(3) - MIL2(3)) * Val2)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' Example at 1000 ft and 2.5 °C: Val1 = 1.82, Val2 = 1.75 - (1.75 - 2.04) * 0.5 =
                ' 1.895, Val3 = 0.5, and the result is 1.8575.
                Val1 = MIL15(3) - ((MIL15(3) - MIL2(3)) * Val2)
                Val2 = MIL15(4) - ((MIL15(4) - MIL2(4)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 0) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 5 Then
                ' Example at 1000 ft: 1.75 - (1.75 - 2.04) * 0.5 = 1.895.
                TakeoffFactor = MIL15(4) - ((MIL15(4) - MIL2(4)) * Val2)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                ' Only the Val1 line has to come before the Val2 line. Val3 reads just
                ' TempCelcius, so it could be computed anywhere before the final blend without
                ' changing the result.
                Val1 = MIL15(4) - ((MIL15(4) - MIL2(4)) * Val2)
                Val2 = MIL15(5) - ((MIL15(5) - MIL2(5)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 10 Then
                ' Example at 1000 ft: 1.82 - (1.82 - 2.12) * 0.5 = 1.97.
                TakeoffFactor = MIL15(5) - ((MIL15(5) - MIL2(5)) * Val2)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                ' Example at 1000 ft and 12.5 °C: Val1 = 1.82 - (1.82 - 2.12) * 0.5 = 1.97, Val2 =
                ' 1.91 - (1.91 - 2.23) * 0.5 = 2.07, Val3 = 2.5 / 5 = 0.5, and the result is 1.97
                ' - (1.97 - 2.07) * 0.5 = 2.02.
                Val1 = MIL15(5) - ((MIL15(5) - MIL2(5)) * Val2)
                Val2 = MIL15(6) - ((MIL15(6) - MIL2(6)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 15 Then
                ' Example at 1000 ft: 1.91 - (1.91 - 2.23) * 0.5 = 2.07.
                TakeoffFactor = MIL15(6) - ((MIL15(6) - MIL2(6)) * Val2)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                ' Example at 1000 ft and 17.5 °C: Val1 = 2.07, Val2 = 2.01 - (2.01 - 2.35) * 0.5 =
                ' 2.18, Val3 = 0.5, and the result is 2.125.
                Val1 = MIL15(6) - ((MIL15(6) - MIL2(6)) * Val2)
                Val2 = MIL15(7) - ((MIL15(7) - MIL2(7)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 20 Then
                ' Example at 1000 ft: 2.01 - (2.01 - 2.35) * 0.5 = 2.18.
                TakeoffFactor = MIL15(7) - ((MIL15(7) - MIL2(7)) * Val2)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = MIL15(7) - ((MIL15(7) - MIL2(7)) * Val2)
                Val2 = MIL15(8) - ((MIL15(8) - MIL2(8)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 25 Then
                ' Example at 1000 ft: 2.12 - (2.12 - 2.48) * 0.5 = 2.30.
                TakeoffFactor = MIL15(8) - ((MIL15(8) - MIL2(8)) * Val2)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = MIL15(8) - ((MIL15(8) - MIL2(8)) * Val2)
                Val2 = MIL15(9) - ((MIL15(9) - MIL2(9)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)


            ElseIf TempCelcius = 30 Then
                ' Example at 1000 ft: 2.23 - (2.23 - 2.61) * 0.5 = 2.42.
                TakeoffFactor = MIL15(9) - ((MIL15(9) - MIL2(9)) * Val2)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = MIL15(9) - ((MIL15(9) - MIL2(9)) * Val2)
                Val2 = MIL15(10) - ((MIL15(10) - MIL2(10)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 35 Then
                ' Example at 1000 ft: 2.34 - (2.34 - 2.74) * 0.5 = 2.54.
                TakeoffFactor = MIL15(10) - ((MIL15(10) - MIL2(10)) * Val2)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = MIL15(10) - ((MIL15(10) - MIL2(10)) * Val2)
                Val2 = MIL15(11) - ((MIL15(11) - MIL2(11)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 40 Then
                ' Example at 1000 ft: 2.45 - (2.45 - 2.89) * 0.5 = 2.67.
                TakeoffFactor = MIL15(11) - ((MIL15(11) - MIL2(11)) * Val2)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = MIL15(11) - ((MIL15(11) - MIL2(11)) * Val2)
                Val2 = MIL15(12) - ((MIL15(12) - MIL2(12)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 45 Then
                ' Example at 1000 ft: 2.61 - (2.61 - 3.09) * 0.5 = 2.85.
                TakeoffFactor = MIL15(12) - ((MIL15(12) - MIL2(12)) * Val2)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = MIL15(12) - ((MIL15(12) - MIL2(12)) * Val2)
                Val2 = MIL15(13) - ((MIL15(13) - MIL2(13)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 50 Then
                ' Example at 1000 ft: 2.78 - (2.78 - 3.29) * 0.5 = 3.035.
                TakeoffFactor = MIL15(13) - ((MIL15(13) - MIL2(13)) * Val2)

            End If

        ElseIf PressureAlt = 2000 Then

            ' Exactly 2000 ft reads the MIL2 row alone. This row is also the upper end of the 0 to
            ' 2000 band and the lower end of the 2000 to 4000 band.
            If TempCelcius = -40 Then
                ' Exact 2000 ft at -40 °C returns 1.68. The 0 to 2000 band reaches the same 1.68
                ' as Val2 nears 1, and the 2000 to 4000 band starts from it as Val2 nears 0, so
                ' the result is continuous across this row.
                TakeoffFactor = MIL2(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                ' Example: -25 °C gives 0.5, and 1.68 - (1.68 - 1.87) * 0.5 = 1.775.
                TakeoffFactor = MIL2(0) - ((MIL2(0) - MIL2(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                TakeoffFactor = MIL2(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Example: -7.5 °C gives 0.5, and 1.87 - (1.87 - 1.9) * 0.5 = 1.885.
                TakeoffFactor = MIL2(1) - ((MIL2(1) - MIL2(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                TakeoffFactor = MIL2(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Example: -2.5 °C gives 0.5, and 1.9 - (1.9 - 1.95) * 0.5 = 1.925.
                TakeoffFactor = MIL2(2) - ((MIL2(2) - MIL2(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                TakeoffFactor = MIL2(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                ' Example: 2.5 °C gives 0.5, and 1.95 - (1.95 - 2.04) * 0.5 = 1.995.
                TakeoffFactor = MIL2(3) - ((MIL2(3) - MIL2(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL2(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                ' Example: 7.5 °C gives 0.5, and 2.04 - (2.04 - 2.12) * 0.5 = 2.08.
                TakeoffFactor = MIL2(4) - ((MIL2(4) - MIL2(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL2(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                ' Example: 12.5 °C gives 0.5, and 2.12 - (2.12 - 2.23) * 0.5 = 2.175.
                TakeoffFactor = MIL2(5) - ((MIL2(5) - MIL2(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL2(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)
                ' Example: 17.5 °C gives 0.5, and 2.23 - (2.23 - 2.35) * 0.5 = 2.29.
                TakeoffFactor = MIL2(6) - ((MIL2(6) - MIL2(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL2(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)
                ' Example: 22.5 °C gives 0.5, and 2.35 - (2.35 - 2.48) * 0.5 = 2.415.
                TakeoffFactor = MIL2(7) - ((MIL2(7) - MIL2(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL2(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                ' Example: 27.5 °C gives 2.5 / 5 = 0.5, and 2.48 - (2.48 - 2.61) * 0.5 = 2.545.
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = MIL2(8) - ((MIL2(8) - MIL2(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL2(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                ' Example: 32.5 °C gives 0.5, and 2.61 - (2.61 - 2.74) * 0.5 = 2.675.
                TakeoffFactor = MIL2(9) - ((MIL2(9) - MIL2(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL2(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                ' Example: 37.5 °C gives 0.5, and 2.74 - (2.74 - 2.89) * 0.5 = 2.815.
                TakeoffFactor = MIL2(10) - ((MIL2(10) - MIL2(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL2(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                ' Example: 42.5 °C gives 0.5, and 2.89 - (2.89 - 3.09) * 0.5 = 2.99.
                TakeoffFactor = MIL2(11) - ((MIL2(11) - MIL2(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL2(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                ' Example: 47.5 °C gives 0.5, and 3.09 - (3.09 - 3.29) * 0.5 = 3.19.
                TakeoffFactor = MIL2(12) - ((MIL2(12) - MIL2(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                ' 50 °C at exactly 2000 ft returns 3.29 before scaling.
                TakeoffFactor = MIL2(13)
            End If

        ElseIf PressureAlt > 2000 And PressureAlt < 4000 Then

            ' Fraction of the way from 2000 ft to 4000 ft. For example, 2500 gives 0.25 and 3000
            ' gives 0.5.
            Val2 = Convert.ToDouble((PressureAlt - 2000) / 2000)

            If TempCelcius = -40 Then
                ' Example at 2500 ft, where Val2 = 0.25: 1.68 - (1.68 - 1.93) * 0.25 = 1.7425.
                TakeoffFactor = MIL2(0) - ((MIL2(0) - MIL25(0)) * Val2)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Example at 3000 ft and -25 °C: Val1 = 1.68 - (1.68 - 1.93) * 0.5 = 1.805, Val2 =
                ' 1.87 - (1.87 - 2.18) * 0.5 = 2.025, Val3 = 15 / 30 = 0.5, and the result is
                ' 1.915.
                Val1 = MIL2(0) - ((MIL2(0) - MIL25(0)) * Val2)
                Val2 = MIL2(1) - ((MIL2(1) - MIL25(1)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -40) / 30)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -10 Then
                ' Example at 3500 ft, where Val2 = 0.75: 1.87 - (1.87 - 2.18) * 0.75 = 2.1025.
                TakeoffFactor = MIL2(1) - ((MIL2(1) - MIL25(1)) * Val2)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' Example at 3000 ft and -7.5 °C: Val1 = 2.025, Val2 = 1.9 - (1.9 - 2.2) * 0.5 =
                ' 2.05, Val3 = 0.5, and the result is 2.0375.
                Val1 = MIL2(1) - ((MIL2(1) - MIL25(1)) * Val2)
                Val2 = MIL2(2) - ((MIL2(2) - MIL25(2)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -5 Then
                ' Example at 3000 ft: 1.9 - (1.9 - 2.2) * 0.5 = 2.05.
                TakeoffFactor = MIL2(2) - ((MIL2(2) - MIL25(2)) * Val2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                ' Example at 3000 ft and -2.5 °C: Val1 = 2.05, Val2 = 1.95 - (1.95 - 2.26) * 0.5 =
                ' 2.105, Val3 = 0.5, and the result is 2.0775.
                Val1 = MIL2(2) - ((MIL2(2) - MIL25(2)) * Val2)
                Val2 = MIL2(3) - ((MIL2(3) - MIL25(3)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 0 Then
                ' Example at 3000 ft: 1.95 - (1.95 - 2.26) * 0.5 = 2.105.
                TakeoffFactor = MIL2(3) - ((MIL2(3) - MIL25(3)) * Val2)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' Example at 3000 ft and 2.5 °C: Val1 = 2.105, Val2 = 2.04 - (2.04 - 2.36) * 0.5 =
                ' 2.2, Val3 = 0.5, and the result is 2.1525.
                Val1 = MIL2(3) - ((MIL2(3) - MIL25(3)) * Val2)
                Val2 = MIL2(4) - ((MIL2(4) - MIL25(4)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 0) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 5 Then
                ' Example at 3000 ft: 2.04 - (2.04 - 2.36) * 0.5 = 2.2.
                TakeoffFactor = MIL2(4) - ((MIL2(4) - MIL25(4)) * Val2)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = MIL2(4) - ((MIL2(4) - MIL25(4)) * Val2)
                Val2 = MIL2(5) - ((MIL2(5) - MIL25(5)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 10 Then
                ' Example at 3000 ft: 2.12 - (2.12 - 2.49) * 0.5 = 2.305.
                TakeoffFactor = MIL2(5) - ((MIL2(5) - MIL25(5)) * Val2)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                ' Example at 3000 ft and 12.5 °C: Val1 = 2.305, Val2 = 2.23 - (2.23 - 2.61) * 0.5
                ' = 2.42, Val3 = 0.5, and the result is 2.3625.
                Val1 = MIL2(5) - ((MIL2(5) - MIL25(5)) * Val2)
                Val2 = MIL2(6) - ((MIL2(6) - MIL25(6)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 15 Then
                ' Example at 3000 ft: 2.23 - (2.23 - 2.61) * 0.5 = 2.42.
                TakeoffFactor = MIL2(6) - ((MIL2(6) - MIL25(6)) * Val2)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = MIL2(6) - ((MIL2(6) - MIL25(6)) * Val2)
                Val2 = MIL2(7) - ((MIL2(7) - MIL25(7)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 20 Then
                ' Example at 3000 ft: 2.35 - (2.35 - 2.75) * 0.5 = 2.55.
                TakeoffFactor = MIL2(7) - ((MIL2(7) - MIL25(7)) * Val2)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = MIL2(7) - ((MIL2(7) - MIL25(7)) * Val2)
                Val2 = MIL2(8) - ((MIL2(8) - MIL25(8)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 25 Then
                ' Example at 3000 ft: 2.48 - (2.48 - 2.9) * 0.5 = 2.69.
                TakeoffFactor = MIL2(8) - ((MIL2(8) - MIL25(8)) * Val2)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = MIL2(8) - ((MIL2(8) - MIL25(8)) * Val2)
                Val2 = MIL2(9) - ((MIL2(9) - MIL25(9)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 30 Then
                ' Example at 3000 ft: 2.61 - (2.61 - 3.09) * 0.5 = 2.85.
                TakeoffFactor = MIL2(9) - ((MIL2(9) - MIL25(9)) * Val2)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = MIL2(9) - ((MIL2(9) - MIL25(9)) * Val2)
                Val2 = MIL2(10) - ((MIL2(10) - MIL25(10)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 35 Then
                ' Example at 3000 ft: 2.74 - (2.74 - 3.21) * 0.5 = 2.975.
                TakeoffFactor = MIL2(10) - ((MIL2(10) - MIL25(10)) * Val2)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = MIL2(10) - ((MIL2(10) - MIL25(10)) * Val2)
                Val2 = MIL2(11) - ((MIL2(11) - MIL25(11)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 40 Then
                ' Example at 3000 ft: 2.89 - (2.89 - 3.4) * 0.5 = 3.145.
                TakeoffFactor = MIL2(11) - ((MIL2(11) - MIL25(11)) * Val2)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = MIL2(11) - ((MIL2(11) - MIL25(11)) * Val2)
                Val2 = MIL2(12) - ((MIL2(12) - MIL25(12)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 45 Then
                ' Example at 3000 ft: 3.09 - (3.09 - 3.64) * 0.5 = 3.365.
                TakeoffFactor = MIL2(12) - ((MIL2(12) - MIL25(12)) * Val2)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = MIL2(12) - ((MIL2(12) - MIL25(12)) * Val2)
                Val2 = MIL2(13) - ((MIL2(13) - MIL25(13)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 50 Then
                ' Example at 3000 ft: 3.29 - (3.29 - 3.9) * 0.5 = 3.595.
                TakeoffFactor = MIL2(13) - ((MIL2(13) - MIL25(13)) * Val2)

            End If


        ElseIf PressureAlt = 4000 Then
            ' Exactly 4000 ft reads the MIL25 row alone. For example, -40 °C returns 1.93 before
            ' scaling.
            If TempCelcius = -40 Then
                TakeoffFactor = MIL25(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                ' Example: -25 °C gives 15 / 30 = 0.5, and 1.93 - (1.93 - 2.18) * 0.5 = 2.055.
                TakeoffFactor = MIL25(0) - ((MIL25(0) - MIL25(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                TakeoffFactor = MIL25(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Example: -7.5 °C gives 0.5, and 2.18 - (2.18 - 2.2) * 0.5 = 2.19.
                TakeoffFactor = MIL25(1) - ((MIL25(1) - MIL25(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                TakeoffFactor = MIL25(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Example: -2.5 °C gives 0.5, and 2.2 - (2.2 - 2.26) * 0.5 = 2.23.
                TakeoffFactor = MIL25(2) - ((MIL25(2) - MIL25(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                TakeoffFactor = MIL25(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                ' Example: 2.5 °C gives 0.5, and 2.26 - (2.26 - 2.36) * 0.5 = 2.31.
                TakeoffFactor = MIL25(3) - ((MIL25(3) - MIL25(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL25(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                ' Example: 7.5 °C gives 0.5, and 2.36 - (2.36 - 2.49) * 0.5 = 2.425.
                TakeoffFactor = MIL25(4) - ((MIL25(4) - MIL25(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL25(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                ' Example: 12.5 °C gives 0.5, and 2.49 - (2.49 - 2.61) * 0.5 = 2.55.
                TakeoffFactor = MIL25(5) - ((MIL25(5) - MIL25(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL25(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)

                ' Example: 17.5 °C gives 0.5, and 2.61 - (2.61 - 2.75) * 0.5 = 2.68.
                TakeoffFactor = MIL25(6) - ((MIL25(6) - MIL25(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL25(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)

                ' Example: 22.5 °C gives 0.5, and 2.75 - (2.75 - 2.9) * 0.5 = 2.825.
                TakeoffFactor = MIL25(7) - ((MIL25(7) - MIL25(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL25(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                ' Example: 27.5 °C gives 0.5, and 2.9 - (2.9 - 3.09) * 0.5 = 2.995.
                TakeoffFactor = MIL25(8) - ((MIL25(8) - MIL25(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL25(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                ' Example: 32.5 °C gives 0.5, and 3.09 - (3.09 - 3.21) * 0.5 = 3.15.
                TakeoffFactor = MIL25(9) - ((MIL25(9) - MIL25(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL25(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                ' Example: 37.5 °C gives 0.5, and 3.21 - (3.21 - 3.4) * 0.5 = 3.305.
                TakeoffFactor = MIL25(10) - ((MIL25(10) - MIL25(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL25(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                ' Example: 42.5 °C gives 0.5, and 3.4 - (3.4 - 3.64) * 0.5 = 3.52.
                TakeoffFactor = MIL25(11) - ((MIL25(11) - MIL25(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL25(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                ' Example: 47.5 °C gives 0.5, and 3.64 - (3.64 - 3.9) * 0.5 = 3.77.
                TakeoffFactor = MIL25(12) - ((MIL25(12) - MIL25(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                TakeoffFactor = MIL25(13)
            End If

        ElseIf PressureAlt > 4000 And PressureAlt < 6000 Then
            ' Fraction of the way from 4000 ft to 6000 ft. For example, 5000 gives 0.5 and 5500
            ' gives 0.75.
            Val2 = Convert.ToDouble((PressureAlt - 4000) / 2000)

            If TempCelcius = -40 Then
                ' Example at 5000 ft: 1.93 - (1.93 - 2.26) * 0.5 = 2.095.
                TakeoffFactor = MIL25(0) - ((MIL25(0) - MIL3(0)) * Val2)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Example at 5000 ft and -25 °C: Val1 = 2.095, Val2 = 2.18 - (2.18 - 2.53) * 0.5 =
                ' 2.355, Val3 = 15 / 30 = 0.5, and the result is 2.225.
                Val1 = MIL25(0) - ((MIL25(0) - MIL3(0)) * Val2)
                Val2 = MIL25(1) - ((MIL25(1) - MIL3(1)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -40) / 30)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = -10 Then
                ' Example at 5500 ft, where Val2 = 0.75: 2.18 - (2.18 - 2.53) * 0.75 = 2.4425.
                TakeoffFactor = MIL25(1) - ((MIL25(1) - MIL3(1)) * Val2)

            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = MIL25(1) - ((MIL25(1) - MIL3(1)) * Val2)
                Val2 = MIL25(2) - ((MIL25(2) - MIL3(2)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -5 Then
                ' Example at 5000 ft: 2.2 - (2.2 - 2.58) * 0.5 = 2.39.
                TakeoffFactor = MIL25(2) - ((MIL25(2) - MIL3(2)) * Val2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = MIL25(2) - ((MIL25(2) - MIL3(2)) * Val2)
                Val2 = MIL25(3) - ((MIL25(3) - MIL3(3)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 0 Then
                ' Example at 5000 ft: 2.26 - (2.26 - 2.64) * 0.5 = 2.45.
                TakeoffFactor = MIL25(3) - ((MIL25(3) - MIL3(3)) * Val2)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = MIL25(3) - ((MIL25(3) - MIL3(3)) * Val2)
                Val2 = MIL25(4) - ((MIL25(4) - MIL3(4)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 0) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 5 Then
                ' Example at 5000 ft: 2.36 - (2.36 - 2.77) * 0.5 = 2.565.
                TakeoffFactor = MIL25(4) - ((MIL25(4) - MIL3(4)) * Val2)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = MIL25(4) - ((MIL25(4) - MIL3(4)) * Val2)
                Val2 = MIL25(5) - ((MIL25(5) - MIL3(5)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 10 Then
                ' Example at 5000 ft: 2.49 - (2.49 - 2.91) * 0.5 = 2.70.
                TakeoffFactor = MIL25(5) - ((MIL25(5) - MIL3(5)) * Val2)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = MIL25(5) - ((MIL25(5) - MIL3(5)) * Val2)
                Val2 = MIL25(6) - ((MIL25(6) - MIL3(6)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 15 Then
                ' Example at 5000 ft and 15 °C: 2.61 - (2.61 - 3.07) * 0.5 = 2.84.
                TakeoffFactor = MIL25(6) - ((MIL25(6) - MIL3(6)) * Val2)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                ' Example at 5000 ft and 17.5 °C: Val1 = 2.84, Val2 = 2.75 - (2.75 - 3.22) * 0.5 =
                ' 2.985, Val3 = 0.5, and the result is 2.9125.
                Val1 = MIL25(6) - ((MIL25(6) - MIL3(6)) * Val2)
                Val2 = MIL25(7) - ((MIL25(7) - MIL3(7)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 20 Then
                ' Example at 5000 ft: 2.75 - (2.75 - 3.22) * 0.5 = 2.985, the same value the 15 to
                ' 20 branch uses for its upper column.
                TakeoffFactor = MIL25(7) - ((MIL25(7) - MIL3(7)) * Val2)

            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = MIL25(7) - ((MIL25(7) - MIL3(7)) * Val2)
                Val2 = MIL25(8) - ((MIL25(8) - MIL3(8)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 25 Then
                ' Example at 5000 ft: 2.9 - (2.9 - 3.41) * 0.5 = 3.155.
                TakeoffFactor = MIL25(8) - ((MIL25(8) - MIL3(8)) * Val2)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = MIL25(8) - ((MIL25(8) - MIL3(8)) * Val2)
                Val2 = MIL25(9) - ((MIL25(9) - MIL3(9)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 30 Then
                ' Example at 5000 ft: 3.09 - (3.09 - 3.6) * 0.5 = 3.345.
                TakeoffFactor = MIL25(9) - ((MIL25(9) - MIL3(9)) * Val2)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = MIL25(9) - ((MIL25(9) - MIL3(9)) * Val2)
                Val2 = MIL25(10) - ((MIL25(10) - MIL3(10)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 35 Then
                ' Example at 5000 ft: 3.21 - (3.21 - 3.8) * 0.5 = 3.505.
                TakeoffFactor = MIL25(10) - ((MIL25(10) - MIL3(10)) * Val2)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = MIL25(10) - ((MIL25(10) - MIL3(10)) * Val2)
                Val2 = MIL25(11) - ((MIL25(11) - MIL3(11)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 40 Then
                ' Example at 5000 ft: 3.4 - (3.4 - 4.04) * 0.5 = 3.72.
                TakeoffFactor = MIL25(11) - ((MIL25(11) - MIL3(11)) * Val2)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = MIL25(11) - ((MIL25(11) - MIL3(11)) * Val2)
                Val2 = MIL25(12) - ((MIL25(12) - MIL3(12)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 45 Then
                ' Example at 5000 ft: 3.64 - (3.64 - 4.34) * 0.5 = 3.99.
                TakeoffFactor = MIL25(12) - ((MIL25(12) - MIL3(12)) * Val2)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = MIL25(12) - ((MIL25(12) - MIL3(12)) * Val2)
                Val2 = MIL25(13) - ((MIL25(13) - MIL3(13)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 50 Then
                ' Example at 5000 ft: 3.9 - (3.9 - 4.65) * 0.5 = 4.275.
                TakeoffFactor = MIL25(13) - ((MIL25(13) - MIL3(13)) * Val2)

            End If

        ElseIf PressureAlt = 6000 Then

            ' Exactly 6000 ft reads the MIL3 row alone. This row is the upper end of the 4000 to
            ' 6000 band and the lower end of the 6000 to 8000 band.
            If TempCelcius = -40 Then
                ' -40 °C at exactly 6000 ft returns 2.26 before scaling.
                TakeoffFactor = MIL3(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                ' Example: -25 °C gives 0.5, and 2.26 - (2.26 - 2.53) * 0.5 = 2.395.
                TakeoffFactor = MIL3(0) - ((MIL3(0) - MIL3(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                TakeoffFactor = MIL3(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Example: -7.5 °C gives 0.5, and 2.53 - (2.53 - 2.58) * 0.5 = 2.555.
                TakeoffFactor = MIL3(1) - ((MIL3(1) - MIL3(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                TakeoffFactor = MIL3(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Example: -2.5 °C gives 0.5, and 2.58 - (2.58 - 2.64) * 0.5 = 2.61.
                TakeoffFactor = MIL3(2) - ((MIL3(2) - MIL3(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                TakeoffFactor = MIL3(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' Example: 2.5 °C gives 2.5 / 5 = 0.5, and 2.64 - (2.64 - 2.77) * 0.5 = 2.705.
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                TakeoffFactor = MIL3(3) - ((MIL3(3) - MIL3(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL3(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                ' Example: 7.5 °C gives 0.5, and 2.77 - (2.77 - 2.91) * 0.5 = 2.84.
                TakeoffFactor = MIL3(4) - ((MIL3(4) - MIL3(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL3(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                ' Example: 12.5 °C gives 0.5, and 2.91 - (2.91 - 3.07) * 0.5 = 2.99.
                TakeoffFactor = MIL3(5) - ((MIL3(5) - MIL3(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL3(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)
                ' Example: 17.5 °C gives 0.5, and 3.07 - (3.07 - 3.22) * 0.5 = 3.145.
                TakeoffFactor = MIL3(6) - ((MIL3(6) - MIL3(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL3(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)
                ' Example: 22.5 °C gives 0.5, and 3.22 - (3.22 - 3.41) * 0.5 = 3.315.
                TakeoffFactor = MIL3(7) - ((MIL3(7) - MIL3(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL3(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                ' Example: 27.5 °C gives 0.5, and 3.41 - (3.41 - 3.6) * 0.5 = 3.505.
                TakeoffFactor = MIL3(8) - ((MIL3(8) - MIL3(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL3(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                ' Example: 32.5 °C gives 0.5, and 3.6 - (3.6 - 3.8) * 0.5 = 3.7.
                TakeoffFactor = MIL3(9) - ((MIL3(9) - MIL3(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL3(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                ' Example: 37.5 °C gives 0.5, and 3.8 - (3.8 - 4.04) * 0.5 = 3.92.
                TakeoffFactor = MIL3(10) - ((MIL3(10) - MIL3(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL3(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                ' Example: 42.5 °C gives 0.5, and 4.04 - (4.04 - 4.34) * 0.5 = 4.19.
                TakeoffFactor = MIL3(11) - ((MIL3(11) - MIL3(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL3(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                ' Example: 47.5 °C gives 0.5, and 4.34 - (4.34 - 4.65) * 0.5 = 4.495.
                TakeoffFactor = MIL3(12) - ((MIL3(12) - MIL3(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                TakeoffFactor = MIL3(13)
            End If

        ElseIf PressureAlt > 6000 And PressureAlt < 8000 Then

            ' Fraction of the way from 6000 ft to 8000 ft. For example, 7500 gives 1500 / 2000 =
            ' 0.75.
            Val2 = Convert.ToDouble((PressureAlt - 6000) / 2000)

            If TempCelcius = -40 Then
                ' Example at 7000 ft: 2.26 - (2.26 - 2.64) * 0.5 = 2.45.
                TakeoffFactor = MIL3(0) - ((MIL3(0) - MIL4(0)) * Val2)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Example at 7000 ft and -25 °C: Val1 = 2.45, Val2 = 2.53 - (2.53 - 2.96) * 0.5 =
                ' 2.745, Val3 = 15 / 30 = 0.5, and the result is 2.5975.
                Val1 = MIL3(0) - ((MIL3(0) - MIL4(0)) * Val2)
                Val2 = MIL3(1) - ((MIL3(1) - MIL4(1)) * Val2)

                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -40) / 30)

                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -10 Then
                ' Example at 7000 ft: 2.53 - (2.53 - 2.96) * 0.5 = 2.745.
                TakeoffFactor = MIL3(1) - ((MIL3(1) - MIL4(1)) * Val2)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = MIL3(1) - ((MIL3(1) - MIL4(1)) * Val2)
                Val2 = MIL3(2) - ((MIL3(2) - MIL4(2)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -5 Then
                ' Example at 7000 ft: 2.58 - (2.58 - 3.01) * 0.5 = 2.795.
                TakeoffFactor = MIL3(2) - ((MIL3(2) - MIL4(2)) * Val2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = MIL3(2) - ((MIL3(2) - MIL4(2)) * Val2)
                Val2 = MIL3(3) - ((MIL3(3) - MIL4(3)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 0 Then
                ' Example at 7000 ft: 2.64 - (2.64 - 3.09) * 0.5 = 2.865.
                TakeoffFactor = MIL3(3) - ((MIL3(3) - MIL4(3)) * Val2)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' Example at 7000 ft and 2.5 °C: Val1 = 2.865, Val2 = 2.77 - (2.77 - 3.24) * 0.5 =
                ' 3.005, Val3 = 0.5, and the result is 2.935.
                Val1 = MIL3(3) - ((MIL3(3) - MIL4(3)) * Val2)
                Val2 = MIL3(4) - ((MIL3(4) - MIL4(4)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 0) / 5)

                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 5 Then
                ' Example at 7000 ft: 2.77 - (2.77 - 3.24) * 0.5 = 3.005.
                TakeoffFactor = MIL3(4) - ((MIL3(4) - MIL4(4)) * Val2)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = MIL3(4) - ((MIL3(4) - MIL4(4)) * Val2)
                Val2 = MIL3(5) - ((MIL3(5) - MIL4(5)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 10 Then
                ' Example at 7000 ft: 2.91 - (2.91 - 3.42) * 0.5 = 3.165.
                TakeoffFactor = MIL3(5) - ((MIL3(5) - MIL4(5)) * Val2)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = MIL3(5) - ((MIL3(5) - MIL4(5)) * Val2)
                Val2 = MIL3(6) - ((MIL3(6) - MIL4(6)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 15 Then
                ' Example at 7000 ft: 3.07 - (3.07 - 3.61) * 0.5 = 3.34.
                TakeoffFactor = MIL3(6) - ((MIL3(6) - MIL4(6)) * Val2)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = MIL3(6) - ((MIL3(6) - MIL4(6)) * Val2)
                Val2 = MIL3(7) - ((MIL3(7) - MIL4(7)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 20 Then
                ' Example at 7000 ft: 3.22 - (3.22 - 3.8) * 0.5 = 3.51.
                TakeoffFactor = MIL3(7) - ((MIL3(7) - MIL4(7)) * Val2)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = MIL3(7) - ((MIL3(7) - MIL4(7)) * Val2)
                Val2 = MIL3(8) - ((MIL3(8) - MIL4(8)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 25 Then
                ' Example at 7000 ft: 3.41 - (3.41 - 4.03) * 0.5 = 3.72.
                TakeoffFactor = MIL3(8) - ((MIL3(8) - MIL4(8)) * Val2)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = MIL3(8) - ((MIL3(8) - MIL4(8)) * Val2)
                Val2 = MIL3(9) - ((MIL3(9) - MIL4(9)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 30 Then
                ' Example at 7000 ft: 3.6 - (3.6 - 4.25) * 0.5 = 3.925.
                TakeoffFactor = MIL3(9) - ((MIL3(9) - MIL4(9)) * Val2)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = MIL3(9) - ((MIL3(9) - MIL4(9)) * Val2)
                Val2 = MIL3(10) - ((MIL3(10) - MIL4(10)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 35 Then
                ' Example at 7000 ft: 3.8 - (3.8 - 4.5) * 0.5 = 4.15.
                TakeoffFactor = MIL3(10) - ((MIL3(10) - MIL4(10)) * Val2)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = MIL3(10) - ((MIL3(10) - MIL4(10)) * Val2)
                Val2 = MIL3(11) - ((MIL3(11) - MIL4(11)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 40 Then
                ' Example at 7500 ft and 40 °C: 4.04 - (4.04 - 4.8) * 0.75 = 4.61.
                TakeoffFactor = MIL3(11) - ((MIL3(11) - MIL4(11)) * Val2)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = MIL3(11) - ((MIL3(11) - MIL4(11)) * Val2)
                Val2 = MIL3(12) - ((MIL3(12) - MIL4(12)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 45 Then
                ' Example at 7000 ft: 4.34 - (4.34 - 5.18) * 0.5 = 4.76.
                TakeoffFactor = MIL3(12) - ((MIL3(12) - MIL4(12)) * Val2)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = MIL3(12) - ((MIL3(12) - MIL4(12)) * Val2)
                Val2 = MIL3(13) - ((MIL3(13) - MIL4(13)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 50 Then
                ' Example at 7000 ft: 4.65 - (4.65 - 5.57) * 0.5 = 5.11.
                TakeoffFactor = MIL3(13) - ((MIL3(13) - MIL4(13)) * Val2)

            End If

        ElseIf PressureAlt = 8000 Then

            ' Exactly 8000 ft reads the MIL4 row alone.
            If TempCelcius = -40 Then
                ' -40 °C at exactly 8000 ft returns 2.64. The 6000 to 8000 band approaches this
                ' value as Val2 nears 1, and the 8000 to 10000 band starts from it.
                TakeoffFactor = MIL4(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                ' Example: -25 °C gives 0.5, and 2.64 - (2.64 - 2.96) * 0.5 = 2.80.
                TakeoffFactor = MIL4(0) - ((MIL4(0) - MIL4(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                TakeoffFactor = MIL4(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' Example: -7.5 °C gives 0.5, and 2.96 - (2.96 - 3.01) * 0.5 = 2.985.
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                TakeoffFactor = MIL4(1) - ((MIL4(1) - MIL4(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                TakeoffFactor = MIL4(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Example: -2.5 °C gives 0.5, and 3.01 - (3.01 - 3.09) * 0.5 = 3.05.
                TakeoffFactor = MIL4(2) - ((MIL4(2) - MIL4(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                TakeoffFactor = MIL4(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                ' Example: 2.5 °C gives 0.5, and 3.09 - (3.09 - 3.24) * 0.5 = 3.165.
                TakeoffFactor = MIL4(3) - ((MIL4(3) - MIL4(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL4(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                ' Example: 7.5 °C gives 0.5, and 3.24 - (3.24 - 3.42) * 0.5 = 3.33.
                TakeoffFactor = MIL4(4) - ((MIL4(4) - MIL4(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL4(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                ' Example: 12.5 °C gives 0.5, and 3.42 - (3.42 - 3.61) * 0.5 = 3.515.
                TakeoffFactor = MIL4(5) - ((MIL4(5) - MIL4(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL4(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)
                ' Example: 17.5 °C gives 0.5, and 3.61 - (3.61 - 3.8) * 0.5 = 3.705.
                TakeoffFactor = MIL4(6) - ((MIL4(6) - MIL4(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL4(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)
                ' Example: 22.5 °C gives 0.5, and 3.8 - (3.8 - 4.03) * 0.5 = 3.915.
                TakeoffFactor = MIL4(7) - ((MIL4(7) - MIL4(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL4(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                ' Example: 27.5 °C gives 0.5, and 4.03 - (4.03 - 4.25) * 0.5 = 4.14.
                TakeoffFactor = MIL4(8) - ((MIL4(8) - MIL4(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL4(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                ' Example: 32.5 °C gives 0.5, and 4.25 - (4.25 - 4.5) * 0.5 = 4.375.
                TakeoffFactor = MIL4(9) - ((MIL4(9) - MIL4(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL4(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                ' Example: 37.5 °C gives 0.5, and 4.5 - (4.5 - 4.8) * 0.5 = 4.65.
                TakeoffFactor = MIL4(10) - ((MIL4(10) - MIL4(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL4(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                ' Example: 42.5 °C gives 0.5, and 4.8 - (4.8 - 5.18) * 0.5 = 4.99.
                TakeoffFactor = MIL4(11) - ((MIL4(11) - MIL4(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL4(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                ' Example: 47.5 °C gives 0.5, and 5.18 - (5.18 - 5.57) * 0.5 = 5.375.
                TakeoffFactor = MIL4(12) - ((MIL4(12) - MIL4(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                ' 50 °C at exactly 8000 ft returns 5.57 before scaling.
                TakeoffFactor = MIL4(13)
            End If

        ElseIf PressureAlt > 8000 And PressureAlt < 10000 Then
            ' Fraction of the way from 8000 ft to 10000 ft. For example, 9000 gives 0.5 and 9999
            ' gives 0.9995. Exactly 10000 is excluded here and handled by the branch below.
            Val2 = Convert.ToDouble((PressureAlt - 8000) / 2000)

            If TempCelcius = -40 Then
                ' Example at 9000 ft: 2.64 - (2.64 - 3.1) * 0.5 = 2.87.
                TakeoffFactor = MIL4(0) - ((MIL4(0) - MIL5(0)) * Val2)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Example at 9000 ft and -25 °C: Val1 = 2.87, Val2 = 2.96 - (2.96 - 3.48) * 0.5 =
                ' 3.22, Val3 = 15 / 30 = 0.5, and the result is 3.045.
                Val1 = MIL4(0) - ((MIL4(0) - MIL5(0)) * Val2)
                Val2 = MIL4(1) - ((MIL4(1) - MIL5(1)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -40) / 30)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -10 Then
                ' Example at 9000 ft: 2.96 - (2.96 - 3.48) * 0.5 = 3.22.
                TakeoffFactor = MIL4(1) - ((MIL4(1) - MIL5(1)) * Val2)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = MIL4(1) - ((MIL4(1) - MIL5(1)) * Val2)
                Val2 = MIL4(2) - ((MIL4(2) - MIL5(2)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = -5 Then
                ' Example at 9000 ft: 3.01 - (3.01 - 3.53) * 0.5 = 3.27.
                TakeoffFactor = MIL4(2) - ((MIL4(2) - MIL5(2)) * Val2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = MIL4(2) - ((MIL4(2) - MIL5(2)) * Val2)
                Val2 = MIL4(3) - ((MIL4(3) - MIL5(3)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - -5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 0 Then
                ' Example at 9000 ft: 3.09 - (3.09 - 3.63) * 0.5 = 3.36.
                TakeoffFactor = MIL4(3) - ((MIL4(3) - MIL5(3)) * Val2)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = MIL4(3) - ((MIL4(3) - MIL5(3)) * Val2)
                Val2 = MIL4(4) - ((MIL4(4) - MIL5(4)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 0) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 5 Then
                ' Example at 9000 ft: 3.24 - (3.24 - 3.82) * 0.5 = 3.53.
                TakeoffFactor = MIL4(4) - ((MIL4(4) - MIL5(4)) * Val2)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = MIL4(4) - ((MIL4(4) - MIL5(4)) * Val2)
                Val2 = MIL4(5) - ((MIL4(5) - MIL5(5)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 5) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 10 Then
                ' Example at 9000 ft: 3.42 - (3.42 - 4.05) * 0.5 = 3.735.
                TakeoffFactor = MIL4(5) - ((MIL4(5) - MIL5(5)) * Val2)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = MIL4(5) - ((MIL4(5) - MIL5(5)) * Val2)
                Val2 = MIL4(6) - ((MIL4(6) - MIL5(6)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 10) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 15 Then
                ' Example at 9000 ft: 3.61 - (3.61 - 4.28) * 0.5 = 3.945.
                TakeoffFactor = MIL4(6) - ((MIL4(6) - MIL5(6)) * Val2)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = MIL4(6) - ((MIL4(6) - MIL5(6)) * Val2)
                Val2 = MIL4(7) - ((MIL4(7) - MIL5(7)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 15) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 20 Then
                ' Example at 9000 ft: 3.8 - (3.8 - 4.5) * 0.5 = 4.15.
                TakeoffFactor = MIL4(7) - ((MIL4(7) - MIL5(7)) * Val2)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = MIL4(7) - ((MIL4(7) - MIL5(7)) * Val2)
                Val2 = MIL4(8) - ((MIL4(8) - MIL5(8)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 20) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 25 Then
                ' Example at 9000 ft: 4.03 - (4.03 - 4.77) * 0.5 = 4.40.
                TakeoffFactor = MIL4(8) - ((MIL4(8) - MIL5(8)) * Val2)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = MIL4(8) - ((MIL4(8) - MIL5(8)) * Val2)
                Val2 = MIL4(9) - ((MIL4(9) - MIL5(9)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 25) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 30 Then
                ' Example at 9000 ft: 4.25 - (4.25 - 5.05) * 0.5 = 4.65.
                TakeoffFactor = MIL4(9) - ((MIL4(9) - MIL5(9)) * Val2)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = MIL4(9) - ((MIL4(9) - MIL5(9)) * Val2)
                Val2 = MIL4(10) - ((MIL4(10) - MIL5(10)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 30) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 35 Then
                ' Example at 9000 ft: 4.5 - (4.5 - 5.36) * 0.5 = 4.93.
                TakeoffFactor = MIL4(10) - ((MIL4(10) - MIL5(10)) * Val2)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = MIL4(10) - ((MIL4(10) - MIL5(10)) * Val2)
                Val2 = MIL4(11) - ((MIL4(11) - MIL5(11)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 35) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 40 Then
                ' Example at 9000 ft: 4.8 - (4.8 - 5.74) * 0.5 = 5.27.
                TakeoffFactor = MIL4(11) - ((MIL4(11) - MIL5(11)) * Val2)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = MIL4(11) - ((MIL4(11) - MIL5(11)) * Val2)
                Val2 = MIL4(12) - ((MIL4(12) - MIL5(12)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 40) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)

            ElseIf TempCelcius = 45 Then
                ' Example at 9500 ft, where Val2 = 0.75: 5.18 - (5.18 - 6.2) * 0.75 = 5.945.
                TakeoffFactor = MIL4(12) - ((MIL4(12) - MIL5(12)) * Val2)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                ' Example at 9000 ft and 47.5 °C: Val1 = 5.18 - (5.18 - 6.2) * 0.5 = 5.69, Val2 =
                ' 5.57 - (5.57 - 6.8) * 0.5 = 6.185, and with Val3 = 0.5 the result is 5.9375.
                Val1 = MIL4(12) - ((MIL4(12) - MIL5(12)) * Val2)
                Val2 = MIL4(13) - ((MIL4(13) - MIL5(13)) * Val2)
                Dim Val3 As Double = Convert.ToDouble((TempCelcius - 45) / 5)
                TakeoffFactor = Val1 - ((Val1 - Val2) * Val3)
            ElseIf TempCelcius = 50 Then
                ' Example at 8500 ft, where Val2 = 0.25: 5.57 - (5.57 - 6.8) * 0.25 = 5.8775.
                TakeoffFactor = MIL4(13) - ((MIL4(13) - MIL5(13)) * Val2)

            End If

        ElseIf PressureAlt = 10000 Then

            ' 10000 ft is the top grid line and reads MIL5 alone. Any altitude above it matches no
            ' branch, so the function returns 0.
            If TempCelcius = -40 Then
                ' -40 °C at exactly 10000 ft returns 3.1 before scaling.
                TakeoffFactor = MIL5(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' Example: -30 °C gives 10 / 30, about 0.3333, and 3.1 - (3.1 - 3.48) * 0.3333 is
                ' about 3.2267.
                Val1 = Convert.ToDouble((TempCelcius - -40) / 30)
                TakeoffFactor = MIL5(0) - ((MIL5(0) - MIL5(1)) * Val1)
            ElseIf TempCelcius = -10 Then
                ' -10 °C at 10000 ft returns 3.48, the value the 30-wide -40 to -10 step reaches
                ' at fraction 1.
                TakeoffFactor = MIL5(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                Val1 = Convert.ToDouble((TempCelcius - -10) / 5)
                ' Example: -7.5 °C gives 0.5, and 3.48 - (3.48 - 3.53) * 0.5 = 3.505.
                TakeoffFactor = MIL5(1) - ((MIL5(1) - MIL5(2)) * Val1)
            ElseIf TempCelcius = -5 Then
                TakeoffFactor = MIL5(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                Val1 = Convert.ToDouble((TempCelcius - -5) / 5)
                ' Example: -2.5 °C gives 0.5, and 3.53 - (3.53 - 3.63) * 0.5 = 3.58.
                TakeoffFactor = MIL5(2) - ((MIL5(2) - MIL5(3)) * Val1)
            ElseIf TempCelcius = 0 Then
                TakeoffFactor = MIL5(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                Val1 = Convert.ToDouble((TempCelcius - 0) / 5)
                ' Example: 2.5 °C gives 0.5, and 3.63 - (3.63 - 3.82) * 0.5 = 3.725.
                TakeoffFactor = MIL5(3) - ((MIL5(3) - MIL5(4)) * Val1)
            ElseIf TempCelcius = 5 Then
                TakeoffFactor = MIL5(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                Val1 = Convert.ToDouble((TempCelcius - 5) / 5)
                ' Example: 7.5 °C gives 0.5, and 3.82 - (3.82 - 4.05) * 0.5 = 3.935.
                TakeoffFactor = MIL5(4) - ((MIL5(4) - MIL5(5)) * Val1)
            ElseIf TempCelcius = 10 Then
                TakeoffFactor = MIL5(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                Val1 = Convert.ToDouble((TempCelcius - 10) / 5)
                ' Example: 12.5 °C gives 0.5, and 4.05 - (4.05 - 4.28) * 0.5 = 4.165.
                TakeoffFactor = MIL5(5) - ((MIL5(5) - MIL5(6)) * Val1)
            ElseIf TempCelcius = 15 Then
                TakeoffFactor = MIL5(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                Val1 = Convert.ToDouble((TempCelcius - 15) / 5)
                ' Example: 17.5 °C gives 0.5, and 4.28 - (4.28 - 4.5) * 0.5 = 4.39.
                TakeoffFactor = MIL5(6) - ((MIL5(6) - MIL5(7)) * Val1)
            ElseIf TempCelcius = 20 Then
                TakeoffFactor = MIL5(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                Val1 = Convert.ToDouble((TempCelcius - 20) / 5)
                ' Example: 22.5 °C gives 0.5, and 4.5 - (4.5 - 4.77) * 0.5 = 4.635.
                TakeoffFactor = MIL5(7) - ((MIL5(7) - MIL5(8)) * Val1)
            ElseIf TempCelcius = 25 Then
                TakeoffFactor = MIL5(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                Val1 = Convert.ToDouble((TempCelcius - 25) / 5)
                ' Example: 27.5 °C gives 0.5, and 4.77 - (4.77 - 5.05) * 0.5 = 4.91.
                TakeoffFactor = MIL5(8) - ((MIL5(8) - MIL5(9)) * Val1)
            ElseIf TempCelcius = 30 Then
                TakeoffFactor = MIL5(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                Val1 = Convert.ToDouble((TempCelcius - 30) / 5)
                ' Example: 32.5 °C gives 0.5, and 5.05 - (5.05 - 5.36) * 0.5 = 5.205.
                TakeoffFactor = MIL5(9) - ((MIL5(9) - MIL5(10)) * Val1)
            ElseIf TempCelcius = 35 Then
                TakeoffFactor = MIL5(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                Val1 = Convert.ToDouble((TempCelcius - 35) / 5)
                ' Example: 37.5 °C gives 0.5, and 5.36 - (5.36 - 5.74) * 0.5 = 5.55.
                TakeoffFactor = MIL5(10) - ((MIL5(10) - MIL5(11)) * Val1)
            ElseIf TempCelcius = 40 Then
                TakeoffFactor = MIL5(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                Val1 = Convert.ToDouble((TempCelcius - 40) / 5)
                ' Example: 42.5 °C gives 0.5, and 5.74 - (5.74 - 6.2) * 0.5 = 5.97.
                TakeoffFactor = MIL5(11) - ((MIL5(11) - MIL5(12)) * Val1)
            ElseIf TempCelcius = 45 Then
                TakeoffFactor = MIL5(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                Val1 = Convert.ToDouble((TempCelcius - 45) / 5)
                ' Example: 47.5 °C gives 0.5, and 6.2 - (6.2 - 6.8) * 0.5 = 6.5.
                TakeoffFactor = MIL5(12) - ((MIL5(12) - MIL5(13)) * Val1)
            ElseIf TempCelcius = 50 Then
                ' Top corner of the table: 10000 ft and 50 °C return 6.8 before scaling, the
                ' largest value in any row.
                TakeoffFactor = MIL5(13)
            End If
        End If

        ' The table result is multiplied by MilFactor on every path. For example, 2.02 with
        ' MilFactor 0.9 gives 1.818, and 1.0 leaves the table value unchanged. MilFactor is not
        ' range-checked: 0 gives 0 and a negative value flips the sign.
        If MilFactor = 1.0 Then
            ' TakeoffFactor is the function's own return variable, and there is no Return
            ' statement, so the last assignment to it is what the caller receives. This
            ' multiplication therefore replaces the unscaled table value with the scaled one.
            TakeoffFactor = TakeoffFactor * MilFactor
        Else
            ' Example: a table value of 3.04 with MilFactor 1.1 gives 3.344. Double arithmetic
            ' passes special values through: a NaN MilFactor gives NaN on every path, including
            ' the out-of-range paths whose table value is 0.
            TakeoffFactor = TakeoffFactor * MilFactor
        End If

    End Function

End Class
