Imports System.Math
Partial Public Class clsGE100
    ''' <summary>
    ''' Returns an afterburner fuel-use index from an eleven-row table: one row for each 5000 step
    ''' of CruiseAlt from 0 to 50000, each row holding fifteen values for gross weights 20 to 48
    ''' thousand in steps of 2. Between two table altitudes the value is interpolated linearly in
    ''' altitude, and between two table weights it is interpolated in weight. A weight or altitude
    ''' outside the table returns 0, not an error.
    ''' </summary>
    Public Function ABFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double

        ' GrossWeight stays an Integer, so the quotient is rounded back to a whole number, with
        ' halves going to the even neighbour. 20500 becomes 20, anything from 20501 to 21499
        ' becomes 21, 21500 becomes 22, 19500 becomes 20, 48500 becomes 48 and 49500 becomes 50.
        ' Every test below therefore sees whole thousands only.
        GrossWeight = GrossWeight / 1000    'convert to thousands

        ' Each array is one altitude row, indexed by weight: index i holds the value for weight 20
        ' + 2 * i, so index 0 is 20 and index 14 is 48. The rows serve these exact altitudes: m0
        ' at 0, m5 at 5000, m1 at 10000, m10 at 15000, m15 at 20000, m20 at 25000, m25 at 30000,
        ' m30 at 35000, m35 at 40000, m40 at 45000 and m45 at 50000. Each row is the upper edge of
        ' one band and the lower edge of the next.
        Dim m0(), m5(), m1(), m10(), m15(), m20(), m25(), m30(), m35(), m40(), m45() As Double
        ' Where it is used, k5 is the fraction of the way through the current 5000-wide altitude
        ' band, strictly between 0 and 1. k20 is the fraction of the way through the current
        ' 2-wide weight step. Because weights are whole thousands, the only weight strictly inside
        ' a step is its odd midpoint, so k20 is always 0.5 when it is set.
        Dim k5, k20 As Double

        ' This is the default result. Weights below 20 or above 48 after rounding match no weight
        ' branch, and a negative CruiseAlt or one above 50000 reaches the final Else. Both cases
        ' return this 0.
        ABFuelIndex = 0.0#

        ' An upper bound of 14 gives fifteen elements, 0 to 14, one for each weight from 20 to 48.
        ' The tables are local and rebuilt on every call, so changing a value affects only this
        ' method.
        ReDim m0(14), m5(14), m1(14), m10(14), m15(14), m20(14), m25(14), m30(14)
        ReDim m35(14), m40(14), m45(14)

        ' This is the row for altitude 0. It is all zeros, so the lowest band rises from 0 at
        ' altitude 0 to the m5 values at 5000. CruiseAlt = 0 itself never reads this row.
        m0(0) = 0.0#
        ' ReDim without Preserve already leaves every Double element at 0, so these m0 assignments
        ' restate that value rather than change it. They keep the altitude-0 row laid out like the
        ' others.
        m0(1) = 0.0#
        ' Index 2 is weight 24. Because this is 0, weight 24 at CruiseAlt 4000 gives 0 + (0.85 -
        ' 0) * 0.8 = 0.68.
        m0(2) = 0.0#
        m0(3) = 0.0#
        m0(4) = 0.0#
        m0(5) = 0.0#
        ' Index 6 is weight 32. With this 0, weight 32 at CruiseAlt 1000 gives 0 + (1.15 - 0) *
        ' 0.2 = 0.23.
        m0(6) = 0.0#
        m0(7) = 0.0#
        m0(8) = 0.0#
        ' Index 9 is weight 38. At CruiseAlt 2500 the lowest band gives 0 + (1.38 - 0) * 0.5 =
        ' 0.69.
        m0(9) = 0.0#
        m0(10) = 0.0#
        ' Index 11 is weight 42. At CruiseAlt 2500 the lowest band gives 1.5 * 0.5 = 0.75.
        m0(11) = 0.0#
        m0(12) = 0.0#
        m0(13) = 0.0#
        ' Index 14 is weight 48, the last element. At CruiseAlt 2500 the lowest band gives 1.78 *
        ' 0.5 = 0.89.
        m0(14) = 0.0#

        ' This row is used at exactly 5000. It is the upper edge of the 0 to 5000 band and the
        ' lower edge of the 5000 to 10000 band.
        m5(0) = 0.73
        ' Index 1 is weight 22. At CruiseAlt 6000, where k5 = 0.2, the 5000 to 10000 band gives
        ' 0.8 + (1.25 - 0.8) * 0.2 = 0.89.
        m5(1) = 0.8
        ' Index 2 is weight 24. At CruiseAlt 6000 the band above gives 0.85 + (1.4 - 0.85) * 0.2 =
        ' 0.96.
        m5(2) = 0.85
        ' Index 3 is weight 26. At CruiseAlt 6000 the band above gives 0.92 + (1.55 - 0.92) * 0.2
        ' = 1.046.
        m5(3) = 0.92
        ' Index 4 is weight 28. At CruiseAlt 6000 the band above gives 1.01 + (1.65 - 1.01) * 0.2
        ' = 1.138.
        m5(4) = 1.01
        ' Index 5 is weight 30. At CruiseAlt 6000 the band above gives 1.09 + (1.79 - 1.09) * 0.2
        ' = 1.23.
        m5(5) = 1.09
        ' Index 6 is weight 32. At CruiseAlt 6000 the band above gives 1.15 + (1.9 - 1.15) * 0.2 =
        ' 1.3.
        m5(6) = 1.15
        ' Index 7 is weight 34. At CruiseAlt 6000 the band above gives 1.21 + (2.01 - 1.21) * 0.2
        ' = 1.37.
        m5(7) = 1.21
        ' Index 8 is weight 36. At CruiseAlt 6000 the band above gives 1.3 + (2.15 - 1.3) * 0.2 =
        ' 1.47.
        m5(8) = 1.3
        ' Index 9 is weight 38. At CruiseAlt 6000 the band above gives 1.38 + (2.25 - 1.38) * 0.2
        ' = 1.554.
        m5(9) = 1.38
        ' Index 10 is weight 40. At CruiseAlt 6000 the band above gives 1.42 + (2.4 - 1.42) * 0.2
        ' = 1.616.
        m5(10) = 1.42
        ' Index 11 is weight 42. At CruiseAlt 6000 the band above gives 1.5 + (2.5 - 1.5) * 0.2 =
        ' 1.7.
        m5(11) = 1.5
        ' Index 12 is weight 44. At CruiseAlt 6000 the band above gives 1.6 + (2.62 - 1.6) * 0.2 =
        ' 1.804.
        m5(12) = 1.6
        ' Index 13 is weight 46. At CruiseAlt 6000 the band above gives 1.68 + (2.75 - 1.68) * 0.2
        ' = 1.894.
        m5(13) = 1.68
        ' Index 14 is weight 48. At CruiseAlt 6000 the band above gives 1.78 + (2.85 - 1.78) * 0.2
        ' = 1.994.
        m5(14) = 1.78

        ' This row is used at exactly 10000. It is the upper edge of the 5000 to 10000 band and
        ' the lower edge of the 10000 to 15000 band.
        m1(0) = 1.18
        ' Index 1 is weight 22. At CruiseAlt 11000, where k5 = 0.2, the 10000 to 15000 band gives
        ' 1.25 + (1.7 - 1.25) * 0.2 = 1.34.
        m1(1) = 1.25
        ' Index 2 is weight 24. At CruiseAlt 11000 the band above gives 1.4 + (1.9 - 1.4) * 0.2 =
        ' 1.5.
        m1(2) = 1.4
        ' Index 3 is weight 26. At CruiseAlt 11000 the band above gives 1.55 + (2.1 - 1.55) * 0.2
        ' = 1.66.
        m1(3) = 1.55
        ' Index 4 is weight 28. At CruiseAlt 11000 the band above gives 1.65 + (2.28 - 1.65) * 0.2
        ' = 1.776.
        m1(4) = 1.65
        ' Index 5 is weight 30. At CruiseAlt 11000 the band above gives 1.79 + (2.42 - 1.79) * 0.2
        ' = 1.916.
        m1(5) = 1.79
        ' Index 6 is weight 32. At CruiseAlt 11000 the band above gives 1.9 + (2.6 - 1.9) * 0.2 =
        ' 2.04.
        m1(6) = 1.9
        ' Index 7 is weight 34. At CruiseAlt 11000 the band above gives 2.01 + (2.78 - 2.01) * 0.2
        ' = 2.164.
        m1(7) = 2.01
        ' Index 8 is weight 36. At CruiseAlt 11000 the band above gives 2.15 + (2.95 - 2.15) * 0.2
        ' = 2.31.
        m1(8) = 2.15
        ' Index 9 is weight 38. At CruiseAlt 11000 the band above gives 2.25 + (3.1 - 2.25) * 0.2
        ' = 2.42.
        m1(9) = 2.25
        ' Index 10 is weight 40. At CruiseAlt 14000, where k5 = 0.8, the band above gives 2.4 +
        ' (3.3 - 2.4) * 0.8 = 3.12.
        m1(10) = 2.4
        ' Index 11 is weight 42. At CruiseAlt 11000 the band above gives 2.5 + (3.45 - 2.5) * 0.2
        ' = 2.69.
        m1(11) = 2.5
        ' Index 12 is weight 44. At CruiseAlt 11000 the band above gives 2.62 + (3.6 - 2.62) * 0.2
        ' = 2.816.
        m1(12) = 2.62
        ' Index 13 is weight 46. At CruiseAlt 11000 the band above gives 2.75 + (3.8 - 2.75) * 0.2
        ' = 2.96.
        m1(13) = 2.75
        ' Index 14 is weight 48. At CruiseAlt 11000 the band above gives 2.85 + (3.95 - 2.85) *
        ' 0.2 = 3.07.
        m1(14) = 2.85

        ' This row is used at exactly 15000, between the 10000 to 15000 and 15000 to 20000 bands.
        m10(0) = 1.58
        ' Index 1 is weight 22. At CruiseAlt 16000, where k5 = 0.2, the 15000 to 20000 band gives
        ' 1.7 + (2.2 - 1.7) * 0.2 = 1.8.
        m10(1) = 1.7
        ' Index 2 is weight 24. At CruiseAlt 16000 the band above gives 1.9 + (2.41 - 1.9) * 0.2 =
        ' 2.002.
        m10(2) = 1.9
        ' Index 3 is weight 26. At CruiseAlt 16000 the band above gives 2.1 + (2.64 - 2.1) * 0.2 =
        ' 2.208.
        m10(3) = 2.1
        ' Index 4 is weight 28. At CruiseAlt 16000 the band above gives 2.28 + (2.9 - 2.28) * 0.2
        ' = 2.404.
        m10(4) = 2.28
        ' Index 5 is weight 30. At CruiseAlt 16000 the band above gives 2.42 + (3.1 - 2.42) * 0.2
        ' = 2.556.
        m10(5) = 2.42
        ' Index 6 is weight 32. At CruiseAlt 16000 the band above gives 2.6 + (3.3 - 2.6) * 0.2 =
        ' 2.74.
        m10(6) = 2.6
        ' Index 7 is weight 34. At CruiseAlt 16000 the band above gives 2.78 + (3.5 - 2.78) * 0.2
        ' = 2.924.
        m10(7) = 2.78
        ' Index 8 is weight 36. At CruiseAlt 16000 the band above gives 2.95 + (3.7 - 2.95) * 0.2
        ' = 3.1.
        m10(8) = 2.95
        ' Index 9 is weight 38. At CruiseAlt 16000 the band above gives 3.1 + (3.95 - 3.1) * 0.2 =
        ' 3.27.
        m10(9) = 3.1
        ' Index 10 is weight 40. At CruiseAlt 16000 the band above gives 3.3 + (4.15 - 3.3) * 0.2
        ' = 3.47.
        m10(10) = 3.3
        ' Index 11 is weight 42. At CruiseAlt 16000 the band above gives 3.45 + (4.35 - 3.45) *
        ' 0.2 = 3.63.
        m10(11) = 3.45
        ' Index 12 is weight 44. At CruiseAlt 16000 the band above gives 3.6 + (4.6 - 3.6) * 0.2 =
        ' 3.8.
        m10(12) = 3.6
        ' Index 13 is weight 46. At CruiseAlt 16000 the band above gives 3.8 + (4.8 - 3.8) * 0.2 =
        ' 4.0.
        m10(13) = 3.8
        ' Index 14 is weight 48. At CruiseAlt 16000 the band above gives 3.95 + (5.0 - 3.95) * 0.2
        ' = 4.16.
        m10(14) = 3.95

        ' This row is used at exactly 20000, between the 15000 to 20000 and 20000 to 25000 bands.
        m15(0) = 2.0#
        ' Index 1 is weight 22. At CruiseAlt 21000, where k5 = 0.2, the 20000 to 25000 band gives
        ' 2.2 + (2.68 - 2.2) * 0.2 = 2.296.
        m15(1) = 2.2
        ' Index 2 is weight 24. At CruiseAlt 21000 the band above gives 2.41 + (2.95 - 2.41) * 0.2
        ' = 2.518.
        m15(2) = 2.41
        ' Index 3 is weight 26. At CruiseAlt 21000 the band above gives 2.64 + (3.22 - 2.64) * 0.2
        ' = 2.756.
        m15(3) = 2.64
        ' Index 4 is weight 28. At CruiseAlt 21000 the band above gives 2.9 + (3.5 - 2.9) * 0.2 =
        ' 3.02.
        m15(4) = 2.9
        ' Index 5 is weight 30. At CruiseAlt 21000 the band above gives 3.1 + (3.75 - 3.1) * 0.2 =
        ' 3.23.
        m15(5) = 3.1
        ' Index 6 is weight 32. At CruiseAlt 21000 the band above gives 3.3 + (4.0 - 3.3) * 0.2 =
        ' 3.44.
        m15(6) = 3.3
        ' Index 7 is weight 34. At CruiseAlt 21000 the band above gives 3.5 + (4.25 - 3.5) * 0.2 =
        ' 3.65.
        m15(7) = 3.5
        ' Index 8 is weight 36. At CruiseAlt 21000 the band above gives 3.7 + (4.5 - 3.7) * 0.2 =
        ' 3.86.
        m15(8) = 3.7
        ' Index 9 is weight 38. At CruiseAlt 21000 the band above gives 3.95 + (4.75 - 3.95) * 0.2
        ' = 4.11.
        m15(9) = 3.95
        ' Index 10 is weight 40. At CruiseAlt 21000 the band above gives 4.15 + (5.05 - 4.15) *
        ' 0.2 = 4.33.
        m15(10) = 4.15
        ' Index 11 is weight 42. At CruiseAlt 21000 the band above gives 4.35 + (5.3 - 4.35) * 0.2
        ' = 4.54.
        m15(11) = 4.35
        ' Index 12 is weight 44. At CruiseAlt 21000 the band above gives 4.6 + (5.6 - 4.6) * 0.2 =
        ' 4.8.
        m15(12) = 4.6
        ' Index 13 is weight 46. At CruiseAlt 21000 the band above gives 4.8 + (5.85 - 4.8) * 0.2
        ' = 5.01.
        m15(13) = 4.8
        ' Index 14 is weight 48. At CruiseAlt 24000, where k5 = 0.8, the band above gives 5.0 +
        ' (6.1 - 5.0) * 0.8 = 5.88.
        m15(14) = 5.0#

        ' This row is used at exactly 25000, between the 20000 to 25000 and 25000 to 30000 bands.
        m20(0) = 2.42
        ' Index 1 is weight 22. At CruiseAlt 26000, where k5 = 0.2, the 25000 to 30000 band gives
        ' 2.68 + (3.15 - 2.68) * 0.2 = 2.774.
        m20(1) = 2.68
        ' Index 2 is weight 24. At CruiseAlt 26000 the band above gives 2.95 + (3.45 - 2.95) * 0.2
        ' = 3.05.
        m20(2) = 2.95
        ' Index 3 is weight 26. At CruiseAlt 26000 the band above gives 3.22 + (3.8 - 3.22) * 0.2
        ' = 3.336.
        m20(3) = 3.22
        ' Index 4 is weight 28. At CruiseAlt 26000 the band above gives 3.5 + (4.1 - 3.5) * 0.2 =
        ' 3.62.
        m20(4) = 3.5
        ' Index 5 is weight 30. At CruiseAlt 26000 the band above gives 3.75 + (4.4 - 3.75) * 0.2
        ' = 3.88.
        m20(5) = 3.75
        ' Index 6 is weight 32. At CruiseAlt 26000 the band above gives 4.0 + (4.7 - 4.0) * 0.2 =
        ' 4.14.
        m20(6) = 4.0#
        ' Index 7 is weight 34. At CruiseAlt 26000 the band above gives 4.25 + (5.0 - 4.25) * 0.2
        ' = 4.4.
        m20(7) = 4.25
        ' Index 8 is weight 36. At CruiseAlt 26000 the band above gives 4.5 + (5.35 - 4.5) * 0.2 =
        ' 4.67.
        m20(8) = 4.5
        ' Index 9 is weight 38. At CruiseAlt 26000 the band above gives 4.75 + (5.65 - 4.75) * 0.2
        ' = 4.93.
        m20(9) = 4.75
        ' Index 10 is weight 40. At CruiseAlt 26000 the band above gives 5.05 + (6.0 - 5.05) * 0.2
        ' = 5.24.
        m20(10) = 5.05
        ' Index 11 is weight 42. At CruiseAlt 26000 the band above gives 5.3 + (6.3 - 5.3) * 0.2 =
        ' 5.5.
        m20(11) = 5.3
        ' Index 12 is weight 44. At CruiseAlt 26000 the band above gives 5.6 + (6.62 - 5.6) * 0.2
        ' = 5.804.
        m20(12) = 5.6
        ' Index 13 is weight 46. At CruiseAlt 26000 the band above gives 5.85 + (7.0 - 5.85) * 0.2
        ' = 6.08.
        m20(13) = 5.85
        ' Index 14 is weight 48. At CruiseAlt 26000 the band above gives 6.1 + (7.3 - 6.1) * 0.2 =
        ' 6.34.
        m20(14) = 6.1

        ' This row is used at exactly 30000, between the 25000 to 30000 and 30000 to 35000 bands.
        m25(0) = 2.85
        ' Index 1 is weight 22. At CruiseAlt 31000, where k5 = 0.2, the 30000 to 35000 band gives
        ' 3.15 + (3.63 - 3.15) * 0.2 = 3.246.
        m25(1) = 3.15
        ' Index 2 is weight 24. At CruiseAlt 31000 the band above gives 3.45 + (4.0 - 3.45) * 0.2
        ' = 3.56.
        m25(2) = 3.45
        ' Index 3 is weight 26. At CruiseAlt 31000 the band above gives 3.8 + (4.4 - 3.8) * 0.2 =
        ' 3.92.
        m25(3) = 3.8
        ' Index 4 is weight 28. At CruiseAlt 31000 the band above gives 4.1 + (4.75 - 4.1) * 0.2 =
        ' 4.23.
        m25(4) = 4.1
        ' Index 5 is weight 30. At CruiseAlt 31000 the band above gives 4.4 + (5.1 - 4.4) * 0.2 =
        ' 4.54.
        m25(5) = 4.4
        ' Index 6 is weight 32. At CruiseAlt 31000 the band above gives 4.7 + (5.45 - 4.7) * 0.2 =
        ' 4.85.
        m25(6) = 4.7
        ' Index 7 is weight 34. At CruiseAlt 31000 the band above gives 5.0 + (5.83 - 5.0) * 0.2 =
        ' 5.166.
        m25(7) = 5.0#
        ' Index 8 is weight 36. At CruiseAlt 31000 the band above gives 5.35 + (6.2 - 5.35) * 0.2
        ' = 5.52.
        m25(8) = 5.35
        ' Index 9 is weight 38. At CruiseAlt 31000 the band above gives 5.65 + (6.6 - 5.65) * 0.2
        ' = 5.84.
        m25(9) = 5.65
        ' Index 10 is weight 40. At CruiseAlt 31000 the band above gives 6.0 + (7.0 - 6.0) * 0.2 =
        ' 6.2.
        m25(10) = 6.0#
        ' Index 11 is weight 42. At CruiseAlt 31000 the band above gives 6.3 + (7.4 - 6.3) * 0.2 =
        ' 6.52.
        m25(11) = 6.3
        ' Index 12 is weight 44. At CruiseAlt 31000 the band above gives 6.62 + (7.8 - 6.62) * 0.2
        ' = 6.856.
        m25(12) = 6.62
        ' Index 13 is weight 46. At CruiseAlt 31000 the band above gives 7.0 + (8.25 - 7.0) * 0.2
        ' = 7.25.
        m25(13) = 7.0#
        ' Index 14 is weight 48. At CruiseAlt 31000 the band above gives 7.3 + (8.65 - 7.3) * 0.2
        ' = 7.57.
        m25(14) = 7.3

        ' This row is used at exactly 35000, between the 30000 to 35000 and 35000 to 40000 bands.
        m30(0) = 3.3
        ' Index 1 is weight 22. At CruiseAlt 36000, where k5 = 0.2, the 35000 to 40000 band gives
        ' 3.63 + (4.2 - 3.63) * 0.2 = 3.744.
        m30(1) = 3.63
        ' Index 2 is weight 24. At CruiseAlt 36000 the band above gives 4.0 + (4.61 - 4.0) * 0.2 =
        ' 4.122.
        m30(2) = 4.0#
        ' Index 3 is weight 26. At CruiseAlt 36000 the band above gives 4.4 + (5.1 - 4.4) * 0.2 =
        ' 4.54.
        m30(3) = 4.4
        ' Index 4 is weight 28. At CruiseAlt 36000 the band above gives 4.75 + (5.5 - 4.75) * 0.2
        ' = 4.9.
        m30(4) = 4.75
        ' Index 5 is weight 30. At CruiseAlt 36000 the band above gives 5.1 + (5.9 - 5.1) * 0.2 =
        ' 5.26.
        m30(5) = 5.1
        ' Index 6 is weight 32. At CruiseAlt 36000 the band above gives 5.45 + (6.4 - 5.45) * 0.2
        ' = 5.64.
        m30(6) = 5.45
        ' Index 7 is weight 34. At CruiseAlt 36000 the band above gives 5.83 + (6.82 - 5.83) * 0.2
        ' = 6.028.
        m30(7) = 5.83
        ' Index 8 is weight 36. At CruiseAlt 36000 the band above gives 6.2 + (7.3 - 6.2) * 0.2 =
        ' 6.42.
        m30(8) = 6.2
        ' Index 9 is weight 38. At CruiseAlt 36000 the band above gives 6.6 + (7.8 - 6.6) * 0.2 =
        ' 6.84.
        m30(9) = 6.6
        ' Index 10 is weight 40. At CruiseAlt 36000 the band above gives 7.0 + (8.3 - 7.0) * 0.2 =
        ' 7.26.
        m30(10) = 7.0#
        ' Index 11 is weight 42. At CruiseAlt 36000 the band above gives 7.4 + (8.9 - 7.4) * 0.2 =
        ' 7.7.
        m30(11) = 7.4
        ' Index 12 is weight 44. At CruiseAlt 36000 the band above gives 7.8 + (9.45 - 7.8) * 0.2
        ' = 8.13.
        m30(12) = 7.8
        ' Index 13 is weight 46. At CruiseAlt 36000 the band above gives 8.25 + (10.1 - 8.25) *
        ' 0.2 = 8.62.
        m30(13) = 8.25
        ' Index 14 is weight 48. At CruiseAlt 36000 the band above gives 8.65 + (10.8 - 8.65) *
        ' 0.2 = 9.08.
        m30(14) = 8.65

        ' This row is used at exactly 40000, between the 35000 to 40000 and 40000 to 45000 bands.
        m35(0) = 3.8
        ' Index 1 is weight 22. At CruiseAlt 41000, where k5 = 0.2, the 40000 to 45000 band gives
        ' 4.2 + (4.82 - 4.2) * 0.2 = 4.324.
        m35(1) = 4.2
        ' Index 2 is weight 24. At CruiseAlt 41000 the band above gives 4.61 + (5.3 - 4.61) * 0.2
        ' = 4.748.
        m35(2) = 4.61
        ' Index 3 is weight 26. At CruiseAlt 41000 the band above gives 5.1 + (5.85 - 5.1) * 0.2 =
        ' 5.25.
        m35(3) = 5.1
        ' Index 4 is weight 28. At CruiseAlt 41000 the band above gives 5.5 + (6.4 - 5.5) * 0.2 =
        ' 5.68.
        m35(4) = 5.5
        ' Index 5 is weight 30. At CruiseAlt 41000 the band above gives 5.9 + (6.95 - 5.9) * 0.2 =
        ' 6.11.
        m35(5) = 5.9
        ' Index 6 is weight 32. At CruiseAlt 41000 the band above gives 6.4 + (7.5 - 6.4) * 0.2 =
        ' 6.62.
        m35(6) = 6.4
        ' Index 7 is weight 34. At CruiseAlt 41000 the band above gives 6.82 + (8.15 - 6.82) * 0.2
        ' = 7.086.
        m35(7) = 6.82
        ' Index 8 is weight 36. At CruiseAlt 41000 the band above gives 7.3 + (8.85 - 7.3) * 0.2 =
        ' 7.61.
        m35(8) = 7.3
        ' Index 9 is weight 38. At CruiseAlt 41000 the band above gives 7.8 + (9.6 - 7.8) * 0.2 =
        ' 8.16.
        m35(9) = 7.8
        ' Index 10 is weight 40. At CruiseAlt 41000 the band above gives 8.3 + (10.5 - 8.3) * 0.2
        ' = 8.74.
        m35(10) = 8.3
        ' Index 11 is weight 42, where the row above turns flat. At CruiseAlt 41000 the band above
        ' gives 8.9 + (11.75 - 8.9) * 0.2 = 9.47.
        m35(11) = 8.9
        ' Index 12 is weight 44. At CruiseAlt 41000 the band above gives 9.45 + (11.75 - 9.45) *
        ' 0.2 = 9.91.
        m35(12) = 9.45
        ' Index 13 is weight 46. At CruiseAlt 41000 the band above gives 10.1 + (11.75 - 10.1) *
        ' 0.2 = 10.43.
        m35(13) = 10.1
        ' Index 14 is weight 48. With the row above flat at 11.75, the band above only rises by
        ' 0.95 here: at CruiseAlt 41000, 10.8 + 0.95 * 0.2 = 10.99.
        m35(14) = 10.8

        ' This row is used at exactly 45000, between the 40000 to 45000 and 45000 to 50000 bands.
        ' From index 11 (weight 42) onward it holds at 11.75.
        m40(0) = 4.38
        ' Index 1 is weight 22. At CruiseAlt 46000, where k5 = 0.2, the 45000 to 50000 band gives
        ' 4.82 + (5.55 - 4.82) * 0.2 = 4.966.
        m40(1) = 4.82
        ' Index 2 is weight 24. At CruiseAlt 46000 the band above gives 5.3 + (6.2 - 5.3) * 0.2 =
        ' 5.48.
        m40(2) = 5.3
        ' Index 3 is weight 26. At CruiseAlt 46000 the band above gives 5.85 + (6.9 - 5.85) * 0.2
        ' = 6.06.
        m40(3) = 5.85
        ' Index 4 is weight 28. At CruiseAlt 46000 the band above gives 6.4 + (7.65 - 6.4) * 0.2 =
        ' 6.65.
        m40(4) = 6.4
        ' Index 5 is weight 30. At CruiseAlt 46000 the band above gives 6.95 + (8.7 - 6.95) * 0.2
        ' = 7.3.
        m40(5) = 6.95
        ' Index 6 is weight 32. At CruiseAlt 46000 the band above gives 7.5 + (10.45 - 7.5) * 0.2
        ' = 8.09.
        m40(6) = 7.5
        ' Index 7 is weight 34. At CruiseAlt 46000 the band above gives 8.15 + (12.8 - 8.15) * 0.2
        ' = 9.08.
        m40(7) = 8.15
        ' Index 8 is weight 36. At CruiseAlt 46000 the band above gives 8.85 + (12.8 - 8.85) * 0.2
        ' = 9.64.
        m40(8) = 8.85
        ' Index 9 is weight 38. At CruiseAlt 46000 the band above gives 9.6 + (12.8 - 9.6) * 0.2 =
        ' 10.24.
        m40(9) = 9.6
        ' Index 10 is weight 40, the last value before the flat run. At CruiseAlt 46000 the band
        ' above gives 10.5 + (12.8 - 10.5) * 0.2 = 10.96.
        m40(10) = 10.5
        ' From here to index 14 every entry is 11.75. At 45000, weights 42 to 48 all return the
        ' same value, and a weight step inside this run interpolates between equal numbers.
        m40(11) = 11.75
        ' Index 12 is weight 44. Both rows are flat here, so at CruiseAlt 46000 each of weights
        ' 42, 44, 46 and 48 gives 11.75 + (12.8 - 11.75) * 0.2 = 11.96.
        m40(12) = 11.75
        ' Index 13 is weight 46. At CruiseAlt 49000, where k5 = 0.8, the band above gives 11.75 +
        ' (12.8 - 11.75) * 0.8 = 12.59.
        m40(13) = 11.75
        ' Index 14 is weight 48. The heavy-weight results of both bands that touch this row lean
        ' on this same 11.75.
        m40(14) = 11.75

        ' This row is used at exactly 50000, the highest altitude the method accepts, and as the
        ' upper edge of the 45000 to 50000 band. From index 7 (weight 34) onward it holds at 12.8.
        m45(0) = 4.98
        ' Index 1 is weight 22. At CruiseAlt 49000, where k5 = 0.8, the band below gives 4.82 +
        ' (5.55 - 4.82) * 0.8 = 5.404.
        m45(1) = 5.55
        ' Index 2 is weight 24. At CruiseAlt 49000 the band below gives 5.3 + (6.2 - 5.3) * 0.8 =
        ' 6.02.
        m45(2) = 6.2
        ' Index 3 is weight 26. At CruiseAlt 49000 the band below gives 5.85 + (6.9 - 5.85) * 0.8
        ' = 6.69.
        m45(3) = 6.9
        ' Index 4 is weight 28. At CruiseAlt 49000 the band below gives 6.4 + (7.65 - 6.4) * 0.8 =
        ' 7.4.
        m45(4) = 7.65
        ' Index 5 is weight 30. At CruiseAlt 49000 the band below gives 6.95 + (8.7 - 6.95) * 0.8
        ' = 8.35.
        m45(5) = 8.7
        ' Index 6 is weight 32, the last value before the flat run. At CruiseAlt 49000 the band
        ' below gives 7.5 + (10.45 - 7.5) * 0.8 = 9.86.
        m45(6) = 10.45
        ' From here to index 14 every entry is 12.8, so at 50000 every weight from 34 to 48
        ' returns 12.8.
        m45(7) = 12.8
        ' Index 8 is weight 36. At CruiseAlt 49000 the band below gives 8.85 + (12.8 - 8.85) * 0.8
        ' = 12.01.
        m45(8) = 12.8
        ' Index 9 is weight 38. At CruiseAlt 49000 the band below gives 9.6 + (12.8 - 9.6) * 0.8 =
        ' 12.16.
        m45(9) = 12.8
        ' Index 10 is weight 40. At CruiseAlt 49000 the band below gives 10.5 + (12.8 - 10.5) *
        ' 0.8 = 12.34.
        m45(10) = 12.8
        ' Index 11 is weight 42. At CruiseAlt 49000 each of weights 42, 44, 46 and 48 gives 11.75
        ' + (12.8 - 11.75) * 0.8 = 12.59, since both rows are flat from here.
        m45(11) = 12.8
        m45(12) = 12.8
        m45(13) = 12.8
        ' Index 14 is weight 48, the last element of the last row. Every weight-48 branch and
        ' every 46 to 48 step reads an index-14 value from some row.
        m45(14) = 12.8

        ' CruiseAlt exactly 0 returns 0 without examining the weight, so even a weight outside 20
        ' to 48 gives 0 here. This matches what the zero row would give.
        If CruiseAlt = 0 Then
            ' Assigning 0 again leaves the default unchanged. What this branch does is end the
            ' chain before any band test, so at altitude 0 neither GrossWeight nor any table row
            ' is read.
            ABFuelIndex = 0.0#
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' This is the band 0 < CruiseAlt < 5000, with k5 = CruiseAlt / 5000, e.g. 2500 gives
            ' 0.5 and 1000 gives 0.2. Since m0 is all zeros, every result in this band is a
            ' fraction of the m5 value: at 2500 and weight 30, 1.09 * 0.5 = 0.545.
            k5 = (CruiseAlt - 0) / (5000 - 0)

            ' Within each altitude block the weight tests run upward, and each step is split into
            ' an exact test and an open in-between test. So each whole weight from 20 to 48
            ' matches exactly one branch. An exact weight interpolates in altitude only, at index
            ' (weight - 20) / 2.
            If GrossWeight = 20 Then                                        '                       20
                ' This reduces to m5(0) * k5 because m0(0) is 0. At CruiseAlt 1000 that is 0.73 *
                ' 0.2 = 0.146.
                ABFuelIndex = m0(0) + ((m5(0) - m0(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' After rounding, only weight 21 reaches this step. Interpolate receives the step
                ' start 20 and width 2, then the weight. Next come the lower- and upper-altitude
                ' values at weight 20, then the same pair at weight 22, and last the altitude
                ' fraction k5. Every in-between line in the altitude bands passes its arguments in
                ' this order.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m0(0), m5(0), m0(1), m5(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 2500 this is 0.8 * 0.5 = 0.4.
                ABFuelIndex = m0(1) + ((m5(1) - m0(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ' Weight 23 is the only weight that reaches this step. The four table values
                ' passed are 0 and 0.8 at weight 22, then 0 and 0.85 at weight 24.
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m0(1), m5(1), m0(2), m5(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 1000, k5 = 0.2, so weight 24 gives 0.85 * 0.2 = 0.17.
                ABFuelIndex = m0(2) + ((m5(2) - m0(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ' Weight 25 passes 0, 0.85, 0 and 0.92. In this band the lower-altitude value at
                ' each weight is 0, because every m0 entry is 0.
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m0(2), m5(2), m0(3), m5(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' Weight 26 at CruiseAlt 2500 gives 0.92 * 0.5 = 0.46.
                ABFuelIndex = m0(3) + ((m5(3) - m0(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m0(3), m5(3), m0(4), m5(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' Weight 28 at CruiseAlt 4000, where k5 = 0.8, gives 1.01 * 0.8 = 0.808.
                ABFuelIndex = m0(4) + ((m5(4) - m0(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m0(4), m5(4), m0(5), m5(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' Weight 30 at CruiseAlt 4000 gives 1.09 * 0.8 = 0.872.
                ABFuelIndex = m0(5) + ((m5(5) - m0(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ' Weight 31 passes 0, 1.09, 0 and 1.15 with k5.
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m0(5), m5(5), m0(6), m5(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 4000, k5 = 0.8 and the result is 1.15 * 0.8 = 0.92.
                ABFuelIndex = m0(6) + ((m5(6) - m0(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m0(6), m5(6), m0(7), m5(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' Weight 34 at CruiseAlt 2500 gives 1.21 * 0.5 = 0.605.
                ABFuelIndex = m0(7) + ((m5(7) - m0(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m0(7), m5(7), m0(8), m5(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' Weight 36 at CruiseAlt 1000 gives 1.3 * 0.2 = 0.26.
                ABFuelIndex = m0(8) + ((m5(8) - m0(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m0(8), m5(8), m0(9), m5(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' Weight 38 at CruiseAlt 4000 gives 1.38 * 0.8 = 1.104.
                ABFuelIndex = m0(9) + ((m5(9) - m0(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ' Weight 39 passes 0, 1.38, 0 and 1.42 with k5.
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m0(9), m5(9), m0(10), m5(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 2500 this is 1.42 * 0.5 = 0.71.
                ABFuelIndex = m0(10) + ((m5(10) - m0(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m0(10), m5(10), m0(11), m5(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' Weight 42 at CruiseAlt 4000 gives 1.5 * 0.8 = 1.2.
                ABFuelIndex = m0(11) + ((m5(11) - m0(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m0(11), m5(11), m0(12), m5(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' Weight 44 at CruiseAlt 1000 gives 1.6 * 0.2 = 0.32.
                ABFuelIndex = m0(12) + ((m5(12) - m0(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m0(12), m5(12), m0(13), m5(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' Weight 46 at CruiseAlt 4000 gives 1.68 * 0.8 = 1.344.
                ABFuelIndex = m0(13) + ((m5(13) - m0(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ' This is the last weight step, between indexes 13 and 14, so Interpolate gets the
                ' m0 and m5 values at 46 and at 48.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m0(13), m5(13), m0(14), m5(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' This is the heaviest table weight. At CruiseAlt 1000 it gives 1.78 * 0.2 =
                ' 0.356. Weights of 49 and above fall through every test and keep the 0 set at the
                ' top.
                ABFuelIndex = m0(14) + ((m5(14) - m0(14)) * k5)
            End If

        ElseIf CruiseAlt = 5000 Then
            ' At exactly 5000 the result comes from row m5 alone, interpolated in weight only.
            ' This block is needed because the open bands on either side exclude 5000 itself.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 0.73. From below, CruiseAlt 4999 gives 0.73 * 0.9998 =
                ' 0.729854, and from above, 5001 gives 0.73 + 0.45 * 0.0002 = 0.73009, so the
                ' values on both sides meet here.
                ABFuelIndex = m5(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Only weight 21 reaches this, so k20 = (21 - 20) / 2 = 0.5.
                k20 = (GrossWeight - 20) / (22 - 20)
                ' This is written as a - (a - b) * k, which equals a + (b - a) * k. Here 0.73 -
                ' (0.73 - 0.8) * 0.5 = 0.765, midway between the values at 20 and 22.
                ABFuelIndex = m5(0) - ((m5(0) - m5(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m5(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ' The operands are Integers, but the / operator yields a Double, so (23 - 22) /
                ' (24 - 22) is 0.5, not 0.
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives 0.8 - (0.8 - 0.85) * 0.5 = 0.825.
                ABFuelIndex = m5(1) - ((m5(1) - m5(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m5(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (0.85 + 0.92) / 2 = 0.885.
                ABFuelIndex = m5(2) - ((m5(2) - m5(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m5(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (0.92 + 1.01) / 2 = 0.965.
                ABFuelIndex = m5(3) - ((m5(3) - m5(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m5(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (1.01 + 1.09) / 2 = 1.05.
                ABFuelIndex = m5(4) - ((m5(4) - m5(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' Weight 30 reads index 5, giving 1.09.
                ABFuelIndex = m5(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (1.09 + 1.15) / 2 = 1.12.
                ABFuelIndex = m5(5) - ((m5(5) - m5(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m5(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (1.15 + 1.21) / 2 = 1.18.
                ABFuelIndex = m5(6) - ((m5(6) - m5(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m5(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (1.21 + 1.3) / 2 = 1.255.
                ABFuelIndex = m5(7) - ((m5(7) - m5(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m5(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (1.3 + 1.38) / 2 = 1.34.
                ABFuelIndex = m5(8) - ((m5(8) - m5(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m5(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (1.38 + 1.42) / 2 = 1.4.
                ABFuelIndex = m5(9) - ((m5(9) - m5(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' Weight 40 reads index 10, giving 1.42.
                ABFuelIndex = m5(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (1.42 + 1.5) / 2 = 1.46.
                ABFuelIndex = m5(10) - ((m5(10) - m5(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m5(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (1.5 + 1.6) / 2 = 1.55.
                ABFuelIndex = m5(11) - ((m5(11) - m5(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m5(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (1.6 + 1.68) / 2 = 1.64.
                ABFuelIndex = m5(12) - ((m5(12) - m5(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m5(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' At weight 47 this is (1.68 + 1.78) / 2 = 1.73.
                ABFuelIndex = m5(13) - ((m5(13) - m5(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 1.78. Weights of 49 and above pass this test and keep the 0
                ' default.
                ABFuelIndex = m5(14)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            '5000<ALT<10,000
            k5 = (CruiseAlt - 5000) / (10000 - 5000)

            ' This is the band 5000 < CruiseAlt < 10000, with lower edge row m5, upper edge row m1
            ' and k5 = (CruiseAlt - 5000) / 5000. As CruiseAlt nears 5000 or 10000, the results
            ' here approach the exact-altitude blocks, so there is no jump at the band edges.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 6000, k5 = 0.2: 0.73 + (1.18 - 0.73) * 0.2 = 0.82.
                ABFuelIndex = m5(0) + ((m1(0) - m5(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' The arguments follow the same order as in the lowest band, with the m5/m1 pair
                ' at 20, the m5/m1 pair at 22, and then k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m5(0), m1(0), m5(1), m1(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 7500, k5 = 0.5: 0.8 + (1.25 - 0.8) * 0.5 = 1.025.
                ABFuelIndex = m5(1) + ((m1(1) - m5(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ' Weight 23 passes 0.8 and 1.25, the 5000 and 10000 values at weight 22, then 0.85
                ' and 1.4 at weight 24.
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m5(1), m1(1), m5(2), m1(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 7500: 0.85 + (1.4 - 0.85) * 0.5 = 1.125.
                ABFuelIndex = m5(2) + ((m1(2) - m5(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m5(2), m1(2), m5(3), m1(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 7500: 0.92 + (1.55 - 0.92) * 0.5 = 1.235.
                ABFuelIndex = m5(3) + ((m1(3) - m5(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m5(3), m1(3), m5(4), m1(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 7500: 1.01 + (1.65 - 1.01) * 0.5 = 1.33.
                ABFuelIndex = m5(4) + ((m1(4) - m5(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ' Weight 29 passes 1.01, 1.65, 1.09 and 1.79 with k5.
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m5(4), m1(4), m5(5), m1(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 7500: 1.09 + (1.79 - 1.09) * 0.5 = 1.44.
                ABFuelIndex = m5(5) + ((m1(5) - m5(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m5(5), m1(5), m5(6), m1(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 7500: 1.15 + (1.9 - 1.15) * 0.5 = 1.525.
                ABFuelIndex = m5(6) + ((m1(6) - m5(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m5(6), m1(6), m5(7), m1(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 7500: 1.21 + (2.01 - 1.21) * 0.5 = 1.61.
                ABFuelIndex = m5(7) + ((m1(7) - m5(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m5(7), m1(7), m5(8), m1(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 7500: 1.3 + (2.15 - 1.3) * 0.5 = 1.725.
                ABFuelIndex = m5(8) + ((m1(8) - m5(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m5(8), m1(8), m5(9), m1(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 7500: 1.38 + (2.25 - 1.38) * 0.5 = 1.815.
                ABFuelIndex = m5(9) + ((m1(9) - m5(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m5(9), m1(9), m5(10), m1(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 7500: 1.42 + (2.4 - 1.42) * 0.5 = 1.91.
                ABFuelIndex = m5(10) + ((m1(10) - m5(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m5(10), m1(10), m5(11), m1(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 7500: 1.5 + (2.5 - 1.5) * 0.5 = 2.0.
                ABFuelIndex = m5(11) + ((m1(11) - m5(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m5(11), m1(11), m5(12), m1(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 7500: 1.6 + (2.62 - 1.6) * 0.5 = 2.11.
                ABFuelIndex = m5(12) + ((m1(12) - m5(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m5(12), m1(12), m5(13), m1(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 7500: 1.68 + (2.75 - 1.68) * 0.5 = 2.215.
                ABFuelIndex = m5(13) + ((m1(13) - m5(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ' This is the last weight step, using the m5/m1 pairs at 46 and 48.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m5(13), m1(13), m5(14), m1(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 9000, k5 = 0.8: 1.78 + (2.85 - 1.78) * 0.8 = 2.636.
                ABFuelIndex = m5(14) + ((m1(14) - m5(14)) * k5)
            End If

        ElseIf CruiseAlt = 10000 Then
            ' At exactly 10000 the result uses row m1 only, interpolated in weight.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 1.18. CruiseAlt 9999 in the band below gives 0.73 + 0.45 *
                ' 0.9998 = 1.17991, so the two sides meet here.
                ABFuelIndex = m1(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: 1.18 - (1.18 - 1.25) * 0.5 = 1.215.
                ABFuelIndex = m1(0) - ((m1(0) - m1(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m1(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' At weight 23: (1.25 + 1.4) / 2 = 1.325.
                ABFuelIndex = m1(1) - ((m1(1) - m1(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m1(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (1.4 + 1.55) / 2 = 1.475.
                ABFuelIndex = m1(2) - ((m1(2) - m1(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m1(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (1.55 + 1.65) / 2 = 1.6.
                ABFuelIndex = m1(3) - ((m1(3) - m1(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m1(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (1.65 + 1.79) / 2 = 1.72.
                ABFuelIndex = m1(4) - ((m1(4) - m1(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' Weight 30 returns 1.79, the value the neighbouring bands approach from either
                ' side.
                ABFuelIndex = m1(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (1.79 + 1.9) / 2 = 1.845.
                ABFuelIndex = m1(5) - ((m1(5) - m1(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m1(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (1.9 + 2.01) / 2 = 1.955.
                ABFuelIndex = m1(6) - ((m1(6) - m1(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m1(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (2.01 + 2.15) / 2 = 2.08.
                ABFuelIndex = m1(7) - ((m1(7) - m1(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m1(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (2.15 + 2.25) / 2 = 2.2.
                ABFuelIndex = m1(8) - ((m1(8) - m1(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m1(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (2.25 + 2.4) / 2 = 2.325.
                ABFuelIndex = m1(9) - ((m1(9) - m1(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m1(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (2.4 + 2.5) / 2 = 2.45.
                ABFuelIndex = m1(10) - ((m1(10) - m1(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m1(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (2.5 + 2.62) / 2 = 2.56.
                ABFuelIndex = m1(11) - ((m1(11) - m1(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m1(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (2.62 + 2.75) / 2 = 2.685.
                ABFuelIndex = m1(12) - ((m1(12) - m1(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m1(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' At weight 47: (2.75 + 2.85) / 2 = 2.8.
                ABFuelIndex = m1(13) - ((m1(13) - m1(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 2.85. Weights of 49 and above keep 0.
                ABFuelIndex = m1(14)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            '10,000<ALT<15,000
            k5 = (CruiseAlt - 10000) / (15000 - 10000)

            ' This is the band 10000 < CruiseAlt < 15000, between rows m1 and m10, with k5 =
            ' (CruiseAlt - 10000) / 5000.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 12500: 1.18 + (1.58 - 1.18) * 0.5 = 1.38.
                ABFuelIndex = m1(0) + ((m10(0) - m1(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 gets the m1/m10 pairs at weights 20 and 22.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m1(0), m10(0), m1(1), m10(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 12500: 1.25 + (1.7 - 1.25) * 0.5 = 1.475.
                ABFuelIndex = m1(1) + ((m10(1) - m1(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ' Weight 23 passes 1.25, 1.7, 1.4 and 1.9 with k5.
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m1(1), m10(1), m1(2), m10(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 12500: 1.4 + (1.9 - 1.4) * 0.5 = 1.65.
                ABFuelIndex = m1(2) + ((m10(2) - m1(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m1(2), m10(2), m1(3), m10(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 12500: 1.55 + (2.1 - 1.55) * 0.5 = 1.825.
                ABFuelIndex = m1(3) + ((m10(3) - m1(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m1(3), m10(3), m1(4), m10(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 12500: 1.65 + (2.28 - 1.65) * 0.5 = 1.965.
                ABFuelIndex = m1(4) + ((m10(4) - m1(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m1(4), m10(4), m1(5), m10(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 12500: 1.79 + (2.42 - 1.79) * 0.5 = 2.105.
                ABFuelIndex = m1(5) + ((m10(5) - m1(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m1(5), m10(5), m1(6), m10(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 12500: 1.9 + (2.6 - 1.9) * 0.5 = 2.25.
                ABFuelIndex = m1(6) + ((m10(6) - m1(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m1(6), m10(6), m1(7), m10(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 12500: 2.01 + (2.78 - 2.01) * 0.5 = 2.395.
                ABFuelIndex = m1(7) + ((m10(7) - m1(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m1(7), m10(7), m1(8), m10(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 12500: 2.15 + (2.95 - 2.15) * 0.5 = 2.55.
                ABFuelIndex = m1(8) + ((m10(8) - m1(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m1(8), m10(8), m1(9), m10(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 12500: 2.25 + (3.1 - 2.25) * 0.5 = 2.675.
                ABFuelIndex = m1(9) + ((m10(9) - m1(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ' Weight 39 passes 2.25, 3.1, 2.4 and 3.3 with k5.
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m1(9), m10(9), m1(10), m10(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 11000, k5 = 0.2: 2.4 + (3.3 - 2.4) * 0.2 = 2.58.
                ABFuelIndex = m1(10) + ((m10(10) - m1(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m1(10), m10(10), m1(11), m10(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 12500: 2.5 + (3.45 - 2.5) * 0.5 = 2.975.
                ABFuelIndex = m1(11) + ((m10(11) - m1(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m1(11), m10(11), m1(12), m10(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 12500: 2.62 + (3.6 - 2.62) * 0.5 = 3.11.
                ABFuelIndex = m1(12) + ((m10(12) - m1(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m1(12), m10(12), m1(13), m10(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 12500: 2.75 + (3.8 - 2.75) * 0.5 = 3.275.
                ABFuelIndex = m1(13) + ((m10(13) - m1(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m1(13), m10(13), m1(14), m10(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 14000, k5 = 0.8: 2.85 + (3.95 - 2.85) * 0.8 = 3.73.
                ABFuelIndex = m1(14) + ((m10(14) - m1(14)) * k5)
            End If

        ElseIf CruiseAlt = 15000 Then
            ' At exactly 15000 the result uses row m10 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 1.58. CruiseAlt 14999 in the band below gives 1.18 + 0.4 *
                ' 0.9998 = 1.57992.
                ABFuelIndex = m10(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (1.58 + 1.7) / 2 = 1.64.
                ABFuelIndex = m10(0) - ((m10(0) - m10(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m10(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (1.7 + 1.9) / 2 = 1.8.
                ABFuelIndex = m10(1) - ((m10(1) - m10(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m10(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (1.9 + 2.1) / 2 = 2.0.
                ABFuelIndex = m10(2) - ((m10(2) - m10(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m10(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (2.1 + 2.28) / 2 = 2.19.
                ABFuelIndex = m10(3) - ((m10(3) - m10(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m10(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (2.28 + 2.42) / 2 = 2.35.
                ABFuelIndex = m10(4) - ((m10(4) - m10(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' Weight 30 returns 2.42.
                ABFuelIndex = m10(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (2.42 + 2.6) / 2 = 2.51.
                ABFuelIndex = m10(5) - ((m10(5) - m10(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m10(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (2.6 + 2.78) / 2 = 2.69.
                ABFuelIndex = m10(6) - ((m10(6) - m10(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m10(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (2.78 + 2.95) / 2 = 2.865.
                ABFuelIndex = m10(7) - ((m10(7) - m10(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m10(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (2.95 + 3.1) / 2 = 3.025.
                ABFuelIndex = m10(8) - ((m10(8) - m10(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m10(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' At weight 39: (3.1 + 3.3) / 2 = 3.2.
                ABFuelIndex = m10(9) - ((m10(9) - m10(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m10(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (3.3 + 3.45) / 2 = 3.375.
                ABFuelIndex = m10(10) - ((m10(10) - m10(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m10(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (3.45 + 3.6) / 2 = 3.525.
                ABFuelIndex = m10(11) - ((m10(11) - m10(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m10(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (3.6 + 3.8) / 2 = 3.7.
                ABFuelIndex = m10(12) - ((m10(12) - m10(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m10(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' Weight 47 gives (3.8 + 3.95) / 2 = 3.875.
                ABFuelIndex = m10(13) - ((m10(13) - m10(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 3.95.
                ABFuelIndex = m10(14)
            End If

        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            '15,000<ALT<20000
            k5 = (CruiseAlt - 15000) / (20000 - 15000)

            ' This is the band 15000 < CruiseAlt < 20000, between rows m10 and m15, with k5 =
            ' (CruiseAlt - 15000) / 5000.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 16000, k5 = 0.2: 1.58 + (2.0 - 1.58) * 0.2 = 1.664.
                ABFuelIndex = m10(0) + ((m15(0) - m10(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 1.58, 2.0, 1.7 and 2.2 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m10(0), m15(0), m10(1), m15(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 17500: 1.7 + (2.2 - 1.7) * 0.5 = 1.95.
                ABFuelIndex = m10(1) + ((m15(1) - m10(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m10(1), m15(1), m10(2), m15(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 17500: 1.9 + (2.41 - 1.9) * 0.5 = 2.155.
                ABFuelIndex = m10(2) + ((m15(2) - m10(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m10(2), m15(2), m10(3), m15(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 17500: 2.1 + (2.64 - 2.1) * 0.5 = 2.37.
                ABFuelIndex = m10(3) + ((m15(3) - m10(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m10(3), m15(3), m10(4), m15(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 17500: 2.28 + (2.9 - 2.28) * 0.5 = 2.59.
                ABFuelIndex = m10(4) + ((m15(4) - m10(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m10(4), m15(4), m10(5), m15(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 17500: 2.42 + (3.1 - 2.42) * 0.5 = 2.76.
                ABFuelIndex = m10(5) + ((m15(5) - m10(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m10(5), m15(5), m10(6), m15(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 17500: 2.6 + (3.3 - 2.6) * 0.5 = 2.95.
                ABFuelIndex = m10(6) + ((m15(6) - m10(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m10(6), m15(6), m10(7), m15(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 17500: 2.78 + (3.5 - 2.78) * 0.5 = 3.14.
                ABFuelIndex = m10(7) + ((m15(7) - m10(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m10(7), m15(7), m10(8), m15(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 17500: 2.95 + (3.7 - 2.95) * 0.5 = 3.325.
                ABFuelIndex = m10(8) + ((m15(8) - m10(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m10(8), m15(8), m10(9), m15(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 17500: 3.1 + (3.95 - 3.1) * 0.5 = 3.525.
                ABFuelIndex = m10(9) + ((m15(9) - m10(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m10(9), m15(9), m10(10), m15(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 17500: 3.3 + (4.15 - 3.3) * 0.5 = 3.725.
                ABFuelIndex = m10(10) + ((m15(10) - m10(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m10(10), m15(10), m10(11), m15(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 17500: 3.45 + (4.35 - 3.45) * 0.5 = 3.9.
                ABFuelIndex = m10(11) + ((m15(11) - m10(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m10(11), m15(11), m10(12), m15(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 17500: 3.6 + (4.6 - 3.6) * 0.5 = 4.1.
                ABFuelIndex = m10(12) + ((m15(12) - m10(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m10(12), m15(12), m10(13), m15(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 17500: 3.8 + (4.8 - 3.8) * 0.5 = 4.3.
                ABFuelIndex = m10(13) + ((m15(13) - m10(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ' Weight 47 passes 3.8, 4.8, 3.95 and 5.0 with k5.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m10(13), m15(13), m10(14), m15(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 19000, k5 = 0.8: 3.95 + (5.0 - 3.95) * 0.8 = 4.79.
                ABFuelIndex = m10(14) + ((m15(14) - m10(14)) * k5)
            End If

        ElseIf CruiseAlt = 20000 Then
            ' At exactly 20000 the result uses row m15 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 2.0. CruiseAlt 20001 in the band above gives 2.0 + 0.42 *
                ' 0.0002 = 2.000084, so the two sides meet here.
                ABFuelIndex = m15(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (2.0 + 2.2) / 2 = 2.1.
                ABFuelIndex = m15(0) - ((m15(0) - m15(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m15(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (2.2 + 2.41) / 2 = 2.305.
                ABFuelIndex = m15(1) - ((m15(1) - m15(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m15(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (2.41 + 2.64) / 2 = 2.525.
                ABFuelIndex = m15(2) - ((m15(2) - m15(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m15(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (2.64 + 2.9) / 2 = 2.77.
                ABFuelIndex = m15(3) - ((m15(3) - m15(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m15(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' At weight 29: (2.9 + 3.1) / 2 = 3.0.
                ABFuelIndex = m15(4) - ((m15(4) - m15(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' Weight 30 returns 3.1.
                ABFuelIndex = m15(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (3.1 + 3.3) / 2 = 3.2.
                ABFuelIndex = m15(5) - ((m15(5) - m15(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m15(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (3.3 + 3.5) / 2 = 3.4.
                ABFuelIndex = m15(6) - ((m15(6) - m15(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m15(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (3.5 + 3.7) / 2 = 3.6.
                ABFuelIndex = m15(7) - ((m15(7) - m15(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m15(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (3.7 + 3.95) / 2 = 3.825.
                ABFuelIndex = m15(8) - ((m15(8) - m15(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m15(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (3.95 + 4.15) / 2 = 4.05.
                ABFuelIndex = m15(9) - ((m15(9) - m15(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m15(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (4.15 + 4.35) / 2 = 4.25.
                ABFuelIndex = m15(10) - ((m15(10) - m15(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m15(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (4.35 + 4.6) / 2 = 4.475.
                ABFuelIndex = m15(11) - ((m15(11) - m15(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m15(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (4.6 + 4.8) / 2 = 4.7.
                ABFuelIndex = m15(12) - ((m15(12) - m15(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m15(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' Weight 47 gives (4.8 + 5.0) / 2 = 4.9.
                ABFuelIndex = m15(13) - ((m15(13) - m15(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 5.0.
                ABFuelIndex = m15(14)
            End If

        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then

            ' This is the band 20000 < CruiseAlt < 25000, between rows m15 and m20. At 22500 k5 is
            ' 0.5, and at 21000 it is 0.2.
            k5 = (CruiseAlt - 20000) / (25000 - 20000)

            ' The weight tests start only after k5 is set, so every branch here reads the same
            ' fraction. A weight that rounds below 20 or above 48 matches none of them and leaves
            ' 0.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 22500: 2.0 + (2.42 - 2.0) * 0.5 = 2.21.
                ABFuelIndex = m15(0) + ((m20(0) - m15(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 2.0, 2.42, 2.2 and 2.68 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m15(0), m20(0), m15(1), m20(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 22500: 2.2 + (2.68 - 2.2) * 0.5 = 2.44.
                ABFuelIndex = m15(1) + ((m20(1) - m15(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m15(1), m20(1), m15(2), m20(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 22500: 2.41 + (2.95 - 2.41) * 0.5 = 2.68.
                ABFuelIndex = m15(2) + ((m20(2) - m15(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m15(2), m20(2), m15(3), m20(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 22500: 2.64 + (3.22 - 2.64) * 0.5 = 2.93.
                ABFuelIndex = m15(3) + ((m20(3) - m15(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m15(3), m20(3), m15(4), m20(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 22500: 2.9 + (3.5 - 2.9) * 0.5 = 3.2.
                ABFuelIndex = m15(4) + ((m20(4) - m15(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m15(4), m20(4), m15(5), m20(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 22500: 3.1 + (3.75 - 3.1) * 0.5 = 3.425.
                ABFuelIndex = m15(5) + ((m20(5) - m15(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m15(5), m20(5), m15(6), m20(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 22500: 3.3 + (4.0 - 3.3) * 0.5 = 3.65.
                ABFuelIndex = m15(6) + ((m20(6) - m15(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m15(6), m20(6), m15(7), m20(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 22500: 3.5 + (4.25 - 3.5) * 0.5 = 3.875.
                ABFuelIndex = m15(7) + ((m20(7) - m15(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m15(7), m20(7), m15(8), m20(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 22500: 3.7 + (4.5 - 3.7) * 0.5 = 4.1.
                ABFuelIndex = m15(8) + ((m20(8) - m15(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m15(8), m20(8), m15(9), m20(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 22500: 3.95 + (4.75 - 3.95) * 0.5 = 4.35.
                ABFuelIndex = m15(9) + ((m20(9) - m15(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m15(9), m20(9), m15(10), m20(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 22500: 4.15 + (5.05 - 4.15) * 0.5 = 4.6.
                ABFuelIndex = m15(10) + ((m20(10) - m15(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m15(10), m20(10), m15(11), m20(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 22500: 4.35 + (5.3 - 4.35) * 0.5 = 4.825.
                ABFuelIndex = m15(11) + ((m20(11) - m15(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m15(11), m20(11), m15(12), m20(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 22500: 4.6 + (5.6 - 4.6) * 0.5 = 5.1.
                ABFuelIndex = m15(12) + ((m20(12) - m15(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m15(12), m20(12), m15(13), m20(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 22500: 4.8 + (5.85 - 4.8) * 0.5 = 5.325.
                ABFuelIndex = m15(13) + ((m20(13) - m15(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m15(13), m20(13), m15(14), m20(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 21000: 5.0 + (6.1 - 5.0) * 0.2 = 5.22.
                ABFuelIndex = m15(14) + ((m20(14) - m15(14)) * k5)
            End If

        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25000 the result uses row m20 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 2.42. CruiseAlt 24999 in the band below gives 2.0 + 0.42 *
                ' 0.9998 = 2.419916.
                ABFuelIndex = m20(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (2.42 + 2.68) / 2 = 2.55.
                ABFuelIndex = m20(0) - ((m20(0) - m20(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m20(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (2.68 + 2.95) / 2 = 2.815.
                ABFuelIndex = m20(1) - ((m20(1) - m20(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m20(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (2.95 + 3.22) / 2 = 3.085.
                ABFuelIndex = m20(2) - ((m20(2) - m20(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m20(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (3.22 + 3.5) / 2 = 3.36.
                ABFuelIndex = m20(3) - ((m20(3) - m20(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m20(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (3.5 + 3.75) / 2 = 3.625.
                ABFuelIndex = m20(4) - ((m20(4) - m20(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' Weight 30 returns 3.75.
                ABFuelIndex = m20(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (3.75 + 4.0) / 2 = 3.875.
                ABFuelIndex = m20(5) - ((m20(5) - m20(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m20(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' At weight 33: (4.0 + 4.25) / 2 = 4.125.
                ABFuelIndex = m20(6) - ((m20(6) - m20(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m20(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (4.25 + 4.5) / 2 = 4.375.
                ABFuelIndex = m20(7) - ((m20(7) - m20(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m20(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (4.5 + 4.75) / 2 = 4.625.
                ABFuelIndex = m20(8) - ((m20(8) - m20(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m20(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (4.75 + 5.05) / 2 = 4.9.
                ABFuelIndex = m20(9) - ((m20(9) - m20(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m20(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (5.05 + 5.3) / 2 = 5.175.
                ABFuelIndex = m20(10) - ((m20(10) - m20(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m20(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (5.3 + 5.6) / 2 = 5.45.
                ABFuelIndex = m20(11) - ((m20(11) - m20(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m20(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (5.6 + 5.85) / 2 = 5.725.
                ABFuelIndex = m20(12) - ((m20(12) - m20(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m20(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' Weight 47 gives (5.85 + 6.1) / 2 = 5.975.
                ABFuelIndex = m20(13) - ((m20(13) - m20(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 6.1.
                ABFuelIndex = m20(14)
            End If

        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            '25,000<ALT<30,000
            k5 = (CruiseAlt - 25000) / (30000 - 25000)

            ' This is the band 25000 < CruiseAlt < 30000, between rows m20 and m25, with k5 =
            ' (CruiseAlt - 25000) / 5000.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 26000, k5 = 0.2: 2.42 + (2.85 - 2.42) * 0.2 = 2.506.
                ABFuelIndex = m20(0) + ((m25(0) - m20(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 2.42, 2.85, 2.68 and 3.15 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m20(0), m25(0), m20(1), m25(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 27500: 2.68 + (3.15 - 2.68) * 0.5 = 2.915.
                ABFuelIndex = m20(1) + ((m25(1) - m20(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m20(1), m25(1), m20(2), m25(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 27500: 2.95 + (3.45 - 2.95) * 0.5 = 3.2.
                ABFuelIndex = m20(2) + ((m25(2) - m20(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m20(2), m25(2), m20(3), m25(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 27500: 3.22 + (3.8 - 3.22) * 0.5 = 3.51.
                ABFuelIndex = m20(3) + ((m25(3) - m20(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m20(3), m25(3), m20(4), m25(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 27500: 3.5 + (4.1 - 3.5) * 0.5 = 3.8.
                ABFuelIndex = m20(4) + ((m25(4) - m20(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m20(4), m25(4), m20(5), m25(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 27500: 3.75 + (4.4 - 3.75) * 0.5 = 4.075.
                ABFuelIndex = m20(5) + ((m25(5) - m20(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m20(5), m25(5), m20(6), m25(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 27500: 4.0 + (4.7 - 4.0) * 0.5 = 4.35.
                ABFuelIndex = m20(6) + ((m25(6) - m20(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m20(6), m25(6), m20(7), m25(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 27500: 4.25 + (5.0 - 4.25) * 0.5 = 4.625.
                ABFuelIndex = m20(7) + ((m25(7) - m20(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m20(7), m25(7), m20(8), m25(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 27500: 4.5 + (5.35 - 4.5) * 0.5 = 4.925.
                ABFuelIndex = m20(8) + ((m25(8) - m20(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m20(8), m25(8), m20(9), m25(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 27500: 4.75 + (5.65 - 4.75) * 0.5 = 5.2.
                ABFuelIndex = m20(9) + ((m25(9) - m20(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m20(9), m25(9), m20(10), m25(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 27500: 5.05 + (6.0 - 5.05) * 0.5 = 5.525.
                ABFuelIndex = m20(10) + ((m25(10) - m20(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m20(10), m25(10), m20(11), m25(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 27500: 5.3 + (6.3 - 5.3) * 0.5 = 5.8.
                ABFuelIndex = m20(11) + ((m25(11) - m20(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m20(11), m25(11), m20(12), m25(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 27500: 5.6 + (6.62 - 5.6) * 0.5 = 6.11.
                ABFuelIndex = m20(12) + ((m25(12) - m20(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m20(12), m25(12), m20(13), m25(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 27500: 5.85 + (7.0 - 5.85) * 0.5 = 6.425.
                ABFuelIndex = m20(13) + ((m25(13) - m20(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m20(13), m25(13), m20(14), m25(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 29000, k5 = 0.8: 6.1 + (7.3 - 6.1) * 0.8 = 7.06.
                ABFuelIndex = m20(14) + ((m25(14) - m20(14)) * k5)
            End If

        ElseIf CruiseAlt = 30000 Then

            ' At exactly 30000 the result uses row m25 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 2.85. CruiseAlt 29999 in the band below gives 2.42 + 0.43 *
                ' 0.9998 = 2.849914.
                ABFuelIndex = m25(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (2.85 + 3.15) / 2 = 3.0.
                ABFuelIndex = m25(0) - ((m25(0) - m25(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m25(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (3.15 + 3.45) / 2 = 3.3.
                ABFuelIndex = m25(1) - ((m25(1) - m25(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m25(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (3.45 + 3.8) / 2 = 3.625.
                ABFuelIndex = m25(2) - ((m25(2) - m25(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m25(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (3.8 + 4.1) / 2 = 3.95.
                ABFuelIndex = m25(3) - ((m25(3) - m25(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m25(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (4.1 + 4.4) / 2 = 4.25.
                ABFuelIndex = m25(4) - ((m25(4) - m25(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ABFuelIndex = m25(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (4.4 + 4.7) / 2 = 4.55.
                ABFuelIndex = m25(5) - ((m25(5) - m25(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m25(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (4.7 + 5.0) / 2 = 4.85.
                ABFuelIndex = m25(6) - ((m25(6) - m25(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m25(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (5.0 + 5.35) / 2 = 5.175.
                ABFuelIndex = m25(7) - ((m25(7) - m25(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m25(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (5.35 + 5.65) / 2 = 5.5.
                ABFuelIndex = m25(8) - ((m25(8) - m25(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m25(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (5.65 + 6.0) / 2 = 5.825.
                ABFuelIndex = m25(9) - ((m25(9) - m25(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m25(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (6.0 + 6.3) / 2 = 6.15.
                ABFuelIndex = m25(10) - ((m25(10) - m25(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m25(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (6.3 + 6.62) / 2 = 6.46.
                ABFuelIndex = m25(11) - ((m25(11) - m25(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m25(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' At weight 45: (6.62 + 7.0) / 2 = 6.81.
                ABFuelIndex = m25(12) - ((m25(12) - m25(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m25(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' Weight 47 gives (7.0 + 7.3) / 2 = 7.15.
                ABFuelIndex = m25(13) - ((m25(13) - m25(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 7.3.
                ABFuelIndex = m25(14)
            End If

        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            '30,000<ALT<35,000
            k5 = (CruiseAlt - 30000) / (35000 - 30000)

            ' This is the band 30000 < CruiseAlt < 35000, between rows m25 and m30, with k5 =
            ' (CruiseAlt - 30000) / 5000.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 32500: 2.85 + (3.3 - 2.85) * 0.5 = 3.075.
                ABFuelIndex = m25(0) + ((m30(0) - m25(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 2.85, 3.3, 3.15 and 3.63 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m25(0), m30(0), m25(1), m30(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 32500: 3.15 + (3.63 - 3.15) * 0.5 = 3.39.
                ABFuelIndex = m25(1) + ((m30(1) - m25(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m25(1), m30(1), m25(2), m30(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 32500: 3.45 + (4.0 - 3.45) * 0.5 = 3.725.
                ABFuelIndex = m25(2) + ((m30(2) - m25(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m25(2), m30(2), m25(3), m30(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 32500: 3.8 + (4.4 - 3.8) * 0.5 = 4.1.
                ABFuelIndex = m25(3) + ((m30(3) - m25(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m25(3), m30(3), m25(4), m30(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 32500: 4.1 + (4.75 - 4.1) * 0.5 = 4.425.
                ABFuelIndex = m25(4) + ((m30(4) - m25(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m25(4), m30(4), m25(5), m30(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 32500: 4.4 + (5.1 - 4.4) * 0.5 = 4.75.
                ABFuelIndex = m25(5) + ((m30(5) - m25(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m25(5), m30(5), m25(6), m30(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 32500: 4.7 + (5.45 - 4.7) * 0.5 = 5.075.
                ABFuelIndex = m25(6) + ((m30(6) - m25(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m25(6), m30(6), m25(7), m30(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 32500: 5.0 + (5.83 - 5.0) * 0.5 = 5.415.
                ABFuelIndex = m25(7) + ((m30(7) - m25(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m25(7), m30(7), m25(8), m30(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 32500: 5.35 + (6.2 - 5.35) * 0.5 = 5.775.
                ABFuelIndex = m25(8) + ((m30(8) - m25(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m25(8), m30(8), m25(9), m30(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 32500: 5.65 + (6.6 - 5.65) * 0.5 = 6.125.
                ABFuelIndex = m25(9) + ((m30(9) - m25(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m25(9), m30(9), m25(10), m30(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 34000, k5 = 0.8: 6.0 + (7.0 - 6.0) * 0.8 = 6.8.
                ABFuelIndex = m25(10) + ((m30(10) - m25(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m25(10), m30(10), m25(11), m30(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 32500: 6.3 + (7.4 - 6.3) * 0.5 = 6.85.
                ABFuelIndex = m25(11) + ((m30(11) - m25(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m25(11), m30(11), m25(12), m30(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 32500: 6.62 + (7.8 - 6.62) * 0.5 = 7.21.
                ABFuelIndex = m25(12) + ((m30(12) - m25(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m25(12), m30(12), m25(13), m30(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 32500: 7.0 + (8.25 - 7.0) * 0.5 = 7.625.
                ABFuelIndex = m25(13) + ((m30(13) - m25(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m25(13), m30(13), m25(14), m30(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 32500: 7.3 + (8.65 - 7.3) * 0.5 = 7.975.
                ABFuelIndex = m25(14) + ((m30(14) - m25(14)) * k5)
            End If

        ElseIf CruiseAlt = 35000 Then
            ' At exactly 35000 the result uses row m30 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 3.3. CruiseAlt 34999 in the band below gives 2.85 + 0.45 *
                ' 0.9998 = 3.29991.
                ABFuelIndex = m30(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (3.3 + 3.63) / 2 = 3.465.
                ABFuelIndex = m30(0) - ((m30(0) - m30(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m30(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (3.63 + 4.0) / 2 = 3.815.
                ABFuelIndex = m30(1) - ((m30(1) - m30(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m30(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (4.0 + 4.4) / 2 = 4.2.
                ABFuelIndex = m30(2) - ((m30(2) - m30(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m30(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (4.4 + 4.75) / 2 = 4.575.
                ABFuelIndex = m30(3) - ((m30(3) - m30(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m30(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (4.75 + 5.1) / 2 = 4.925.
                ABFuelIndex = m30(4) - ((m30(4) - m30(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ABFuelIndex = m30(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (5.1 + 5.45) / 2 = 5.275.
                ABFuelIndex = m30(5) - ((m30(5) - m30(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m30(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (5.45 + 5.83) / 2 = 5.64.
                ABFuelIndex = m30(6) - ((m30(6) - m30(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m30(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (5.83 + 6.2) / 2 = 6.015.
                ABFuelIndex = m30(7) - ((m30(7) - m30(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m30(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (6.2 + 6.6) / 2 = 6.4.
                ABFuelIndex = m30(8) - ((m30(8) - m30(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m30(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (6.6 + 7.0) / 2 = 6.8.
                ABFuelIndex = m30(9) - ((m30(9) - m30(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m30(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (7.0 + 7.4) / 2 = 7.2.
                ABFuelIndex = m30(10) - ((m30(10) - m30(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m30(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' At weight 43: (7.4 + 7.8) / 2 = 7.6.
                ABFuelIndex = m30(11) - ((m30(11) - m30(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m30(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (7.8 + 8.25) / 2 = 8.025.
                ABFuelIndex = m30(12) - ((m30(12) - m30(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m30(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' Weight 47 gives (8.25 + 8.65) / 2 = 8.45.
                ABFuelIndex = m30(13) - ((m30(13) - m30(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 8.65.
                ABFuelIndex = m30(14)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then

            ' This is the band 35000 < CruiseAlt < 40000, between rows m30 and m35, with k5 = 0.5
            ' at 37500.
            k5 = (CruiseAlt - 35000) / (40000 - 35000)

            ' Every weight test here follows the k5 assignment above. A weight that rounds to 49
            ' or more, such as an input of 49600 becoming 50, matches none of them and leaves 0.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 36000, k5 = 0.2: 3.3 + (3.8 - 3.3) * 0.2 = 3.4.
                ABFuelIndex = m30(0) + ((m35(0) - m30(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 3.3, 3.8, 3.63 and 4.2 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m30(0), m35(0), m30(1), m35(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 37500: 3.63 + (4.2 - 3.63) * 0.5 = 3.915.
                ABFuelIndex = m30(1) + ((m35(1) - m30(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m30(1), m35(1), m30(2), m35(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 37500: 4.0 + (4.61 - 4.0) * 0.5 = 4.305.
                ABFuelIndex = m30(2) + ((m35(2) - m30(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m30(2), m35(2), m30(3), m35(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 37500: 4.4 + (5.1 - 4.4) * 0.5 = 4.75.
                ABFuelIndex = m30(3) + ((m35(3) - m30(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m30(3), m35(3), m30(4), m35(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 37500: 4.75 + (5.5 - 4.75) * 0.5 = 5.125.
                ABFuelIndex = m30(4) + ((m35(4) - m30(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m30(4), m35(4), m30(5), m35(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 37500: 5.1 + (5.9 - 5.1) * 0.5 = 5.5.
                ABFuelIndex = m30(5) + ((m35(5) - m30(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m30(5), m35(5), m30(6), m35(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 37500: 5.45 + (6.4 - 5.45) * 0.5 = 5.925.
                ABFuelIndex = m30(6) + ((m35(6) - m30(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m30(6), m35(6), m30(7), m35(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 37500: 5.83 + (6.82 - 5.83) * 0.5 = 6.325.
                ABFuelIndex = m30(7) + ((m35(7) - m30(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m30(7), m35(7), m30(8), m35(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 37500: 6.2 + (7.3 - 6.2) * 0.5 = 6.75.
                ABFuelIndex = m30(8) + ((m35(8) - m30(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m30(8), m35(8), m30(9), m35(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 37500: 6.6 + (7.8 - 6.6) * 0.5 = 7.2.
                ABFuelIndex = m30(9) + ((m35(9) - m30(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m30(9), m35(9), m30(10), m35(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 37500: 7.0 + (8.3 - 7.0) * 0.5 = 7.65.
                ABFuelIndex = m30(10) + ((m35(10) - m30(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m30(10), m35(10), m30(11), m35(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 37500: 7.4 + (8.9 - 7.4) * 0.5 = 8.15.
                ABFuelIndex = m30(11) + ((m35(11) - m30(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m30(11), m35(11), m30(12), m35(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 37500: 7.8 + (9.45 - 7.8) * 0.5 = 8.625.
                ABFuelIndex = m30(12) + ((m35(12) - m30(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m30(12), m35(12), m30(13), m35(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 37500: 8.25 + (10.1 - 8.25) * 0.5 = 9.175.
                ABFuelIndex = m30(13) + ((m35(13) - m30(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ' Weight 47 passes 8.25, 10.1, 8.65 and 10.8 with k5.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m30(13), m35(13), m30(14), m35(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 39000, k5 = 0.8: 8.65 + (10.8 - 8.65) * 0.8 = 10.37.
                ABFuelIndex = m30(14) + ((m35(14) - m30(14)) * k5)
            End If

        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40000 the result uses row m35 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 3.8. CruiseAlt 39999 in the band below gives 3.3 + 0.5 *
                ' 0.9998 = 3.7999.
                ABFuelIndex = m35(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (3.8 + 4.2) / 2 = 4.0.
                ABFuelIndex = m35(0) - ((m35(0) - m35(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m35(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (4.2 + 4.61) / 2 = 4.405.
                ABFuelIndex = m35(1) - ((m35(1) - m35(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m35(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (4.61 + 5.1) / 2 = 4.855.
                ABFuelIndex = m35(2) - ((m35(2) - m35(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m35(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (5.1 + 5.5) / 2 = 5.3.
                ABFuelIndex = m35(3) - ((m35(3) - m35(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m35(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (5.5 + 5.9) / 2 = 5.7.
                ABFuelIndex = m35(4) - ((m35(4) - m35(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ABFuelIndex = m35(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (5.9 + 6.4) / 2 = 6.15.
                ABFuelIndex = m35(5) - ((m35(5) - m35(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m35(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (6.4 + 6.82) / 2 = 6.61.
                ABFuelIndex = m35(6) - ((m35(6) - m35(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m35(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (6.82 + 7.3) / 2 = 7.06.
                ABFuelIndex = m35(7) - ((m35(7) - m35(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m35(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (7.3 + 7.8) / 2 = 7.55.
                ABFuelIndex = m35(8) - ((m35(8) - m35(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m35(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (7.8 + 8.3) / 2 = 8.05.
                ABFuelIndex = m35(9) - ((m35(9) - m35(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m35(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' Weight 41 gives (8.3 + 8.9) / 2 = 8.6.
                ABFuelIndex = m35(10) - ((m35(10) - m35(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m35(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Weight 43 gives (8.9 + 9.45) / 2 = 9.175.
                ABFuelIndex = m35(11) - ((m35(11) - m35(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m35(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ' Weight 45 gives (9.45 + 10.1) / 2 = 9.775.
                ABFuelIndex = m35(12) - ((m35(12) - m35(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m35(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ' At weight 47: (10.1 + 10.8) / 2 = 10.45.
                ABFuelIndex = m35(13) - ((m35(13) - m35(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 10.8.
                ABFuelIndex = m35(14)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            '40,000<ALT<45,000
            k5 = (CruiseAlt - 40000) / (45000 - 40000)

            ' This is the band 40000 < CruiseAlt < 45000, between rows m35 and m40. The upper row
            ' is flat at 11.75 from weight 42, so for heavy weights the result climbs toward that
            ' same value whatever the weight.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 42500: 3.8 + (4.38 - 3.8) * 0.5 = 4.09.
                ABFuelIndex = m35(0) + ((m40(0) - m35(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 3.8, 4.38, 4.2 and 4.82 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m35(0), m40(0), m35(1), m40(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 42500: 4.2 + (4.82 - 4.2) * 0.5 = 4.51.
                ABFuelIndex = m35(1) + ((m40(1) - m35(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m35(1), m40(1), m35(2), m40(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 42500: 4.61 + (5.3 - 4.61) * 0.5 = 4.955.
                ABFuelIndex = m35(2) + ((m40(2) - m35(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m35(2), m40(2), m35(3), m40(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 42500: 5.1 + (5.85 - 5.1) * 0.5 = 5.475.
                ABFuelIndex = m35(3) + ((m40(3) - m35(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m35(3), m40(3), m35(4), m40(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 42500: 5.5 + (6.4 - 5.5) * 0.5 = 5.95.
                ABFuelIndex = m35(4) + ((m40(4) - m35(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m35(4), m40(4), m35(5), m40(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 42500: 5.9 + (6.95 - 5.9) * 0.5 = 6.425.
                ABFuelIndex = m35(5) + ((m40(5) - m35(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m35(5), m40(5), m35(6), m40(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 42500: 6.4 + (7.5 - 6.4) * 0.5 = 6.95.
                ABFuelIndex = m35(6) + ((m40(6) - m35(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m35(6), m40(6), m35(7), m40(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 42500: 6.82 + (8.15 - 6.82) * 0.5 = 7.485.
                ABFuelIndex = m35(7) + ((m40(7) - m35(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m35(7), m40(7), m35(8), m40(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 42500: 7.3 + (8.85 - 7.3) * 0.5 = 8.075.
                ABFuelIndex = m35(8) + ((m40(8) - m35(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m35(8), m40(8), m35(9), m40(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 42500: 7.8 + (9.6 - 7.8) * 0.5 = 8.7.
                ABFuelIndex = m35(9) + ((m40(9) - m35(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m35(9), m40(9), m35(10), m40(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 42500: 8.3 + (10.5 - 8.3) * 0.5 = 9.4.
                ABFuelIndex = m35(10) + ((m40(10) - m35(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ' Weight 41 gets the m35/m40 pairs at 40 and 42. The upper-row value at 42 is
                ' already the flat 11.75.
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m35(10), m40(10), m35(11), m40(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 42500: 8.9 + (11.75 - 8.9) * 0.5 = 10.325.
                ABFuelIndex = m35(11) + ((m40(11) - m35(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ' Weight 43 passes 8.9, 11.75, 9.45 and 11.75 with k5. Both upper-altitude values
                ' are the flat 11.75.
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m35(11), m40(11), m35(12), m40(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ' At CruiseAlt 42500: 9.45 + (11.75 - 9.45) * 0.5 = 10.6.
                ABFuelIndex = m35(12) + ((m40(12) - m35(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m35(12), m40(12), m35(13), m40(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ' At CruiseAlt 42500: 10.1 + (11.75 - 10.1) * 0.5 = 10.925.
                ABFuelIndex = m35(13) + ((m40(13) - m35(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m35(13), m40(13), m35(14), m40(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 42500: 10.8 + (11.75 - 10.8) * 0.5 = 11.275.
                ABFuelIndex = m35(14) + ((m40(14) - m35(14)) * k5)
            End If

        ElseIf CruiseAlt = 45000 Then
            ' At exactly 45000 the result uses row m40 only.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 4.38. CruiseAlt 44999 in the band below gives 3.8 + 0.58 *
                ' 0.9998 = 4.379884.
                ABFuelIndex = m40(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (4.38 + 4.82) / 2 = 4.6.
                ABFuelIndex = m40(0) - ((m40(0) - m40(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m40(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (4.82 + 5.3) / 2 = 5.06.
                ABFuelIndex = m40(1) - ((m40(1) - m40(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m40(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (5.3 + 5.85) / 2 = 5.575.
                ABFuelIndex = m40(2) - ((m40(2) - m40(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m40(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (5.85 + 6.4) / 2 = 6.125.
                ABFuelIndex = m40(3) - ((m40(3) - m40(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m40(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (6.4 + 6.95) / 2 = 6.675.
                ABFuelIndex = m40(4) - ((m40(4) - m40(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ABFuelIndex = m40(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (6.95 + 7.5) / 2 = 7.225.
                ABFuelIndex = m40(5) - ((m40(5) - m40(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m40(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' Weight 33 gives (7.5 + 8.15) / 2 = 7.825.
                ABFuelIndex = m40(6) - ((m40(6) - m40(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m40(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weight 35 gives (8.15 + 8.85) / 2 = 8.5.
                ABFuelIndex = m40(7) - ((m40(7) - m40(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m40(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ' Weight 37 gives (8.85 + 9.6) / 2 = 9.225.
                ABFuelIndex = m40(8) - ((m40(8) - m40(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m40(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ' Weight 39 gives (9.6 + 10.5) / 2 = 10.05.
                ABFuelIndex = m40(9) - ((m40(9) - m40(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m40(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ' At weight 41: (10.5 + 11.75) / 2 = 11.125.
                ABFuelIndex = m40(10) - ((m40(10) - m40(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m40(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ' Both ends of this step are 11.75, so k20 has no effect. The same holds for
                ' weights 45 and 47.
                ABFuelIndex = m40(11) - ((m40(11) - m40(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m40(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ABFuelIndex = m40(12) - ((m40(12) - m40(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m40(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ABFuelIndex = m40(13) - ((m40(13) - m40(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 11.75, the same as weights 42 to 46.
                ABFuelIndex = m40(14)
            End If

        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            '45,000<ALT<50,000
            k5 = (CruiseAlt - 45000) / (50000 - 45000)

            ' This is the last band, 45000 < CruiseAlt < 50000, between rows m40 and m45, with k5
            ' = (CruiseAlt - 45000) / 5000.
            If GrossWeight = 20 Then                                        '                       20
                ' At CruiseAlt 46000, k5 = 0.2: 4.38 + (4.98 - 4.38) * 0.2 = 4.5.
                ABFuelIndex = m40(0) + ((m45(0) - m40(0)) * k5)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                ' Weight 21 passes 4.38, 4.98, 4.82 and 5.55 with k5.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, m40(0), m45(0), m40(1), m45(1), k5)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ' At CruiseAlt 47500: 4.82 + (5.55 - 4.82) * 0.5 = 5.185.
                ABFuelIndex = m40(1) + ((m45(1) - m40(1)) * k5)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                ABFuelIndex = Interpolate(22, 2, GrossWeight, m40(1), m45(1), m40(2), m45(2), k5)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ' At CruiseAlt 47500: 5.3 + (6.2 - 5.3) * 0.5 = 5.75.
                ABFuelIndex = m40(2) + ((m45(2) - m40(2)) * k5)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                ABFuelIndex = Interpolate(24, 2, GrossWeight, m40(2), m45(2), m40(3), m45(3), k5)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ' At CruiseAlt 47500: 5.85 + (6.9 - 5.85) * 0.5 = 6.375.
                ABFuelIndex = m40(3) + ((m45(3) - m40(3)) * k5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                ABFuelIndex = Interpolate(26, 2, GrossWeight, m40(3), m45(3), m40(4), m45(4), k5)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ' At CruiseAlt 47500: 6.4 + (7.65 - 6.4) * 0.5 = 7.025.
                ABFuelIndex = m40(4) + ((m45(4) - m40(4)) * k5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                ABFuelIndex = Interpolate(28, 2, GrossWeight, m40(4), m45(4), m40(5), m45(5), k5)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ' At CruiseAlt 47500: 6.95 + (8.7 - 6.95) * 0.5 = 7.825.
                ABFuelIndex = m40(5) + ((m45(5) - m40(5)) * k5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                ABFuelIndex = Interpolate(30, 2, GrossWeight, m40(5), m45(5), m40(6), m45(6), k5)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ' At CruiseAlt 47500: 7.5 + (10.45 - 7.5) * 0.5 = 8.975.
                ABFuelIndex = m40(6) + ((m45(6) - m40(6)) * k5)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                ' Weight 33 gets the m40/m45 pairs at 32 and 34. The upper-row value at 34 is the
                ' first of the flat 12.8 run.
                ABFuelIndex = Interpolate(32, 2, GrossWeight, m40(6), m45(6), m40(7), m45(7), k5)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ' At CruiseAlt 47500: 8.15 + (12.8 - 8.15) * 0.5 = 10.475.
                ABFuelIndex = m40(7) + ((m45(7) - m40(7)) * k5)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                ABFuelIndex = Interpolate(34, 2, GrossWeight, m40(7), m45(7), m40(8), m45(8), k5)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ' At CruiseAlt 47500: 8.85 + (12.8 - 8.85) * 0.5 = 10.825.
                ABFuelIndex = m40(8) + ((m45(8) - m40(8)) * k5)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                ABFuelIndex = Interpolate(36, 2, GrossWeight, m40(8), m45(8), m40(9), m45(9), k5)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ' At CruiseAlt 47500: 9.6 + (12.8 - 9.6) * 0.5 = 11.2.
                ABFuelIndex = m40(9) + ((m45(9) - m40(9)) * k5)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                ABFuelIndex = Interpolate(38, 2, GrossWeight, m40(9), m45(9), m40(10), m45(10), k5)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ' At CruiseAlt 47500: 10.5 + (12.8 - 10.5) * 0.5 = 11.65.
                ABFuelIndex = m40(10) + ((m45(10) - m40(10)) * k5)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                ABFuelIndex = Interpolate(40, 2, GrossWeight, m40(10), m45(10), m40(11), m45(11), k5)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ' At CruiseAlt 47500, weight 42 gives 11.75 + (12.8 - 11.75) * 0.5 = 12.275, the
                ' same as weights 44, 46 and 48, since both rows are flat from weight 42.
                ABFuelIndex = m40(11) + ((m45(11) - m40(11)) * k5)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                ' Weight 43 passes 11.75, 12.8, 11.75 and 12.8, so the same pair of values sits at
                ' both ends of the weight step.
                ABFuelIndex = Interpolate(42, 2, GrossWeight, m40(11), m45(11), m40(12), m45(12), k5)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m40(12) + ((m45(12) - m40(12)) * k5)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                ABFuelIndex = Interpolate(44, 2, GrossWeight, m40(12), m45(12), m40(13), m45(13), k5)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m40(13) + ((m45(13) - m40(13)) * k5)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                ABFuelIndex = Interpolate(46, 2, GrossWeight, m40(13), m45(13), m40(14), m45(14), k5)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' At CruiseAlt 47500: 11.75 + (12.8 - 11.75) * 0.5 = 12.275.
                ABFuelIndex = m40(14) + ((m45(14) - m40(14)) * k5)
            End If

        ElseIf CruiseAlt = 50000 Then
            ' At exactly 50000 the result uses row m45 only. This is the last altitude accepted;
            ' 50001 and above reach the final Else.
            If GrossWeight = 20 Then                                        '                       20
                ' Weight 20 returns 4.98. CruiseAlt 49999 in the band below gives 4.38 + 0.6 *
                ' 0.9998 = 4.97988.
                ABFuelIndex = m45(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then               '               20      <GW<22      22
                k20 = (GrossWeight - 20) / (22 - 20)
                ' At weight 21: (4.98 + 5.55) / 2 = 5.265.
                ABFuelIndex = m45(0) - ((m45(0) - m45(1)) * k20)
            ElseIf GrossWeight = 22 Then                                    '                       22
                ABFuelIndex = m45(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then               '               22      <GW<24      24
                k20 = (GrossWeight - 22) / (24 - 22)
                ' Weight 23 gives (5.55 + 6.2) / 2 = 5.875.
                ABFuelIndex = m45(1) - ((m45(1) - m45(2)) * k20)
            ElseIf GrossWeight = 24 Then                                    '                       24
                ABFuelIndex = m45(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then               '               24      <GW<26      26
                k20 = (GrossWeight - 24) / (26 - 24)
                ' Weight 25 gives (6.2 + 6.9) / 2 = 6.55.
                ABFuelIndex = m45(2) - ((m45(2) - m45(3)) * k20)
            ElseIf GrossWeight = 26 Then                                    '                       26
                ABFuelIndex = m45(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then               '               26      <GW<28      28
                k20 = (GrossWeight - 26) / (28 - 26)
                ' Weight 27 gives (6.9 + 7.65) / 2 = 7.275.
                ABFuelIndex = m45(3) - ((m45(3) - m45(4)) * k20)
            ElseIf GrossWeight = 28 Then                                    '                       28
                ABFuelIndex = m45(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then               '               28      <GW<30      30
                k20 = (GrossWeight - 28) / (30 - 28)
                ' Weight 29 gives (7.65 + 8.7) / 2 = 8.175.
                ABFuelIndex = m45(4) - ((m45(4) - m45(5)) * k20)
            ElseIf GrossWeight = 30 Then                                    '                       30
                ABFuelIndex = m45(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then               '               30      <GW<32      32
                k20 = (GrossWeight - 30) / (32 - 30)
                ' Weight 31 gives (8.7 + 10.45) / 2 = 9.575.
                ABFuelIndex = m45(5) - ((m45(5) - m45(6)) * k20)
            ElseIf GrossWeight = 32 Then                                    '                       32
                ABFuelIndex = m45(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then               '               32      <GW<34      34
                k20 = (GrossWeight - 32) / (34 - 32)
                ' At weight 33: (10.45 + 12.8) / 2 = 11.625.
                ABFuelIndex = m45(6) - ((m45(6) - m45(7)) * k20)
            ElseIf GrossWeight = 34 Then                                    '                       34
                ABFuelIndex = m45(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then               '               34      <GW<36      36
                k20 = (GrossWeight - 34) / (36 - 34)
                ' Weights 35 to 47 fall inside the flat run and all give 12.8.
                ABFuelIndex = m45(7) - ((m45(7) - m45(8)) * k20)
            ElseIf GrossWeight = 36 Then                                    '                       36
                ABFuelIndex = m45(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then               '               36      <GW<38      38
                k20 = (GrossWeight - 36) / (38 - 36)
                ABFuelIndex = m45(8) - ((m45(8) - m45(9)) * k20)
            ElseIf GrossWeight = 38 Then                                    '                       38
                ABFuelIndex = m45(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then               '               38      <GW<40      40
                k20 = (GrossWeight - 38) / (40 - 38)
                ABFuelIndex = m45(9) - ((m45(9) - m45(10)) * k20)
            ElseIf GrossWeight = 40 Then                                    '                       40
                ABFuelIndex = m45(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then               '               40      <GW<42      42
                k20 = (GrossWeight - 40) / (42 - 40)
                ABFuelIndex = m45(10) - ((m45(10) - m45(11)) * k20)
            ElseIf GrossWeight = 42 Then                                    '                       42
                ABFuelIndex = m45(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then               '               42      <GW<44      44
                k20 = (GrossWeight - 42) / (44 - 42)
                ABFuelIndex = m45(11) - ((m45(11) - m45(12)) * k20)
            ElseIf GrossWeight = 44 Then                                    '                       44
                ABFuelIndex = m45(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then               '               44      <GW<46      46
                k20 = (GrossWeight - 44) / (46 - 44)
                ABFuelIndex = m45(12) - ((m45(12) - m45(13)) * k20)
            ElseIf GrossWeight = 46 Then                                    '                       46
                ABFuelIndex = m45(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then               '               46      <GW<48      48
                k20 = (GrossWeight - 46) / (48 - 46)
                ABFuelIndex = m45(13) - ((m45(13) - m45(14)) * k20)
            ElseIf GrossWeight = 48 Then                                    '                       48
                ' Weight 48 returns 12.8, the same as every weight from 34 up.
                ABFuelIndex = m45(14)
            End If

        Else
            ' This covers a negative altitude or one above 50000. It returns 0 with no error, the
            ' same value returned at altitude 0 or for a weight outside 20 to 48.
            ABFuelIndex = 0.0#
        End If

    End Function

End Class
