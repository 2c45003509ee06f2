Partial Public Class fclsLines
    Inherits System.Windows.Forms.Form

#Region "Form Management"


    ''' <summary>
    '''     Delete : Deletes the checked points out of the selected line and shifts the others
    ''' </summary>
    Private Sub Delete()

        Select Case fclsMain.intLine
            Case 1
                ' The boxes are tested from P5 down to P1 so that each deletion only moves points
                ' that come after it, leaving the slots of the lower ticked boxes untouched. Going
                ' upward would break this: deleting P2 first would move the old P3 into P2's slot,
                ' and a ticked P3 would then remove the wrong point.
                If chbDel_P5.CheckState = CheckState.Checked Then
                    ' P5 is the last slot of the line, so there is nothing behind it to shift and
                    ' its coordinates are only set to zero. All three axes are cleared in both
                    ' tables, as at every freed slot.
                    fclsMain.tblCampLine(4).FalconX = 0
                    fclsMain.tblCampLine(4).FalconY = 0
                    fclsMain.tblCampLine(4).FalconZ = 0
                    ' The mission table is kept index for index with the campaign table. Every
                    ' copy or clear on one is repeated on the other at the same index, so changing
                    ' only one table would leave the two lists of points out of step.
                    fclsMain.tblMissionLine(4).FalconX = 0
                    fclsMain.tblMissionLine(4).FalconY = 0
                    fclsMain.tblMissionLine(4).FalconZ = 0
                End If
                ' When P5 is ticked as well, its block has already zeroed slot 4. This block then
                ' copies that zero down into slot 3, and A B C D E ends as A B C 0 0, with both D
                ' and E removed.
                If chbDel_P4.CheckState = CheckState.Checked Then
                    ' The copy from slot 4 must happen before slot 4 is zeroed. Zeroing first
                    ' would copy zeros into slot 3 and lose the fifth point.
                    fclsMain.tblCampLine(3).FalconX = fclsMain.tblCampLine(4).FalconX
                    fclsMain.tblCampLine(3).FalconY = fclsMain.tblCampLine(4).FalconY
                    fclsMain.tblCampLine(3).FalconZ = fclsMain.tblCampLine(4).FalconZ
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.tblMissionLine(4).FalconX
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.tblMissionLine(4).FalconY
                    fclsMain.tblMissionLine(3).FalconZ = fclsMain.tblMissionLine(4).FalconZ
                    ' After the shift, slot 4 still holds the value just copied down. It is zeroed
                    ' so the point does not appear twice and the freed end of the line holds the
                    ' zero triple.
                    fclsMain.tblCampLine(4).FalconX = 0
                    fclsMain.tblCampLine(4).FalconY = 0
                    fclsMain.tblCampLine(4).FalconZ = 0
                    fclsMain.tblMissionLine(4).FalconX = 0
                    fclsMain.tblMissionLine(4).FalconY = 0
                    fclsMain.tblMissionLine(4).FalconZ = 0
                End If
                ' This block sees the line as the P5 and P4 blocks left it. With P3 and P4 both
                ' ticked, A B C D E first becomes A B C E 0, and the copies below then remove C to
                ' leave A B E 0 0.
                If chbDel_P3.CheckState = CheckState.Checked Then
                    ' Within a block the copies run from the deleted slot toward the end of the
                    ' line. Each slot reads its neighbour before that neighbour is overwritten.
                    ' Reversing the order would spread one value over several slots. Here slots 2,
                    ' 3, 4 holding C D E become D E 0.
                    fclsMain.tblCampLine(2).FalconX = fclsMain.tblCampLine(3).FalconX
                    fclsMain.tblCampLine(2).FalconY = fclsMain.tblCampLine(3).FalconY
                    fclsMain.tblCampLine(2).FalconZ = fclsMain.tblCampLine(3).FalconZ
                    fclsMain.tblMissionLine(2).FalconX = fclsMain.tblMissionLine(3).FalconX
                    fclsMain.tblMissionLine(2).FalconY = fclsMain.tblMissionLine(3).FalconY
                    fclsMain.tblMissionLine(2).FalconZ = fclsMain.tblMissionLine(3).FalconZ
                    ' After the copies into slot 2, slots 2 and 3 both hold D. This step
                    ' overwrites slot 3 with E, and slots 3 and 4 then both hold E until the
                    ' clearing below.
                    fclsMain.tblCampLine(3).FalconX = fclsMain.tblCampLine(4).FalconX
                    fclsMain.tblCampLine(3).FalconY = fclsMain.tblCampLine(4).FalconY
                    fclsMain.tblCampLine(3).FalconZ = fclsMain.tblCampLine(4).FalconZ
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.tblMissionLine(4).FalconX
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.tblMissionLine(4).FalconY
                    fclsMain.tblMissionLine(3).FalconZ = fclsMain.tblMissionLine(4).FalconZ
                    ' The same clearing rule as for P4 applies here. Once the cascade has moved
                    ' the last point down, the end slot is zeroed so no point is kept twice.
                    fclsMain.tblCampLine(4).FalconX = 0
                    fclsMain.tblCampLine(4).FalconY = 0
                    fclsMain.tblCampLine(4).FalconZ = 0
                    fclsMain.tblMissionLine(4).FalconX = 0
                    fclsMain.tblMissionLine(4).FalconY = 0
                    fclsMain.tblMissionLine(4).FalconZ = 0
                End If
                ' Only CheckState.Checked deletes a point. A box left Indeterminate is treated
                ' like an unticked one.
                If chbDel_P2.CheckState = CheckState.Checked Then
                    ' The P2 cascade reads and writes only slots 1 to 4, so this block never moves
                    ' slot 0, the first point of the line. With only P2 ticked, A B C D E becomes
                    ' A C D E 0 once the block finishes.
                    fclsMain.tblCampLine(1).FalconX = fclsMain.tblCampLine(2).FalconX
                    fclsMain.tblCampLine(1).FalconY = fclsMain.tblCampLine(2).FalconY
                    fclsMain.tblCampLine(1).FalconZ = fclsMain.tblCampLine(2).FalconZ
                    ' Slots that are already zero are moved forward like any other point. On a
                    ' line with fewer than five points in use, a deletion only moves the empty
                    ' slots up and leaves the used points in order.
                    fclsMain.tblMissionLine(1).FalconX = fclsMain.tblMissionLine(2).FalconX
                    fclsMain.tblMissionLine(1).FalconY = fclsMain.tblMissionLine(2).FalconY
                    fclsMain.tblMissionLine(1).FalconZ = fclsMain.tblMissionLine(2).FalconZ
                    ' Tracing A B C D E, slot 1 now holds C, and slots 1 and 2 both show C. The
                    ' next copies pull D into slot 2 and then E into slot 3, and each slot is read
                    ' before it is rewritten.
                    fclsMain.tblCampLine(2).FalconX = fclsMain.tblCampLine(3).FalconX
                    fclsMain.tblCampLine(2).FalconY = fclsMain.tblCampLine(3).FalconY
                    fclsMain.tblCampLine(2).FalconZ = fclsMain.tblCampLine(3).FalconZ
                    fclsMain.tblMissionLine(2).FalconX = fclsMain.tblMissionLine(3).FalconX
                    fclsMain.tblMissionLine(2).FalconY = fclsMain.tblMissionLine(3).FalconY
                    fclsMain.tblMissionLine(2).FalconZ = fclsMain.tblMissionLine(3).FalconZ
                    ' This step reads slot 4, which holds E unless P5 was also ticked. In that
                    ' case the zero left by the P5 block moves into slot 3 instead.
                    fclsMain.tblCampLine(3).FalconX = fclsMain.tblCampLine(4).FalconX
                    fclsMain.tblCampLine(3).FalconY = fclsMain.tblCampLine(4).FalconY
                    fclsMain.tblCampLine(3).FalconZ = fclsMain.tblCampLine(4).FalconZ
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.tblMissionLine(4).FalconX
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.tblMissionLine(4).FalconY
                    fclsMain.tblMissionLine(3).FalconZ = fclsMain.tblMissionLine(4).FalconZ
                    ' The last slot is zeroed again here because the P2 cascade copied its value
                    ' into slot 3.
                    fclsMain.tblCampLine(4).FalconX = 0
                    fclsMain.tblCampLine(4).FalconY = 0
                    fclsMain.tblCampLine(4).FalconZ = 0
                    fclsMain.tblMissionLine(4).FalconX = 0
                    fclsMain.tblMissionLine(4).FalconY = 0
                    fclsMain.tblMissionLine(4).FalconZ = 0
                End If
                ' Deleting P1 moves every later point one slot forward. If all five boxes are
                ' ticked, every block runs in turn and the line ends with all five slots at zero.
                If chbDel_P1.CheckState = CheckState.Checked Then
                    ' As the last block, P1 works on the line as every higher ticked box left it.
                    ' With P1 and P3 ticked, P3 first turns A B C D E into A B D E 0. This block
                    ' then gives B D E 0 0, so the new first point is the old second one.
                    fclsMain.tblCampLine(0).FalconX = fclsMain.tblCampLine(1).FalconX
                    fclsMain.tblCampLine(0).FalconY = fclsMain.tblCampLine(1).FalconY
                    fclsMain.tblCampLine(0).FalconZ = fclsMain.tblCampLine(1).FalconZ
                    fclsMain.tblMissionLine(0).FalconX = fclsMain.tblMissionLine(1).FalconX
                    fclsMain.tblMissionLine(0).FalconY = fclsMain.tblMissionLine(1).FalconY
                    fclsMain.tblMissionLine(0).FalconZ = fclsMain.tblMissionLine(1).FalconZ
                    ' Each copy in this block reads the next slot up, which still holds its value
                    ' from before this block began. B, C, D and E therefore each move down exactly
                    ' one place, in order.
                    fclsMain.tblCampLine(1).FalconX = fclsMain.tblCampLine(2).FalconX
                    fclsMain.tblCampLine(1).FalconY = fclsMain.tblCampLine(2).FalconY
                    fclsMain.tblCampLine(1).FalconZ = fclsMain.tblCampLine(2).FalconZ
                    fclsMain.tblMissionLine(1).FalconX = fclsMain.tblMissionLine(2).FalconX
                    fclsMain.tblMissionLine(1).FalconY = fclsMain.tblMissionLine(2).FalconY
                    fclsMain.tblMissionLine(1).FalconZ = fclsMain.tblMissionLine(2).FalconZ
                    fclsMain.tblCampLine(2).FalconX = fclsMain.tblCampLine(3).FalconX
                    fclsMain.tblCampLine(2).FalconY = fclsMain.tblCampLine(3).FalconY
                    fclsMain.tblCampLine(2).FalconZ = fclsMain.tblCampLine(3).FalconZ
                    fclsMain.tblMissionLine(2).FalconX = fclsMain.tblMissionLine(3).FalconX
                    fclsMain.tblMissionLine(2).FalconY = fclsMain.tblMissionLine(3).FalconY
                    fclsMain.tblMissionLine(2).FalconZ = fclsMain.tblMissionLine(3).FalconZ
                    fclsMain.tblCampLine(3).FalconX = fclsMain.tblCampLine(4).FalconX
                    fclsMain.tblCampLine(3).FalconY = fclsMain.tblCampLine(4).FalconY
                    fclsMain.tblCampLine(3).FalconZ = fclsMain.tblCampLine(4).FalconZ
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.tblMissionLine(4).FalconX
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.tblMissionLine(4).FalconY
                    fclsMain.tblMissionLine(3).FalconZ = fclsMain.tblMissionLine(4).FalconZ
                    ' The last slot is zeroed once more after the full cascade from slot 0, so the
                    ' freed end of the line always holds zeros.
                    fclsMain.tblCampLine(4).FalconX = 0
                    fclsMain.tblCampLine(4).FalconY = 0
                    fclsMain.tblCampLine(4).FalconZ = 0
                    fclsMain.tblMissionLine(4).FalconX = 0
                    fclsMain.tblMissionLine(4).FalconY = 0
                    fclsMain.tblMissionLine(4).FalconZ = 0
                End If

            Case 2
                If chbDel_P5.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(9).FalconX = 0
                    fclsMain.tblCampLine(9).FalconY = 0
                    fclsMain.tblCampLine(9).FalconZ = 0
                    fclsMain.tblMissionLine(9).FalconX = 0
                    fclsMain.tblMissionLine(9).FalconY = 0
                    fclsMain.tblMissionLine(9).FalconZ = 0
                End If
                ' Slot 8 takes slot 9's point before slot 9 is cleared. With points F G H I J in
                ' slots 5 to 9 and only P4 ticked, the line becomes F G H J 0.
                If chbDel_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(8).FalconX = fclsMain.tblCampLine(9).FalconX
                    fclsMain.tblCampLine(8).FalconY = fclsMain.tblCampLine(9).FalconY
                    fclsMain.tblCampLine(8).FalconZ = fclsMain.tblCampLine(9).FalconZ
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.tblMissionLine(9).FalconX
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.tblMissionLine(9).FalconY
                    fclsMain.tblMissionLine(8).FalconZ = fclsMain.tblMissionLine(9).FalconZ
                    fclsMain.tblCampLine(9).FalconX = 0
                    fclsMain.tblCampLine(9).FalconY = 0
                    fclsMain.tblCampLine(9).FalconZ = 0
                    fclsMain.tblMissionLine(9).FalconX = 0
                    fclsMain.tblMissionLine(9).FalconY = 0
                    fclsMain.tblMissionLine(9).FalconZ = 0
                End If
                ' The cascade starts at the deleted slot 7 and ends by zeroing slot 9. Each copy
                ' reads a slot before it is overwritten.
                If chbDel_P3.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(7).FalconX = fclsMain.tblCampLine(8).FalconX
                    fclsMain.tblCampLine(7).FalconY = fclsMain.tblCampLine(8).FalconY
                    fclsMain.tblCampLine(7).FalconZ = fclsMain.tblCampLine(8).FalconZ
                    fclsMain.tblMissionLine(7).FalconX = fclsMain.tblMissionLine(8).FalconX
                    fclsMain.tblMissionLine(7).FalconY = fclsMain.tblMissionLine(8).FalconY
                    fclsMain.tblMissionLine(7).FalconZ = fclsMain.tblMissionLine(8).FalconZ
                    fclsMain.tblCampLine(8).FalconX = fclsMain.tblCampLine(9).FalconX
                    fclsMain.tblCampLine(8).FalconY = fclsMain.tblCampLine(9).FalconY
                    fclsMain.tblCampLine(8).FalconZ = fclsMain.tblCampLine(9).FalconZ
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.tblMissionLine(9).FalconX
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.tblMissionLine(9).FalconY
                    fclsMain.tblMissionLine(8).FalconZ = fclsMain.tblMissionLine(9).FalconZ
                    ' Worked through with only P3 ticked, F G H I J in slots 5 to 9 becomes F G I
                    ' J J after the copies. After this clearing it is F G I J 0.
                    fclsMain.tblCampLine(9).FalconX = 0
                    fclsMain.tblCampLine(9).FalconY = 0
                    fclsMain.tblCampLine(9).FalconZ = 0
                    fclsMain.tblMissionLine(9).FalconX = 0
                    fclsMain.tblMissionLine(9).FalconY = 0
                    fclsMain.tblMissionLine(9).FalconZ = 0
                End If
                If chbDel_P2.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(6).FalconX = fclsMain.tblCampLine(7).FalconX
                    fclsMain.tblCampLine(6).FalconY = fclsMain.tblCampLine(7).FalconY
                    fclsMain.tblCampLine(6).FalconZ = fclsMain.tblCampLine(7).FalconZ
                    fclsMain.tblMissionLine(6).FalconX = fclsMain.tblMissionLine(7).FalconX
                    fclsMain.tblMissionLine(6).FalconY = fclsMain.tblMissionLine(7).FalconY
                    fclsMain.tblMissionLine(6).FalconZ = fclsMain.tblMissionLine(7).FalconZ
                    fclsMain.tblCampLine(7).FalconX = fclsMain.tblCampLine(8).FalconX
                    fclsMain.tblCampLine(7).FalconY = fclsMain.tblCampLine(8).FalconY
                    fclsMain.tblCampLine(7).FalconZ = fclsMain.tblCampLine(8).FalconZ
                    fclsMain.tblMissionLine(7).FalconX = fclsMain.tblMissionLine(8).FalconX
                    fclsMain.tblMissionLine(7).FalconY = fclsMain.tblMissionLine(8).FalconY
                    fclsMain.tblMissionLine(7).FalconZ = fclsMain.tblMissionLine(8).FalconZ
                    ' This copy of slot 9 into slot 8 must come after the copy of slot 8 into slot
                    ' 7 above. If it ran earlier, slot 7 would receive J instead of I.
                    fclsMain.tblCampLine(8).FalconX = fclsMain.tblCampLine(9).FalconX
                    fclsMain.tblCampLine(8).FalconY = fclsMain.tblCampLine(9).FalconY
                    fclsMain.tblCampLine(8).FalconZ = fclsMain.tblCampLine(9).FalconZ
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.tblMissionLine(9).FalconX
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.tblMissionLine(9).FalconY
                    fclsMain.tblMissionLine(8).FalconZ = fclsMain.tblMissionLine(9).FalconZ
                    fclsMain.tblCampLine(9).FalconX = 0
                    fclsMain.tblCampLine(9).FalconY = 0
                    fclsMain.tblCampLine(9).FalconZ = 0
                    fclsMain.tblMissionLine(9).FalconX = 0
                    fclsMain.tblMissionLine(9).FalconY = 0
                    fclsMain.tblMissionLine(9).FalconZ = 0
                End If
                If chbDel_P1.CheckState = CheckState.Checked Then
                    ' With all five boxes ticked, F G H I J passes through F G H I 0, F G H 0 0, F
                    ' G 0 0 0 and F 0 0 0 0 in the earlier blocks. This block then leaves 0 0 0 0
                    ' 0.
                    fclsMain.tblCampLine(5).FalconX = fclsMain.tblCampLine(6).FalconX
                    fclsMain.tblCampLine(5).FalconY = fclsMain.tblCampLine(6).FalconY
                    fclsMain.tblCampLine(5).FalconZ = fclsMain.tblCampLine(6).FalconZ
                    fclsMain.tblMissionLine(5).FalconX = fclsMain.tblMissionLine(6).FalconX
                    fclsMain.tblMissionLine(5).FalconY = fclsMain.tblMissionLine(6).FalconY
                    fclsMain.tblMissionLine(5).FalconZ = fclsMain.tblMissionLine(6).FalconZ
                    fclsMain.tblCampLine(6).FalconX = fclsMain.tblCampLine(7).FalconX
                    fclsMain.tblCampLine(6).FalconY = fclsMain.tblCampLine(7).FalconY
                    fclsMain.tblCampLine(6).FalconZ = fclsMain.tblCampLine(7).FalconZ
                    fclsMain.tblMissionLine(6).FalconX = fclsMain.tblMissionLine(7).FalconX
                    fclsMain.tblMissionLine(6).FalconY = fclsMain.tblMissionLine(7).FalconY
                    fclsMain.tblMissionLine(6).FalconZ = fclsMain.tblMissionLine(7).FalconZ
                    fclsMain.tblCampLine(7).FalconX = fclsMain.tblCampLine(8).FalconX
                    fclsMain.tblCampLine(7).FalconY = fclsMain.tblCampLine(8).FalconY
                    fclsMain.tblCampLine(7).FalconZ = fclsMain.tblCampLine(8).FalconZ
                    fclsMain.tblMissionLine(7).FalconX = fclsMain.tblMissionLine(8).FalconX
                    fclsMain.tblMissionLine(7).FalconY = fclsMain.tblMissionLine(8).FalconY
                    fclsMain.tblMissionLine(7).FalconZ = fclsMain.tblMissionLine(8).FalconZ
                    fclsMain.tblCampLine(8).FalconX = fclsMain.tblCampLine(9).FalconX
                    fclsMain.tblCampLine(8).FalconY = fclsMain.tblCampLine(9).FalconY
                    fclsMain.tblCampLine(8).FalconZ = fclsMain.tblCampLine(9).FalconZ
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.tblMissionLine(9).FalconX
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.tblMissionLine(9).FalconY
                    fclsMain.tblMissionLine(8).FalconZ = fclsMain.tblMissionLine(9).FalconZ
                    fclsMain.tblCampLine(9).FalconX = 0
                    fclsMain.tblCampLine(9).FalconY = 0
                    fclsMain.tblCampLine(9).FalconZ = 0
                    fclsMain.tblMissionLine(9).FalconX = 0
                    fclsMain.tblMissionLine(9).FalconY = 0
                    fclsMain.tblMissionLine(9).FalconZ = 0
                End If

            Case 3
                ' With points K L M N O in slots 10 to 14, ticking only P5 gives K L M N 0, and no
                ' other slot of the line changes.
                If chbDel_P5.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(14).FalconX = 0
                    fclsMain.tblCampLine(14).FalconY = 0
                    fclsMain.tblCampLine(14).FalconZ = 0
                    fclsMain.tblMissionLine(14).FalconX = 0
                    fclsMain.tblMissionLine(14).FalconY = 0
                    fclsMain.tblMissionLine(14).FalconZ = 0
                End If
                ' With P4 and P5 both ticked, slot 14 is already zero when this block runs. Slot
                ' 13 then receives zero, and K L M N O ends as K L M 0 0.
                If chbDel_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(13).FalconX = fclsMain.tblCampLine(14).FalconX
                    fclsMain.tblCampLine(13).FalconY = fclsMain.tblCampLine(14).FalconY
                    fclsMain.tblCampLine(13).FalconZ = fclsMain.tblCampLine(14).FalconZ
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.tblMissionLine(14).FalconX
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.tblMissionLine(14).FalconY
                    fclsMain.tblMissionLine(13).FalconZ = fclsMain.tblMissionLine(14).FalconZ
                    fclsMain.tblCampLine(14).FalconX = 0
                    fclsMain.tblCampLine(14).FalconY = 0
                    fclsMain.tblCampLine(14).FalconZ = 0
                    fclsMain.tblMissionLine(14).FalconX = 0
                    fclsMain.tblMissionLine(14).FalconY = 0
                    fclsMain.tblMissionLine(14).FalconZ = 0
                End If
                ' The cascade starts at the deleted slot 12 and ends by zeroing slot 14. Each copy
                ' reads a slot before it is overwritten.
                If chbDel_P3.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(12).FalconX = fclsMain.tblCampLine(13).FalconX
                    fclsMain.tblCampLine(12).FalconY = fclsMain.tblCampLine(13).FalconY
                    fclsMain.tblCampLine(12).FalconZ = fclsMain.tblCampLine(13).FalconZ
                    fclsMain.tblMissionLine(12).FalconX = fclsMain.tblMissionLine(13).FalconX
                    fclsMain.tblMissionLine(12).FalconY = fclsMain.tblMissionLine(13).FalconY
                    fclsMain.tblMissionLine(12).FalconZ = fclsMain.tblMissionLine(13).FalconZ
                    ' Slot 13 takes slot 14's point only after its own point has been read into
                    ' slot 12. With only P3 ticked, K L M N O becomes K L N O 0 once slot 14 is
                    ' cleared below.
                    fclsMain.tblCampLine(13).FalconX = fclsMain.tblCampLine(14).FalconX
                    fclsMain.tblCampLine(13).FalconY = fclsMain.tblCampLine(14).FalconY
                    fclsMain.tblCampLine(13).FalconZ = fclsMain.tblCampLine(14).FalconZ
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.tblMissionLine(14).FalconX
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.tblMissionLine(14).FalconY
                    fclsMain.tblMissionLine(13).FalconZ = fclsMain.tblMissionLine(14).FalconZ
                    fclsMain.tblCampLine(14).FalconX = 0
                    fclsMain.tblCampLine(14).FalconY = 0
                    fclsMain.tblCampLine(14).FalconZ = 0
                    fclsMain.tblMissionLine(14).FalconX = 0
                    fclsMain.tblMissionLine(14).FalconY = 0
                    fclsMain.tblMissionLine(14).FalconZ = 0
                End If
                If chbDel_P2.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(11).FalconX = fclsMain.tblCampLine(12).FalconX
                    fclsMain.tblCampLine(11).FalconY = fclsMain.tblCampLine(12).FalconY
                    fclsMain.tblCampLine(11).FalconZ = fclsMain.tblCampLine(12).FalconZ
                    fclsMain.tblMissionLine(11).FalconX = fclsMain.tblMissionLine(12).FalconX
                    fclsMain.tblMissionLine(11).FalconY = fclsMain.tblMissionLine(12).FalconY
                    fclsMain.tblMissionLine(11).FalconZ = fclsMain.tblMissionLine(12).FalconZ
                    fclsMain.tblCampLine(12).FalconX = fclsMain.tblCampLine(13).FalconX
                    fclsMain.tblCampLine(12).FalconY = fclsMain.tblCampLine(13).FalconY
                    fclsMain.tblCampLine(12).FalconZ = fclsMain.tblCampLine(13).FalconZ
                    fclsMain.tblMissionLine(12).FalconX = fclsMain.tblMissionLine(13).FalconX
                    fclsMain.tblMissionLine(12).FalconY = fclsMain.tblMissionLine(13).FalconY
                    fclsMain.tblMissionLine(12).FalconZ = fclsMain.tblMissionLine(13).FalconZ
                    fclsMain.tblCampLine(13).FalconX = fclsMain.tblCampLine(14).FalconX
                    fclsMain.tblCampLine(13).FalconY = fclsMain.tblCampLine(14).FalconY
                    fclsMain.tblCampLine(13).FalconZ = fclsMain.tblCampLine(14).FalconZ
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.tblMissionLine(14).FalconX
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.tblMissionLine(14).FalconY
                    fclsMain.tblMissionLine(13).FalconZ = fclsMain.tblMissionLine(14).FalconZ
                    fclsMain.tblCampLine(14).FalconX = 0
                    fclsMain.tblCampLine(14).FalconY = 0
                    fclsMain.tblCampLine(14).FalconZ = 0
                    fclsMain.tblMissionLine(14).FalconX = 0
                    fclsMain.tblMissionLine(14).FalconY = 0
                    fclsMain.tblMissionLine(14).FalconZ = 0
                End If
                If chbDel_P1.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(10).FalconX = fclsMain.tblCampLine(11).FalconX
                    fclsMain.tblCampLine(10).FalconY = fclsMain.tblCampLine(11).FalconY
                    fclsMain.tblCampLine(10).FalconZ = fclsMain.tblCampLine(11).FalconZ
                    fclsMain.tblMissionLine(10).FalconX = fclsMain.tblMissionLine(11).FalconX
                    fclsMain.tblMissionLine(10).FalconY = fclsMain.tblMissionLine(11).FalconY
                    fclsMain.tblMissionLine(10).FalconZ = fclsMain.tblMissionLine(11).FalconZ
                    fclsMain.tblCampLine(11).FalconX = fclsMain.tblCampLine(12).FalconX
                    fclsMain.tblCampLine(11).FalconY = fclsMain.tblCampLine(12).FalconY
                    fclsMain.tblCampLine(11).FalconZ = fclsMain.tblCampLine(12).FalconZ
                    fclsMain.tblMissionLine(11).FalconX = fclsMain.tblMissionLine(12).FalconX
                    fclsMain.tblMissionLine(11).FalconY = fclsMain.tblMissionLine(12).FalconY
                    fclsMain.tblMissionLine(11).FalconZ = fclsMain.tblMissionLine(12).FalconZ
                    fclsMain.tblCampLine(12).FalconX = fclsMain.tblCampLine(13).FalconX
                    fclsMain.tblCampLine(12).FalconY = fclsMain.tblCampLine(13).FalconY
                    fclsMain.tblCampLine(12).FalconZ = fclsMain.tblCampLine(13).FalconZ
                    fclsMain.tblMissionLine(12).FalconX = fclsMain.tblMissionLine(13).FalconX
                    fclsMain.tblMissionLine(12).FalconY = fclsMain.tblMissionLine(13).FalconY
                    fclsMain.tblMissionLine(12).FalconZ = fclsMain.tblMissionLine(13).FalconZ
                    fclsMain.tblCampLine(13).FalconX = fclsMain.tblCampLine(14).FalconX
                    fclsMain.tblCampLine(13).FalconY = fclsMain.tblCampLine(14).FalconY
                    fclsMain.tblCampLine(13).FalconZ = fclsMain.tblCampLine(14).FalconZ
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.tblMissionLine(14).FalconX
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.tblMissionLine(14).FalconY
                    fclsMain.tblMissionLine(13).FalconZ = fclsMain.tblMissionLine(14).FalconZ
                    ' This clearing runs even if slot 14 is already zero, for example after the P5
                    ' block, and then simply writes zero again.
                    fclsMain.tblCampLine(14).FalconX = 0
                    fclsMain.tblCampLine(14).FalconY = 0
                    fclsMain.tblCampLine(14).FalconZ = 0
                    fclsMain.tblMissionLine(14).FalconX = 0
                    fclsMain.tblMissionLine(14).FalconY = 0
                    fclsMain.tblMissionLine(14).FalconZ = 0
                End If

            Case 4
                ' With points U V W X Y in slots 15 to 19, ticking only P5 gives U V W X 0.
                If chbDel_P5.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(19).FalconX = 0
                    fclsMain.tblCampLine(19).FalconY = 0
                    fclsMain.tblCampLine(19).FalconZ = 0
                    fclsMain.tblMissionLine(19).FalconX = 0
                    fclsMain.tblMissionLine(19).FalconY = 0
                    fclsMain.tblMissionLine(19).FalconZ = 0
                End If
                ' Slot 18 takes slot 19's point, and slot 19 is then cleared. With only P4 ticked,
                ' U V W X Y becomes U V W Y 0.
                If chbDel_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(18).FalconX = fclsMain.tblCampLine(19).FalconX
                    fclsMain.tblCampLine(18).FalconY = fclsMain.tblCampLine(19).FalconY
                    fclsMain.tblCampLine(18).FalconZ = fclsMain.tblCampLine(19).FalconZ
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.tblMissionLine(19).FalconX
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.tblMissionLine(19).FalconY
                    fclsMain.tblMissionLine(18).FalconZ = fclsMain.tblMissionLine(19).FalconZ
                    fclsMain.tblCampLine(19).FalconX = 0
                    fclsMain.tblCampLine(19).FalconY = 0
                    fclsMain.tblCampLine(19).FalconZ = 0
                    fclsMain.tblMissionLine(19).FalconX = 0
                    fclsMain.tblMissionLine(19).FalconY = 0
                    fclsMain.tblMissionLine(19).FalconZ = 0
                End If
                ' The cascade starts at the deleted slot 17 and ends by zeroing slot 19. Each copy
                ' reads a slot before it is overwritten.
                If chbDel_P3.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(17).FalconX = fclsMain.tblCampLine(18).FalconX
                    fclsMain.tblCampLine(17).FalconY = fclsMain.tblCampLine(18).FalconY
                    fclsMain.tblCampLine(17).FalconZ = fclsMain.tblCampLine(18).FalconZ
                    fclsMain.tblMissionLine(17).FalconX = fclsMain.tblMissionLine(18).FalconX
                    fclsMain.tblMissionLine(17).FalconY = fclsMain.tblMissionLine(18).FalconY
                    fclsMain.tblMissionLine(17).FalconZ = fclsMain.tblMissionLine(18).FalconZ
                    ' After the first group, slots 17 and 18 both hold X. This group overwrites
                    ' slot 18 with Y, read from slot 19.
                    fclsMain.tblCampLine(18).FalconX = fclsMain.tblCampLine(19).FalconX
                    fclsMain.tblCampLine(18).FalconY = fclsMain.tblCampLine(19).FalconY
                    fclsMain.tblCampLine(18).FalconZ = fclsMain.tblCampLine(19).FalconZ
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.tblMissionLine(19).FalconX
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.tblMissionLine(19).FalconY
                    fclsMain.tblMissionLine(18).FalconZ = fclsMain.tblMissionLine(19).FalconZ
                    fclsMain.tblCampLine(19).FalconX = 0
                    fclsMain.tblCampLine(19).FalconY = 0
                    fclsMain.tblCampLine(19).FalconZ = 0
                    fclsMain.tblMissionLine(19).FalconX = 0
                    fclsMain.tblMissionLine(19).FalconY = 0
                    fclsMain.tblMissionLine(19).FalconZ = 0
                End If
                If chbDel_P2.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(16).FalconX = fclsMain.tblCampLine(17).FalconX
                    fclsMain.tblCampLine(16).FalconY = fclsMain.tblCampLine(17).FalconY
                    fclsMain.tblCampLine(16).FalconZ = fclsMain.tblCampLine(17).FalconZ
                    fclsMain.tblMissionLine(16).FalconX = fclsMain.tblMissionLine(17).FalconX
                    fclsMain.tblMissionLine(16).FalconY = fclsMain.tblMissionLine(17).FalconY
                    fclsMain.tblMissionLine(16).FalconZ = fclsMain.tblMissionLine(17).FalconZ
                    fclsMain.tblCampLine(17).FalconX = fclsMain.tblCampLine(18).FalconX
                    fclsMain.tblCampLine(17).FalconY = fclsMain.tblCampLine(18).FalconY
                    fclsMain.tblCampLine(17).FalconZ = fclsMain.tblCampLine(18).FalconZ
                    fclsMain.tblMissionLine(17).FalconX = fclsMain.tblMissionLine(18).FalconX
                    fclsMain.tblMissionLine(17).FalconY = fclsMain.tblMissionLine(18).FalconY
                    fclsMain.tblMissionLine(17).FalconZ = fclsMain.tblMissionLine(18).FalconZ
                    fclsMain.tblCampLine(18).FalconX = fclsMain.tblCampLine(19).FalconX
                    fclsMain.tblCampLine(18).FalconY = fclsMain.tblCampLine(19).FalconY
                    fclsMain.tblCampLine(18).FalconZ = fclsMain.tblCampLine(19).FalconZ
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.tblMissionLine(19).FalconX
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.tblMissionLine(19).FalconY
                    fclsMain.tblMissionLine(18).FalconZ = fclsMain.tblMissionLine(19).FalconZ
                    ' With P2 and P4 both ticked, the P4 block has already given U V W Y 0. The
                    ' steps above then produce U W Y 0 0, and slot 19 is cleared here.
                    fclsMain.tblCampLine(19).FalconX = 0
                    fclsMain.tblCampLine(19).FalconY = 0
                    fclsMain.tblCampLine(19).FalconZ = 0
                    fclsMain.tblMissionLine(19).FalconX = 0
                    fclsMain.tblMissionLine(19).FalconY = 0
                    fclsMain.tblMissionLine(19).FalconZ = 0
                End If
                If chbDel_P1.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(15).FalconX = fclsMain.tblCampLine(16).FalconX
                    fclsMain.tblCampLine(15).FalconY = fclsMain.tblCampLine(16).FalconY
                    fclsMain.tblCampLine(15).FalconZ = fclsMain.tblCampLine(16).FalconZ
                    fclsMain.tblMissionLine(15).FalconX = fclsMain.tblMissionLine(16).FalconX
                    fclsMain.tblMissionLine(15).FalconY = fclsMain.tblMissionLine(16).FalconY
                    fclsMain.tblMissionLine(15).FalconZ = fclsMain.tblMissionLine(16).FalconZ
                    fclsMain.tblCampLine(16).FalconX = fclsMain.tblCampLine(17).FalconX
                    fclsMain.tblCampLine(16).FalconY = fclsMain.tblCampLine(17).FalconY
                    fclsMain.tblCampLine(16).FalconZ = fclsMain.tblCampLine(17).FalconZ
                    fclsMain.tblMissionLine(16).FalconX = fclsMain.tblMissionLine(17).FalconX
                    fclsMain.tblMissionLine(16).FalconY = fclsMain.tblMissionLine(17).FalconY
                    fclsMain.tblMissionLine(16).FalconZ = fclsMain.tblMissionLine(17).FalconZ
                    fclsMain.tblCampLine(17).FalconX = fclsMain.tblCampLine(18).FalconX
                    fclsMain.tblCampLine(17).FalconY = fclsMain.tblCampLine(18).FalconY
                    fclsMain.tblCampLine(17).FalconZ = fclsMain.tblCampLine(18).FalconZ
                    fclsMain.tblMissionLine(17).FalconX = fclsMain.tblMissionLine(18).FalconX
                    fclsMain.tblMissionLine(17).FalconY = fclsMain.tblMissionLine(18).FalconY
                    fclsMain.tblMissionLine(17).FalconZ = fclsMain.tblMissionLine(18).FalconZ
                    fclsMain.tblCampLine(18).FalconX = fclsMain.tblCampLine(19).FalconX
                    fclsMain.tblCampLine(18).FalconY = fclsMain.tblCampLine(19).FalconY
                    fclsMain.tblCampLine(18).FalconZ = fclsMain.tblCampLine(19).FalconZ
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.tblMissionLine(19).FalconX
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.tblMissionLine(19).FalconY
                    fclsMain.tblMissionLine(18).FalconZ = fclsMain.tblMissionLine(19).FalconZ
                    ' This is the last write in the Select. Once it is done, the chosen line keeps
                    ' the points whose boxes were not ticked, in their original order, and every
                    ' freed slot at the end holds zero. The refresh calls after the Select read
                    ' that state.
                    fclsMain.tblCampLine(19).FalconX = 0
                    fclsMain.tblCampLine(19).FalconY = 0
                    fclsMain.tblCampLine(19).FalconZ = 0
                    fclsMain.tblMissionLine(19).FalconX = 0
                    fclsMain.tblMissionLine(19).FalconY = 0
                    fclsMain.tblMissionLine(19).FalconZ = 0
                End If

        End Select
        ' The coordinates are read back only after the Select, so both calls see the tables after
        ' every ticked point has been removed. They run even when nothing was ticked.
        fclsMain.cntDTC.GetCallsignCoords()
        ' The mission coordinates are refreshed after the callsign coordinates. Both read the
        ' tables only after all changes are finished.
        fclsMain.cntDTC.GetMissionCoords()
        ' Setting DialogResult on a modal form closes it and hands OK back to the caller. OK is
        ' returned whether or not any box was ticked.
        DialogResult = DialogResult.OK
    End Sub

#End Region

End Class
