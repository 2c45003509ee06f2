Partial Public Class fclsLines
    Inherits Form

    ''' <summary>
    ''' Inserts the current map position into the selected route line by shifting that line's later
    ''' points down one slot. Line n keeps its points at indices 5n-4 through 5n-1 of both tables:
    ''' 1-4, 6-9, 11-14 and 16-19. The slots at 0, 5, 10 and 15 are never read or written here. The
    ''' last slot of a line is overwritten, so its old point is dropped rather than pushed into the
    ''' next line.
    ''' </summary>
    Private Sub Insert()
        ' Any value of intLine other than 1 to 4 matches no case. Nothing is shifted, but the
        ' coordinate refresh still runs and the dialog still closes with OK.
        Select Case fclsMain.intLine
            ' intLine is read once, and the same case then handles all three box checks. Each
            ' box's target slot is therefore counted from the chosen line's first slot, never from
            ' the start of the tables.
            Case 1
                ' The P2, P3 and P4 boxes put the new point at a line's first, second or third
                ' slot. The last slot is only ever filled by shifting, never by a direct insert.
                If chbAdd_P2.CheckState = CheckState.Checked Then
                    ' The shift runs from the back of the line to the front: slot 4 takes slot 3,
                    ' then 3 takes 2, then 2 takes 1. Each value is copied before the step that
                    ' overwrites it. With A, B, C, D in slots 1 to 4, this order gives A, A, B, C
                    ' before the insert. Running it front to back would copy A into every slot.
                    fclsMain.tblCampLine(4).FalconX = fclsMain.tblCampLine(3).FalconX
                    fclsMain.tblCampLine(4).FalconY = fclsMain.tblCampLine(3).FalconY
                    fclsMain.tblCampLine(4).FalconZ = fclsMain.tblCampLine(3).FalconZ
                    ' tblMissionLine is shifted exactly like tblCampLine, slot for slot. The two
                    ' tables stay aligned only if every change here is made to both.
                    fclsMain.tblMissionLine(4).FalconX = fclsMain.tblMissionLine(3).FalconX
                    ' Mission slot 4 copies mission slot 3, not the campaign table. Any difference
                    ' already present between the two tables in these slots moves along with the
                    ' shift instead of being resolved.
                    fclsMain.tblMissionLine(4).FalconY = fclsMain.tblMissionLine(3).FalconY
                    fclsMain.tblMissionLine(4).FalconZ = fclsMain.tblMissionLine(3).FalconZ

                    ' Slot 3 is overwritten only after its old value has been saved into slot 4 in
                    ' the block above. This is why these blocks must stay in descending slot
                    ' order.
                    fclsMain.tblCampLine(3).FalconX = fclsMain.tblCampLine(2).FalconX
                    fclsMain.tblCampLine(3).FalconY = fclsMain.tblCampLine(2).FalconY
                    fclsMain.tblCampLine(3).FalconZ = fclsMain.tblCampLine(2).FalconZ
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.tblMissionLine(2).FalconX
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.tblMissionLine(2).FalconY
                    fclsMain.tblMissionLine(3).FalconZ = fclsMain.tblMissionLine(2).FalconZ

                    ' Slot 1 is copied into slot 2 last. After this block the line holds A, A, B,
                    ' C, and slot 1 is free for the new point.
                    fclsMain.tblCampLine(2).FalconX = fclsMain.tblCampLine(1).FalconX
                    fclsMain.tblCampLine(2).FalconY = fclsMain.tblCampLine(1).FalconY
                    fclsMain.tblCampLine(2).FalconZ = fclsMain.tblCampLine(1).FalconZ
                    fclsMain.tblMissionLine(2).FalconX = fclsMain.tblMissionLine(1).FalconX
                    fclsMain.tblMissionLine(2).FalconY = fclsMain.tblMissionLine(1).FalconY
                    fclsMain.tblMissionLine(2).FalconZ = fclsMain.tblMissionLine(1).FalconZ

                    ' The new point takes X and Y from CurFeet, and its Z is always set to 0
                    ' rather than copied from anywhere. Shifted points keep their Z.
                    fclsMain.tblCampLine(1).FalconX = fclsMain.CurFeet.X
                    ' CurFeet is read again for each X and Y assignment. Both tables get the same
                    ' coordinates only because nothing in this method changes CurFeet between
                    ' those reads.
                    fclsMain.tblCampLine(1).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(1).FalconZ = 0
                    ' Slot 1 is written from CurFeet in both tables. After the insert, the new
                    ' point is identical in both tables, even if the shifted slots differ between
                    ' them.
                    fclsMain.tblMissionLine(1).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(1).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(1).FalconZ = 0

                End If
                ' The three checks are separate Ifs, not ElseIf, so checking several boxes
                ' performs several inserts in the order P2, P3, P4. Example with A, B, C, D: P2
                ' gives N, A, B, C; then P3 gives N, N, A, B. The new point appears twice, and
                ' both C and D are lost.
                If chbAdd_P3.CheckState = CheckState.Checked Then
                    ' A P3 insert needs only two copies. Slot 1 keeps its point and slots 2 and 3
                    ' move back one place, so A, B, C, D becomes A, N, B, C, and D is dropped.
                    fclsMain.tblCampLine(4).FalconX = fclsMain.tblCampLine(3).FalconX
                    fclsMain.tblCampLine(4).FalconY = fclsMain.tblCampLine(3).FalconY
                    fclsMain.tblCampLine(4).FalconZ = fclsMain.tblCampLine(3).FalconZ
                    fclsMain.tblMissionLine(4).FalconX = fclsMain.tblMissionLine(3).FalconX
                    fclsMain.tblMissionLine(4).FalconY = fclsMain.tblMissionLine(3).FalconY
                    fclsMain.tblMissionLine(4).FalconZ = fclsMain.tblMissionLine(3).FalconZ

                    fclsMain.tblCampLine(3).FalconX = fclsMain.tblCampLine(2).FalconX
                    fclsMain.tblCampLine(3).FalconY = fclsMain.tblCampLine(2).FalconY
                    fclsMain.tblCampLine(3).FalconZ = fclsMain.tblCampLine(2).FalconZ
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.tblMissionLine(2).FalconX
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.tblMissionLine(2).FalconY
                    fclsMain.tblMissionLine(3).FalconZ = fclsMain.tblMissionLine(2).FalconZ

                    ' Slot 2 takes the new point only after its old value has been moved into slot
                    ' 3 above. Its Z is reset to 0 while the points behind it keep their own Z.
                    fclsMain.tblCampLine(2).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(2).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(2).FalconZ = 0
                    fclsMain.tblMissionLine(2).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(2).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(2).FalconZ = 0
                End If
                ' A P4 insert needs a single copy: slot 3 moves into slot 4 and the old slot 4
                ' point is discarded. A, B, C, D becomes A, B, N, C.
                If chbAdd_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(4).FalconX = fclsMain.tblCampLine(3).FalconX
                    fclsMain.tblCampLine(4).FalconY = fclsMain.tblCampLine(3).FalconY
                    fclsMain.tblCampLine(4).FalconZ = fclsMain.tblCampLine(3).FalconZ
                    fclsMain.tblMissionLine(4).FalconX = fclsMain.tblMissionLine(3).FalconX
                    fclsMain.tblMissionLine(4).FalconY = fclsMain.tblMissionLine(3).FalconY
                    fclsMain.tblMissionLine(4).FalconZ = fclsMain.tblMissionLine(3).FalconZ

                    ' Slot 3 holds the new point after a P4 insert. Slots 1 and 2 are not touched
                    ' by this block.
                    fclsMain.tblCampLine(3).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(3).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(3).FalconZ = 0
                    fclsMain.tblMissionLine(3).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(3).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(3).FalconZ = 0
                End If
            Case 2
                If chbAdd_P2.CheckState = CheckState.Checked Then
                    ' The order is again back to front, 9 from 8, 8 from 7, 7 from 6. With A, B,
                    ' C, D in slots 6 to 9, a P2 insert yields N, A, B, C.
                    fclsMain.tblCampLine(9).FalconX = fclsMain.tblCampLine(8).FalconX
                    fclsMain.tblCampLine(9).FalconY = fclsMain.tblCampLine(8).FalconY
                    fclsMain.tblCampLine(9).FalconZ = fclsMain.tblCampLine(8).FalconZ
                    fclsMain.tblMissionLine(9).FalconX = fclsMain.tblMissionLine(8).FalconX
                    fclsMain.tblMissionLine(9).FalconY = fclsMain.tblMissionLine(8).FalconY
                    fclsMain.tblMissionLine(9).FalconZ = fclsMain.tblMissionLine(8).FalconZ

                    fclsMain.tblCampLine(8).FalconX = fclsMain.tblCampLine(7).FalconX
                    fclsMain.tblCampLine(8).FalconY = fclsMain.tblCampLine(7).FalconY
                    fclsMain.tblCampLine(8).FalconZ = fclsMain.tblCampLine(7).FalconZ
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.tblMissionLine(7).FalconX
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.tblMissionLine(7).FalconY
                    fclsMain.tblMissionLine(8).FalconZ = fclsMain.tblMissionLine(7).FalconZ

                    fclsMain.tblCampLine(7).FalconX = fclsMain.tblCampLine(6).FalconX
                    fclsMain.tblCampLine(7).FalconY = fclsMain.tblCampLine(6).FalconY
                    fclsMain.tblCampLine(7).FalconZ = fclsMain.tblCampLine(6).FalconZ
                    fclsMain.tblMissionLine(7).FalconX = fclsMain.tblMissionLine(6).FalconX
                    fclsMain.tblMissionLine(7).FalconY = fclsMain.tblMissionLine(6).FalconY
                    fclsMain.tblMissionLine(7).FalconZ = fclsMain.tblMissionLine(6).FalconZ

                    fclsMain.tblCampLine(6).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(6).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(6).FalconZ = 0
                    fclsMain.tblMissionLine(6).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(6).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(6).FalconZ = 0

                End If
                If chbAdd_P3.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(9).FalconX = fclsMain.tblCampLine(8).FalconX
                    fclsMain.tblCampLine(9).FalconY = fclsMain.tblCampLine(8).FalconY
                    fclsMain.tblCampLine(9).FalconZ = fclsMain.tblCampLine(8).FalconZ
                    fclsMain.tblMissionLine(9).FalconX = fclsMain.tblMissionLine(8).FalconX
                    fclsMain.tblMissionLine(9).FalconY = fclsMain.tblMissionLine(8).FalconY
                    fclsMain.tblMissionLine(9).FalconZ = fclsMain.tblMissionLine(8).FalconZ

                    fclsMain.tblCampLine(8).FalconX = fclsMain.tblCampLine(7).FalconX
                    fclsMain.tblCampLine(8).FalconY = fclsMain.tblCampLine(7).FalconY
                    fclsMain.tblCampLine(8).FalconZ = fclsMain.tblCampLine(7).FalconZ
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.tblMissionLine(7).FalconX
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.tblMissionLine(7).FalconY
                    fclsMain.tblMissionLine(8).FalconZ = fclsMain.tblMissionLine(7).FalconZ

                    fclsMain.tblCampLine(7).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(7).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(7).FalconZ = 0
                    fclsMain.tblMissionLine(7).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(7).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(7).FalconZ = 0
                End If
                If chbAdd_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(9).FalconX = fclsMain.tblCampLine(8).FalconX
                    fclsMain.tblCampLine(9).FalconY = fclsMain.tblCampLine(8).FalconY
                    fclsMain.tblCampLine(9).FalconZ = fclsMain.tblCampLine(8).FalconZ
                    fclsMain.tblMissionLine(9).FalconX = fclsMain.tblMissionLine(8).FalconX
                    fclsMain.tblMissionLine(9).FalconY = fclsMain.tblMissionLine(8).FalconY
                    fclsMain.tblMissionLine(9).FalconZ = fclsMain.tblMissionLine(8).FalconZ

                    fclsMain.tblCampLine(8).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(8).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(8).FalconZ = 0
                    fclsMain.tblMissionLine(8).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(8).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(8).FalconZ = 0
                End If
            Case 3
                If chbAdd_P2.CheckState = CheckState.Checked Then
                    ' The descending order 14, 13, 12 is what preserves each point as it moves one
                    ' slot back. With A, B, C, D in slots 11 to 14, P2 gives N, A, B, C.
                    fclsMain.tblCampLine(14).FalconX = fclsMain.tblCampLine(13).FalconX
                    fclsMain.tblCampLine(14).FalconY = fclsMain.tblCampLine(13).FalconY
                    fclsMain.tblCampLine(14).FalconZ = fclsMain.tblCampLine(13).FalconZ
                    fclsMain.tblMissionLine(14).FalconX = fclsMain.tblMissionLine(13).FalconX
                    fclsMain.tblMissionLine(14).FalconY = fclsMain.tblMissionLine(13).FalconY
                    fclsMain.tblMissionLine(14).FalconZ = fclsMain.tblMissionLine(13).FalconZ

                    fclsMain.tblCampLine(13).FalconX = fclsMain.tblCampLine(12).FalconX
                    fclsMain.tblCampLine(13).FalconY = fclsMain.tblCampLine(12).FalconY
                    fclsMain.tblCampLine(13).FalconZ = fclsMain.tblCampLine(12).FalconZ
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.tblMissionLine(12).FalconX
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.tblMissionLine(12).FalconY
                    fclsMain.tblMissionLine(13).FalconZ = fclsMain.tblMissionLine(12).FalconZ

                    fclsMain.tblCampLine(12).FalconX = fclsMain.tblCampLine(11).FalconX
                    fclsMain.tblCampLine(12).FalconY = fclsMain.tblCampLine(11).FalconY
                    fclsMain.tblCampLine(12).FalconZ = fclsMain.tblCampLine(11).FalconZ
                    fclsMain.tblMissionLine(12).FalconX = fclsMain.tblMissionLine(11).FalconX
                    fclsMain.tblMissionLine(12).FalconY = fclsMain.tblMissionLine(11).FalconY
                    fclsMain.tblMissionLine(12).FalconZ = fclsMain.tblMissionLine(11).FalconZ

                    fclsMain.tblCampLine(11).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(11).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(11).FalconZ = 0
                    fclsMain.tblMissionLine(11).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(11).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(11).FalconZ = 0

                End If
                If chbAdd_P3.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(14).FalconX = fclsMain.tblCampLine(13).FalconX
                    fclsMain.tblCampLine(14).FalconY = fclsMain.tblCampLine(13).FalconY
                    fclsMain.tblCampLine(14).FalconZ = fclsMain.tblCampLine(13).FalconZ
                    fclsMain.tblMissionLine(14).FalconX = fclsMain.tblMissionLine(13).FalconX
                    fclsMain.tblMissionLine(14).FalconY = fclsMain.tblMissionLine(13).FalconY
                    fclsMain.tblMissionLine(14).FalconZ = fclsMain.tblMissionLine(13).FalconZ

                    fclsMain.tblCampLine(13).FalconX = fclsMain.tblCampLine(12).FalconX
                    fclsMain.tblCampLine(13).FalconY = fclsMain.tblCampLine(12).FalconY
                    fclsMain.tblCampLine(13).FalconZ = fclsMain.tblCampLine(12).FalconZ
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.tblMissionLine(12).FalconX
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.tblMissionLine(12).FalconY
                    fclsMain.tblMissionLine(13).FalconZ = fclsMain.tblMissionLine(12).FalconZ

                    fclsMain.tblCampLine(12).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(12).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(12).FalconZ = 0
                    fclsMain.tblMissionLine(12).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(12).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(12).FalconZ = 0
                End If
                If chbAdd_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(14).FalconX = fclsMain.tblCampLine(13).FalconX
                    fclsMain.tblCampLine(14).FalconY = fclsMain.tblCampLine(13).FalconY
                    fclsMain.tblCampLine(14).FalconZ = fclsMain.tblCampLine(13).FalconZ
                    fclsMain.tblMissionLine(14).FalconX = fclsMain.tblMissionLine(13).FalconX
                    fclsMain.tblMissionLine(14).FalconY = fclsMain.tblMissionLine(13).FalconY
                    fclsMain.tblMissionLine(14).FalconZ = fclsMain.tblMissionLine(13).FalconZ

                    fclsMain.tblCampLine(13).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(13).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(13).FalconZ = 0
                    fclsMain.tblMissionLine(13).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(13).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(13).FalconZ = 0
                End If
            Case 4
                If chbAdd_P2.CheckState = CheckState.Checked Then
                    ' Same back-to-front order as the other lines: 19 from 18, 18 from 17, 17 from
                    ' 16. A, B, C, D in slots 16 to 19 becomes N, A, B, C after a P2 insert.
                    fclsMain.tblCampLine(19).FalconX = fclsMain.tblCampLine(18).FalconX
                    fclsMain.tblCampLine(19).FalconY = fclsMain.tblCampLine(18).FalconY
                    fclsMain.tblCampLine(19).FalconZ = fclsMain.tblCampLine(18).FalconZ
                    fclsMain.tblMissionLine(19).FalconX = fclsMain.tblMissionLine(18).FalconX
                    fclsMain.tblMissionLine(19).FalconY = fclsMain.tblMissionLine(18).FalconY
                    fclsMain.tblMissionLine(19).FalconZ = fclsMain.tblMissionLine(18).FalconZ

                    fclsMain.tblCampLine(18).FalconX = fclsMain.tblCampLine(17).FalconX
                    fclsMain.tblCampLine(18).FalconY = fclsMain.tblCampLine(17).FalconY
                    fclsMain.tblCampLine(18).FalconZ = fclsMain.tblCampLine(17).FalconZ
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.tblMissionLine(17).FalconX
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.tblMissionLine(17).FalconY
                    fclsMain.tblMissionLine(18).FalconZ = fclsMain.tblMissionLine(17).FalconZ

                    fclsMain.tblCampLine(17).FalconX = fclsMain.tblCampLine(16).FalconX
                    fclsMain.tblCampLine(17).FalconY = fclsMain.tblCampLine(16).FalconY
                    fclsMain.tblCampLine(17).FalconZ = fclsMain.tblCampLine(16).FalconZ
                    fclsMain.tblMissionLine(17).FalconX = fclsMain.tblMissionLine(16).FalconX
                    fclsMain.tblMissionLine(17).FalconY = fclsMain.tblMissionLine(16).FalconY
                    fclsMain.tblMissionLine(17).FalconZ = fclsMain.tblMissionLine(16).FalconZ

                    ' Slot 16 takes the new point with Z 0. Because the P3 and P4 checks follow,
                    ' checking those boxes too inserts it again further down the same line.
                    fclsMain.tblCampLine(16).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(16).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(16).FalconZ = 0
                    fclsMain.tblMissionLine(16).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(16).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(16).FalconZ = 0

                End If
                If chbAdd_P3.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(19).FalconX = fclsMain.tblCampLine(18).FalconX
                    fclsMain.tblCampLine(19).FalconY = fclsMain.tblCampLine(18).FalconY
                    fclsMain.tblCampLine(19).FalconZ = fclsMain.tblCampLine(18).FalconZ
                    fclsMain.tblMissionLine(19).FalconX = fclsMain.tblMissionLine(18).FalconX
                    fclsMain.tblMissionLine(19).FalconY = fclsMain.tblMissionLine(18).FalconY
                    fclsMain.tblMissionLine(19).FalconZ = fclsMain.tblMissionLine(18).FalconZ

                    fclsMain.tblCampLine(18).FalconX = fclsMain.tblCampLine(17).FalconX
                    fclsMain.tblCampLine(18).FalconY = fclsMain.tblCampLine(17).FalconY
                    fclsMain.tblCampLine(18).FalconZ = fclsMain.tblCampLine(17).FalconZ
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.tblMissionLine(17).FalconX
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.tblMissionLine(17).FalconY
                    fclsMain.tblMissionLine(18).FalconZ = fclsMain.tblMissionLine(17).FalconZ

                    ' The new point goes into slot 17 in both tables. The Z already in slots 18
                    ' and 19 is carried over from the shifted points.
                    fclsMain.tblCampLine(17).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(17).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(17).FalconZ = 0
                    fclsMain.tblMissionLine(17).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(17).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(17).FalconZ = 0
                End If
                If chbAdd_P4.CheckState = CheckState.Checked Then
                    fclsMain.tblCampLine(19).FalconX = fclsMain.tblCampLine(18).FalconX
                    fclsMain.tblCampLine(19).FalconY = fclsMain.tblCampLine(18).FalconY
                    fclsMain.tblCampLine(19).FalconZ = fclsMain.tblCampLine(18).FalconZ
                    fclsMain.tblMissionLine(19).FalconX = fclsMain.tblMissionLine(18).FalconX
                    fclsMain.tblMissionLine(19).FalconY = fclsMain.tblMissionLine(18).FalconY
                    fclsMain.tblMissionLine(19).FalconZ = fclsMain.tblMissionLine(18).FalconZ

                    ' Slot 18 receives the new point last. This is the final table write of the
                    ' method, so both refresh calls below see every change made above.
                    fclsMain.tblCampLine(18).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblCampLine(18).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblCampLine(18).FalconZ = 0
                    fclsMain.tblMissionLine(18).FalconX = fclsMain.CurFeet.X
                    fclsMain.tblMissionLine(18).FalconY = fclsMain.CurFeet.Y
                    fclsMain.tblMissionLine(18).FalconZ = 0
                End If
        End Select

        ' These run after both tables are updated, so the refreshed coordinates include the
        ' inserted point and the shifted ones. They also run when no box was checked or intLine
        ' matched no case.
        fclsMain.cntDTC.GetCallsignCoords()
        ' GetMissionCoords runs right after GetCallsignCoords, once per call to Insert. This
        ' happens no matter how many boxes were checked or how many slots were changed.
        fclsMain.cntDTC.GetMissionCoords()

        ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
        ' caller. This happens even when nothing was inserted.
        DialogResult = DialogResult.OK
    End Sub

End Class
