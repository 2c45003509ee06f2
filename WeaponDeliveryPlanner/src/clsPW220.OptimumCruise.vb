' Estimates an optimum cruise value and an optimum Mach number from a drag index, and for the
' cruise value, a gross weight. OptCruise reads five fixed tables, one for each drag index of 0,
' 100, 200, 300 and 400, each sampled at seven gross weights. It blends linearly between the two
' bracketing drag tables and then between the two bracketing weights, and rounds the result to the
' nearest 100. GetOptMach interpolates a Mach number linearly between five fixed breakpoints at
' the same drag indexes and rounds it to two decimals. The two functions share no state and can be
' called in any order; inputs outside the tabulated ranges give 0.
Partial Public Class clsPW220

    ''' <summary>
    ''' Returns a bilinear interpolation of the tables below, with DragIndex covering 0 to 400 and
    ''' GrossWeight covering 16,000 to 40,000 in pounds. The tables are rebuilt on every call. If
    ''' DragIndex or the scaled weight falls outside these ranges, no branch matches, Result keeps
    ''' its default of 0, and the function returns 0 rather than raising an error.
    ''' </summary>
    Public Function OptCruise(ByVal DragIndex As Double, ByVal GrossWeight As Double) As Double
        ' Scales pounds to thousands so the weight can be compared directly with the table rows
        ' 16, 20, 24 … 40. For example, 18,000 becomes 18.
        GrossWeight = GrossWeight / 1000
        ' In VB, (6) is the upper bound, so each array holds seven entries, indexes 0 to 6, one
        ' per weight row.
        Dim IAS0Array(6) As Integer
        Dim IAS100Array(6) As Integer
        Dim IAS200Array(6) As Integer
        Dim IAS300Array(6) As Integer
        Dim IAS400Array(6) As Integer


        ' Fraction of the way from the lower bracketing weight row to the next one, from 0 to 1
        ' across each 4,000 lb step.
        Dim Fract As Double
        ' Fraction of the way from the lower bracketing drag table to the next one, from 0 to 1
        ' across each 100-unit drag band.
        Dim PerDragIndex As Double
        ' FrontInterIAS holds the drag-blended value at the lower weight row; BackInterIAS holds
        ' it at the higher row.
        Dim FrontInterIAS As Double
        Dim BackInterIAS As Double
        ' Stays 0 when no range branch below matches, so that 0 is what out-of-range inputs
        ' return.
        Dim Result As Double
        Dim RoundTo As Integer


        '4,000 lb intervals from 16 to 40
        IAS0Array(0) = 49300
        ' Index i corresponds to a weight of 16 + 4·i thousand pounds; for example, index 3 is
        ' 28,000 lb. Within each array, the values fall as the weight rises.
        IAS0Array(1) = 44500
        IAS0Array(2) = 40900
        IAS0Array(3) = 37600
        IAS0Array(4) = 34900
        IAS0Array(5) = 32300
        IAS0Array(6) = 30400

        ' Table for DragIndex 100, with the same weight rows as the drag-0 table.
        IAS100Array(0) = 48900
        IAS100Array(1) = 44100
        IAS100Array(2) = 40500
        IAS100Array(3) = 37200
        IAS100Array(4) = 34500
        IAS100Array(5) = 31900
        IAS100Array(6) = 30000

        ' Table for DragIndex 200.
        IAS200Array(0) = 45000
        IAS200Array(1) = 40500
        IAS200Array(2) = 36800
        IAS200Array(3) = 33500
        IAS200Array(4) = 30800
        IAS200Array(5) = 28000
        IAS200Array(6) = 25500

        ' Table for DragIndex 300.
        IAS300Array(0) = 42000
        IAS300Array(1) = 38500
        IAS300Array(2) = 34900
        IAS300Array(3) = 31700
        IAS300Array(4) = 27300
        IAS300Array(5) = 26000
        IAS300Array(6) = 24500

        ' Table for DragIndex 400, the highest drag covered; a larger drag index falls through
        ' every branch.
        IAS400Array(0) = 40000
        IAS400Array(1) = 36500
        IAS400Array(2) = 33200
        IAS400Array(3) = 30200
        IAS400Array(4) = 27400
        IAS400Array(5) = 24800
        IAS400Array(6) = 22000

        ' Exact table drag: only the weight needs interpolating. Each weight chain alternates an
        ' exact-row test with the open interval up to the next row. Together they cover every
        ' weight from 16 to 40, and anything outside matches nothing.
        If DragIndex = 0 Then
            If GrossWeight = 16 Then
                Result = IAS0Array(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' Example: at 18 thousand, Fract = (18 − 16) / 4 = 0.5, so Result = 49300 − (49300
                ' − 44500) · 0.5 = 46900.
                Fract = (GrossWeight - 16) / 4
                Result = IAS0Array(0) - (IAS0Array(0) - IAS0Array(1)) * Fract
            ElseIf GrossWeight = 20 Then
                Result = IAS0Array(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Fract = (GrossWeight - 20) / 4
                Result = IAS0Array(1) - (IAS0Array(1) - IAS0Array(2)) * Fract
            ElseIf GrossWeight = 24 Then
                Result = IAS0Array(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Fract = (GrossWeight - 24) / 4
                Result = IAS0Array(2) - (IAS0Array(2) - IAS0Array(3)) * Fract
            ElseIf GrossWeight = 28 Then
                Result = IAS0Array(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Fract = (GrossWeight - 28) / 4
                Result = IAS0Array(3) - (IAS0Array(3) - IAS0Array(4)) * Fract
            ElseIf GrossWeight = 32 Then
                Result = IAS0Array(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Fract = (GrossWeight - 32) / 4
                Result = IAS0Array(4) - (IAS0Array(4) - IAS0Array(5)) * Fract
            ElseIf GrossWeight = 36 Then
                Result = IAS0Array(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Fract = (GrossWeight - 36) / 4
                Result = IAS0Array(5) - (IAS0Array(5) - IAS0Array(6)) * Fract
            ElseIf GrossWeight = 40 Then
                Result = IAS0Array(6)
            End If
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' For example, DragIndex 50 gives 0.5. Subtracting 0 gives this band the same form as
            ' the other bands, whose lower bound is not zero.
            PerDragIndex = (DragIndex - 0) / 100
            If GrossWeight = 16 Then
                ' At an exact weight row there is nothing to interpolate across weight, so only
                ' the drag blend is applied. With DragIndex 50, this gives 49300 − 400 · 0.5 =
                ' 49100.
                Result = (IAS0Array(0) - (IAS0Array(0) - IAS100Array(0)) * (PerDragIndex))
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' Blends drag at the lower weight row (Front) and at the higher weight row (Back);
                ' these two become the endpoints of the weight interpolation.
                FrontInterIAS = IAS0Array(0) - (IAS0Array(0) - IAS100Array(0)) * (PerDragIndex)
                BackInterIAS = IAS0Array(1) - (IAS0Array(1) - IAS100Array(1)) * (PerDragIndex)
                Fract = (GrossWeight - 16) / 4
                ' Worked case with DragIndex 50 and weight 18: Front = 49100, Back = 44500 − 400 ·
                ' 0.5 = 44300, Fract = 0.5, so Result = 49100 − 4800 · 0.5 = 46700.
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 20 Then
                Result = (IAS0Array(1) - (IAS0Array(1) - IAS100Array(1)) * (PerDragIndex))
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                FrontInterIAS = IAS0Array(1) - (IAS0Array(1) - IAS100Array(1)) * (PerDragIndex)
                BackInterIAS = IAS0Array(2) - (IAS0Array(2) - IAS100Array(2)) * (PerDragIndex)
                Fract = (GrossWeight - 20) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 24 Then
                Result = (IAS0Array(2) - (IAS0Array(2) - IAS100Array(2)) * (PerDragIndex))
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                FrontInterIAS = IAS0Array(2) - (IAS0Array(2) - IAS100Array(2)) * (PerDragIndex)
                BackInterIAS = IAS0Array(3) - (IAS0Array(3) - IAS100Array(3)) * (PerDragIndex)
                Fract = (GrossWeight - 24) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 28 Then
                Result = (IAS0Array(3) - (IAS0Array(3) - IAS100Array(3)) * (PerDragIndex))
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                FrontInterIAS = IAS0Array(3) - (IAS0Array(3) - IAS100Array(3)) * (PerDragIndex)
                BackInterIAS = IAS0Array(4) - (IAS0Array(4) - IAS100Array(4)) * (PerDragIndex)
                Fract = (GrossWeight - 28) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 32 Then
                Result = (IAS0Array(4) - (IAS0Array(4) - IAS100Array(4)) * (PerDragIndex))
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                FrontInterIAS = IAS0Array(4) - (IAS0Array(4) - IAS100Array(4)) * (PerDragIndex)
                BackInterIAS = IAS0Array(5) - (IAS0Array(5) - IAS100Array(5)) * (PerDragIndex)
                Fract = (GrossWeight - 32) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 36 Then
                Result = (IAS0Array(5) - (IAS0Array(5) - IAS100Array(5)) * (PerDragIndex))
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                FrontInterIAS = IAS0Array(5) - (IAS0Array(5) - IAS100Array(5)) * (PerDragIndex)
                BackInterIAS = IAS0Array(6) - (IAS0Array(6) - IAS100Array(6)) * (PerDragIndex)
                Fract = (GrossWeight - 36) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 40 Then
                Result = (IAS0Array(6) - (IAS0Array(6) - IAS100Array(6)) * (PerDragIndex))
            End If

        ElseIf DragIndex = 100 Then
            If GrossWeight = 16 Then
                Result = IAS100Array(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Fract = (GrossWeight - 16) / 4
                Result = IAS100Array(0) - (IAS100Array(0) - IAS100Array(1)) * Fract
            ElseIf GrossWeight = 20 Then
                Result = IAS100Array(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Fract = (GrossWeight - 20) / 4
                Result = IAS100Array(1) - (IAS100Array(1) - IAS100Array(2)) * Fract
            ElseIf GrossWeight = 24 Then
                Result = IAS100Array(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Fract = (GrossWeight - 24) / 4
                Result = IAS100Array(2) - (IAS100Array(2) - IAS100Array(3)) * Fract
            ElseIf GrossWeight = 28 Then
                Result = IAS100Array(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Fract = (GrossWeight - 28) / 4
                Result = IAS100Array(3) - (IAS100Array(3) - IAS100Array(4)) * Fract
            ElseIf GrossWeight = 32 Then
                Result = IAS100Array(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Fract = (GrossWeight - 32) / 4
                Result = IAS100Array(4) - (IAS100Array(4) - IAS100Array(5)) * Fract
            ElseIf GrossWeight = 36 Then
                Result = IAS100Array(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Fract = (GrossWeight - 36) / 4
                Result = IAS100Array(5) - (IAS100Array(5) - IAS100Array(6)) * Fract
            ElseIf GrossWeight = 40 Then
                Result = IAS100Array(6)
            End If

        ElseIf DragIndex > 100 And DragIndex < 200 Then
            ' Uses the offset from the lower band edge; for example, DragIndex 150 gives 0.5.
            PerDragIndex = (DragIndex - 100) / 100
            If GrossWeight = 16 Then
                Result = (IAS100Array(0) - (IAS100Array(0) - IAS200Array(0)) * (PerDragIndex))
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' With DragIndex 150, Front = 48900 − (48900 − 45000) · 0.5 = 46950, and Back =
                ' 44100 − 3600 · 0.5 = 42300.
                FrontInterIAS = IAS100Array(0) - (IAS100Array(0) - IAS200Array(0)) * (PerDragIndex)
                BackInterIAS = IAS100Array(1) - (IAS100Array(1) - IAS200Array(1)) * (PerDragIndex)
                Fract = (GrossWeight - 16) / 4
                ' Continuing with weight 18: 46950 − 4650 · 0.5 = 44625. After rounding to the
                ' nearest 100, this becomes 44600.
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 20 Then
                Result = (IAS100Array(1) - (IAS100Array(1) - IAS200Array(1)) * (PerDragIndex))
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                FrontInterIAS = IAS100Array(1) - (IAS100Array(1) - IAS200Array(1)) * (PerDragIndex)
                BackInterIAS = IAS100Array(2) - (IAS100Array(2) - IAS200Array(2)) * (PerDragIndex)
                Fract = (GrossWeight - 20) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 24 Then
                Result = (IAS100Array(2) - (IAS100Array(2) - IAS200Array(2)) * (PerDragIndex))
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                FrontInterIAS = IAS100Array(2) - (IAS100Array(2) - IAS200Array(2)) * (PerDragIndex)
                BackInterIAS = IAS100Array(3) - (IAS100Array(3) - IAS200Array(3)) * (PerDragIndex)
                Fract = (GrossWeight - 24) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 28 Then
                Result = (IAS100Array(3) - (IAS100Array(3) - IAS200Array(3)) * (PerDragIndex))
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                FrontInterIAS = IAS100Array(3) - (IAS100Array(3) - IAS200Array(3)) * (PerDragIndex)
                BackInterIAS = IAS100Array(4) - (IAS100Array(4) - IAS200Array(4)) * (PerDragIndex)
                Fract = (GrossWeight - 28) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 32 Then
                Result = (IAS100Array(4) - (IAS100Array(4) - IAS200Array(4)) * (PerDragIndex))
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                FrontInterIAS = IAS100Array(4) - (IAS100Array(4) - IAS200Array(4)) * (PerDragIndex)
                BackInterIAS = IAS100Array(5) - (IAS100Array(5) - IAS200Array(5)) * (PerDragIndex)
                Fract = (GrossWeight - 32) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 36 Then
                Result = (IAS100Array(5) - (IAS100Array(5) - IAS200Array(5)) * (PerDragIndex))
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                FrontInterIAS = IAS100Array(5) - (IAS100Array(5) - IAS200Array(5)) * (PerDragIndex)
                BackInterIAS = IAS100Array(6) - (IAS100Array(6) - IAS200Array(6)) * (PerDragIndex)
                Fract = (GrossWeight - 36) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 40 Then
                Result = (IAS100Array(6) - (IAS100Array(6) - IAS200Array(6)) * (PerDragIndex))
            End If
        ElseIf DragIndex = 200 Then
            If GrossWeight = 16 Then
                Result = IAS200Array(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Fract = (GrossWeight - 16) / 4
                Result = IAS200Array(0) - (IAS200Array(0) - IAS200Array(1)) * Fract
            ElseIf GrossWeight = 20 Then
                Result = IAS200Array(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Fract = (GrossWeight - 20) / 4
                Result = IAS200Array(1) - (IAS200Array(1) - IAS200Array(2)) * Fract
            ElseIf GrossWeight = 24 Then
                Result = IAS200Array(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Fract = (GrossWeight - 24) / 4
                Result = IAS200Array(2) - (IAS200Array(2) - IAS200Array(3)) * Fract
            ElseIf GrossWeight = 28 Then
                Result = IAS200Array(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Fract = (GrossWeight - 28) / 4
                Result = IAS200Array(3) - (IAS200Array(3) - IAS200Array(4)) * Fract
            ElseIf GrossWeight = 32 Then
                Result = IAS200Array(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Fract = (GrossWeight - 32) / 4
                Result = IAS200Array(4) - (IAS200Array(4) - IAS200Array(5)) * Fract
            ElseIf GrossWeight = 36 Then
                Result = IAS200Array(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Fract = (GrossWeight - 36) / 4
                Result = IAS200Array(5) - (IAS200Array(5) - IAS200Array(6)) * Fract
            ElseIf GrossWeight = 40 Then
                Result = IAS200Array(6)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            PerDragIndex = (DragIndex - 200) / 100
            If GrossWeight = 16 Then
                ' With DragIndex 250, at 16,000 lb: 45000 − (45000 − 42000) · 0.5 = 43500.
                Result = (IAS200Array(0) - (IAS200Array(0) - IAS300Array(0)) * (PerDragIndex))
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                FrontInterIAS = IAS200Array(0) - (IAS200Array(0) - IAS300Array(0)) * (PerDragIndex)
                BackInterIAS = IAS200Array(1) - (IAS200Array(1) - IAS300Array(1)) * (PerDragIndex)
                Fract = (GrossWeight - 16) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 20 Then
                Result = (IAS200Array(1) - (IAS200Array(1) - IAS300Array(1)) * (PerDragIndex))
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                FrontInterIAS = IAS200Array(1) - (IAS200Array(1) - IAS300Array(1)) * (PerDragIndex)
                BackInterIAS = IAS200Array(2) - (IAS200Array(2) - IAS300Array(2)) * (PerDragIndex)
                Fract = (GrossWeight - 20) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 24 Then
                Result = (IAS200Array(2) - (IAS200Array(2) - IAS300Array(2)) * (PerDragIndex))
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                FrontInterIAS = IAS200Array(2) - (IAS200Array(2) - IAS300Array(2)) * (PerDragIndex)
                BackInterIAS = IAS200Array(3) - (IAS200Array(3) - IAS300Array(3)) * (PerDragIndex)
                Fract = (GrossWeight - 24) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 28 Then
                Result = (IAS200Array(3) - (IAS200Array(3) - IAS300Array(3)) * (PerDragIndex))
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                FrontInterIAS = IAS200Array(3) - (IAS200Array(3) - IAS300Array(3)) * (PerDragIndex)
                BackInterIAS = IAS200Array(4) - (IAS200Array(4) - IAS300Array(4)) * (PerDragIndex)
                Fract = (GrossWeight - 28) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 32 Then
                Result = (IAS200Array(4) - (IAS200Array(4) - IAS300Array(4)) * (PerDragIndex))
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                FrontInterIAS = IAS200Array(4) - (IAS200Array(4) - IAS300Array(4)) * (PerDragIndex)
                BackInterIAS = IAS200Array(5) - (IAS200Array(5) - IAS300Array(5)) * (PerDragIndex)
                Fract = (GrossWeight - 32) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 36 Then
                Result = (IAS200Array(5) - (IAS200Array(5) - IAS300Array(5)) * (PerDragIndex))
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                FrontInterIAS = IAS200Array(5) - (IAS200Array(5) - IAS300Array(5)) * (PerDragIndex)
                BackInterIAS = IAS200Array(6) - (IAS200Array(6) - IAS300Array(6)) * (PerDragIndex)
                Fract = (GrossWeight - 36) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 40 Then
                Result = (IAS200Array(6) - (IAS200Array(6) - IAS300Array(6)) * (PerDragIndex))
            End If
        ElseIf DragIndex = 300 Then
            If GrossWeight = 16 Then
                Result = IAS300Array(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Fract = (GrossWeight - 16) / 4
                Result = IAS300Array(0) - (IAS300Array(0) - IAS300Array(1)) * Fract
            ElseIf GrossWeight = 20 Then
                Result = IAS300Array(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Fract = (GrossWeight - 20) / 4
                Result = IAS300Array(1) - (IAS300Array(1) - IAS300Array(2)) * Fract
            ElseIf GrossWeight = 24 Then
                Result = IAS300Array(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Fract = (GrossWeight - 24) / 4
                Result = IAS300Array(2) - (IAS300Array(2) - IAS300Array(3)) * Fract
            ElseIf GrossWeight = 28 Then
                Result = IAS300Array(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Fract = (GrossWeight - 28) / 4
                Result = IAS300Array(3) - (IAS300Array(3) - IAS300Array(4)) * Fract
            ElseIf GrossWeight = 32 Then
                Result = IAS300Array(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Fract = (GrossWeight - 32) / 4
                Result = IAS300Array(4) - (IAS300Array(4) - IAS300Array(5)) * Fract
            ElseIf GrossWeight = 36 Then
                Result = IAS300Array(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Fract = (GrossWeight - 36) / 4
                Result = IAS300Array(5) - (IAS300Array(5) - IAS300Array(6)) * Fract
            ElseIf GrossWeight = 40 Then
                Result = IAS300Array(6)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            PerDragIndex = (DragIndex - 300) / 100
            If GrossWeight = 16 Then
                ' With DragIndex 350, at 16,000 lb: 42000 − (42000 − 40000) · 0.5 = 41000.
                Result = (IAS300Array(0) - (IAS300Array(0) - IAS400Array(0)) * (PerDragIndex))
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                FrontInterIAS = IAS300Array(0) - (IAS300Array(0) - IAS400Array(0)) * (PerDragIndex)
                BackInterIAS = IAS300Array(1) - (IAS300Array(1) - IAS400Array(1)) * (PerDragIndex)
                Fract = (GrossWeight - 16) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 20 Then
                Result = (IAS300Array(1) - (IAS300Array(1) - IAS400Array(1)) * (PerDragIndex))
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                FrontInterIAS = IAS300Array(1) - (IAS300Array(1) - IAS400Array(1)) * (PerDragIndex)
                BackInterIAS = IAS300Array(2) - (IAS300Array(2) - IAS400Array(2)) * (PerDragIndex)
                Fract = (GrossWeight - 20) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 24 Then
                Result = (IAS300Array(2) - (IAS300Array(2) - IAS400Array(2)) * (PerDragIndex))
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                FrontInterIAS = IAS300Array(2) - (IAS300Array(2) - IAS400Array(2)) * (PerDragIndex)
                BackInterIAS = IAS300Array(3) - (IAS300Array(3) - IAS400Array(3)) * (PerDragIndex)
                Fract = (GrossWeight - 24) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 28 Then
                Result = (IAS300Array(3) - (IAS300Array(3) - IAS400Array(3)) * (PerDragIndex))
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                FrontInterIAS = IAS300Array(3) - (IAS300Array(3) - IAS400Array(3)) * (PerDragIndex)
                BackInterIAS = IAS300Array(4) - (IAS300Array(4) - IAS400Array(4)) * (PerDragIndex)
                Fract = (GrossWeight - 28) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 32 Then
                Result = (IAS300Array(4) - (IAS300Array(4) - IAS400Array(4)) * (PerDragIndex))
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                FrontInterIAS = IAS300Array(4) - (IAS300Array(4) - IAS400Array(4)) * (PerDragIndex)
                BackInterIAS = IAS300Array(5) - (IAS300Array(5) - IAS400Array(5)) * (PerDragIndex)
                Fract = (GrossWeight - 32) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 36 Then
                Result = (IAS300Array(5) - (IAS300Array(5) - IAS400Array(5)) * (PerDragIndex))
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                FrontInterIAS = IAS300Array(5) - (IAS300Array(5) - IAS400Array(5)) * (PerDragIndex)
                BackInterIAS = IAS300Array(6) - (IAS300Array(6) - IAS400Array(6)) * (PerDragIndex)
                Fract = (GrossWeight - 36) / 4
                Result = FrontInterIAS - (FrontInterIAS - BackInterIAS) * Fract
            ElseIf GrossWeight = 40 Then
                Result = (IAS300Array(6) - (IAS300Array(6) - IAS400Array(6)) * (PerDragIndex))
            End If
        ElseIf DragIndex = 400 Then
            If GrossWeight = 16 Then
                Result = IAS400Array(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Fract = (GrossWeight - 16) / 4
                Result = IAS400Array(0) - (IAS400Array(0) - IAS400Array(1)) * Fract
            ElseIf GrossWeight = 20 Then
                Result = IAS400Array(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Fract = (GrossWeight - 20) / 4
                Result = IAS400Array(1) - (IAS400Array(1) - IAS400Array(2)) * Fract
            ElseIf GrossWeight = 24 Then
                Result = IAS400Array(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Fract = (GrossWeight - 24) / 4
                Result = IAS400Array(2) - (IAS400Array(2) - IAS400Array(3)) * Fract
            ElseIf GrossWeight = 28 Then
                Result = IAS400Array(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Fract = (GrossWeight - 28) / 4
                Result = IAS400Array(3) - (IAS400Array(3) - IAS400Array(4)) * Fract
            ElseIf GrossWeight = 32 Then
                Result = IAS400Array(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Fract = (GrossWeight - 32) / 4
                Result = IAS400Array(4) - (IAS400Array(4) - IAS400Array(5)) * Fract
            ElseIf GrossWeight = 36 Then
                Result = IAS400Array(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Fract = (GrossWeight - 36) / 4
                Result = IAS400Array(5) - (IAS400Array(5) - IAS400Array(6)) * Fract
            ElseIf GrossWeight = 40 Then
                Result = IAS400Array(6)
            End If
        End If
        ' Rounds to the nearest 100. System.Math.Round without a mode rounds halves to the even
        ' integer, so 46650 becomes 466.5 and then 46600, while 46750 becomes 467.5 and then
        ' 46800. A Result of 0 from out-of-range input stays 0.
        RoundTo = 100
        Result = System.Math.Round(Result / RoundTo) * RoundTo
        ' Returns the rounded value as a Double, with no unit conversion.
        OptCruise = Result
    End Function


    ''' <summary>
    ''' Returns an optimum Mach number by linear interpolation between the breakpoints 0.88, 0.85,
    ''' 0.75, 0.68 and 0.64 at drag indexes 0, 100, 200, 300 and 400. DragIndex is an Integer here,
    ''' unlike the Double in OptCruise, so only whole drag values reach this code. A negative value
    ''' or one above 400 matches no branch and returns 0.
    ''' </summary>
    Public Function GetOptMach(ByVal DragIndex As Integer) As Double
        Dim Result As Double = 0
        Dim PerDragIndex As Double

        ' Each exact breakpoint has its own branch; the open bands between them interpolate from
        ' the lower breakpoint.
        If DragIndex = 0 Then
            Result = 0.88
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' Mach drop per unit of drag in this band: 0.03 / 100 = 0.0003.
            PerDragIndex = (0.88 - 0.85) / 100
            ' For example, DragIndex 40 gives 0.88 − 0.0003 · 40 = 0.868, which rounds to 0.87.
            Result = 0.88 - (PerDragIndex) * (DragIndex - 0)
        ElseIf DragIndex = 100 Then
            Result = 0.85
        ElseIf DragIndex > 100 And DragIndex < 200 Then
            ' The slope is computed in two steps: 0.10 of Mach over 100 drag units, so 0.001 per
            ' unit.
            PerDragIndex = (0.85 - 0.75)
            PerDragIndex = PerDragIndex / 100
            ' For example, DragIndex 150 gives 0.85 − 0.001 · 50 = 0.80.
            Result = 0.85 - (PerDragIndex) * (DragIndex - 100)
        ElseIf DragIndex = 200 Then
            Result = 0.75
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The long literal is the same Double as 0.68, so this segment ends exactly at the
            ' DragIndex 300 breakpoint. The slope is 0.07 / 100 = 0.0007 per unit.
            PerDragIndex = (0.75 - 0.68000000000000005)
            PerDragIndex = PerDragIndex / 100
            ' For example, DragIndex 220 gives 0.75 − 0.0007 · 20 = 0.736, which rounds to 0.74.
            Result = 0.75 - (PerDragIndex) * (DragIndex - 200)
        ElseIf DragIndex = 300 Then
            Result = 0.68
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' The long literal is the same Double as 0.64, matching the DragIndex 400 branch. The
            ' slope is 0.04 / 100 = 0.0004 per unit.
            PerDragIndex = (0.68 - 0.64000000000000001)
            PerDragIndex = PerDragIndex / 100
            ' For example, DragIndex 350 gives 0.68 − 0.0004 · 50 = 0.66.
            Result = 0.68 - (PerDragIndex) * (DragIndex - 300)
        ElseIf DragIndex = 400 Then
            Result = 0.64
        End If

        ' Rounds to two decimals with the default round-half-to-even rule. Values that land near a
        ' half-cent can still round either way because of binary floating point.
        Result = System.Math.Round(Result, 2)
        ' Returns 0 when DragIndex is outside 0 to 400, because Result starts at 0 and no branch
        ' assigns it.
        GetOptMach = Result
    End Function

End Class
