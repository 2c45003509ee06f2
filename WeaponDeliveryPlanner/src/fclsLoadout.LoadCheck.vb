Partial Public Class fclsLoadout
    Inherits Form

#Region " Weapon Load Check "

    ''' <summary>
    ''' Returns True when WpnID equals any of the 50 IDs held in slots 0 to 49 of the weapon list of
    ''' hardpoint 1, 2, 3, 4 or 5, and False otherwise. The hardpoints are tried in that order and
    ''' the first match ends the search. An ID found on several hardpoints still gives a single
    ''' True, with no count and no hardpoint reported. An ID stored at slot 50 or above is never
    ''' compared, so it can never make a store loadable. The lists are read from fclsMain on every
    ''' call, so the answer follows whatever they hold at that moment. This function does not change
    ''' them.
    ''' </summary>
    Private Function CanBeLoaded(ByVal WpnID As Integer) As Boolean

        ' Loadable starts as False but is only ever set to True just before it is returned. A
        ' False result comes from the function's default return value, not from this variable.
        Dim Loadable As Boolean = False

        ' Slots 0 to 49 of hardpoint 1 are each copied into their own local. Each local's name is
        ' tied to its slot index, and the same index is read again for every later hardpoint. The
        ' name therefore marks a position in the list, not which store a given hardpoint carries
        ' there. Adding a slot means adding a local, an assignment in each of the five blocks and
        ' a term in each of the five tests.
        Dim Missile1 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(0)
        ' Nothing is compared while these reads run: all 50 slots of hardpoint 1 are loaded into
        ' locals first and tested together below. So even when WpnID sits in slot 0, slots 1 to 49
        ' are still read. A read that fails at any of them ends the call with an exception before
        ' the test for this hardpoint is reached.
        Dim Missile1SameFamily As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(1)
        Dim Missile1SameFamilyWIP As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(2)
        Dim Missile1SameFamilyWIPNoJammer As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(3)
        ' Slot 4 starts a run of locals named differently from slots 0 to 3, but the test treats
        ' every local alike: each one is a single equality joined by Or. No slot has priority over
        ' another, and the name a local carries decides nothing about whether a match on it is
        ' accepted.
        Dim Bomb1 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(4)
        Dim Bomb2 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(5)
        Dim Bomb3 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(6)
        Dim Bomb4 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(7)
        Dim Bomb5 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(8)
        ' A value stored twice in one list, say in slots 9 and 10, makes two terms of the test
        ' true at once. Or still collapses them to one True, so a duplicate within a list neither
        ' helps nor harms the result.
        Dim HypBomb1 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(9)
        Dim HypBomb2 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(10)
        Dim LGB1 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(11)
        Dim LGB2 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(12)
        Dim LGB3 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(13)
        Dim LGB4 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(14)
        ' Slot 15 and slot 49 go into different locals even though both names start alike. Each
        ' slot needs a local of its own. If two reads targeted the same local, the later read
        ' would overwrite the earlier one before the test, and the earlier slot would drop out of
        ' the check on that hardpoint without any error.
        Dim JDAM1 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(15)
        Dim JDAM2 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(16)
        Dim JDAM3 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(17)
        Dim JDAM4 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(18)
        Dim JDAM5 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(19)
        Dim JDAM6 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(20)
        Dim AGM881 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(21)
        Dim AGM882 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(22)
        Dim AGM883 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(23)
        Dim AGM881C As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(24)
        ' The result depends only on the set of values in slots 0 to 49, not on which local
        ' receives which slot or on the order of the terms. Swapping the target locals of two
        ' reads here, or reordering terms in the test, changes no answer, as long as every one of
        ' the 50 slots still reaches a tested local.
        Dim AGM84A1 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(25)
        Dim AGM84A2 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(26)
        Dim AGM841 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(27)
        Dim AGM842 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(28)
        Dim AGM1261 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(29)
        Dim AGM1262 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(30)
        Dim AGM1263 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(31)
        Dim AGM1264 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(32)
        ' The expression fclsMain.WeaponListDataTable(...) is written out and evaluated again for
        ' each slot rather than held once for the hardpoint. Each line therefore looks up the
        ' hardpoint's entry anew before taking its WeaponID slot. The index into
        ' WeaponListDataTable is the Hardpoint member, not a number written here.
        Dim AGM641 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(33)
        Dim AGM642 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(34)
        Dim AGM65A As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(35)
        Dim AGM65E As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(36)
        ' Integer equality is exact: the comparison has no tolerance and no grouping, so two
        ' stores whose IDs differ by one are unrelated here. Only an identical Integer in one of
        ' the 50 slots counts.
        Dim AGM65F As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(37)
        Dim AGM65L As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(38)
        Dim AGM621 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(39)
        Dim AGM622 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(40)
        ' Whatever value a list uses to fill an unused slot is compared like any real ID. If WpnID
        ' equals that filler value, the test matches and the call returns True whenever any of the
        ' five lists has an unused slot among 0 to 49.
        Dim AGM122 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(41)
        Dim AGM1232 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(42)
        Dim AGM1233 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(43)
        Dim AGM1234 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(44)
        Dim AGM1235 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(45)
        Dim AGM1271 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(46)
        Dim AGM1272 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(47)
        Dim AGM1273 As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(48)
        ' This is the last Dim in the function. All 50 locals are declared here with hardpoint 1
        ' values. The blocks for hardpoints 2 to 5 only reassign them, which is why those blocks
        ' carry no Dim.
        Dim JDAM2WIP As Integer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_1).WeaponID(49)

        ' In Visual Basic, Or evaluates both sides every time, so all 50 comparisons run even
        ' after an early match. The comparisons only read locals, so the result is the same as
        ' OrElse would give. One equal slot is enough to make the whole test true for this
        ' hardpoint.
        If WpnID = Missile1 Or WpnID = Missile1SameFamily Or WpnID = Missile1SameFamilyWIP Or _
                WpnID = Missile1SameFamilyWIPNoJammer Or WpnID = Bomb1 Or WpnID = Bomb2 Or WpnID = Bomb3 Or _
                WpnID = Bomb4 Or WpnID = Bomb5 Or WpnID = HypBomb1 Or WpnID = HypBomb2 Or _
                WpnID = LGB1 Or WpnID = LGB2 Or WpnID = LGB3 Or WpnID = LGB4 Or _
                WpnID = JDAM1 Or WpnID = JDAM2 Or WpnID = JDAM3 Or WpnID = JDAM4 Or WpnID = JDAM5 Or WpnID = JDAM6 Or _
                WpnID = AGM881 Or WpnID = AGM882 Or WpnID = AGM883 Or WpnID = AGM881C Or _
                WpnID = AGM84A1 Or WpnID = AGM84A2 Or WpnID = AGM841 Or WpnID = AGM842 Or _
                WpnID = AGM1261 Or WpnID = AGM1262 Or WpnID = AGM1263 Or WpnID = AGM1264 Or _
                WpnID = AGM641 Or WpnID = AGM642 Or WpnID = AGM65A Or WpnID = AGM65E Or WpnID = AGM65F Or WpnID = AGM65L Or _
                WpnID = AGM621 Or WpnID = AGM622 Or WpnID = AGM122 Or _
                WpnID = AGM1232 Or WpnID = AGM1233 Or WpnID = AGM1234 Or WpnID = AGM1235 Or _
                WpnID = AGM1271 Or WpnID = AGM1272 Or WpnID = AGM1273 Or WpnID = JDAM2WIP Then
            ' Setting the flag and returning together means a match on hardpoint 1 skips reading
            ' the other four lists.
            Loadable = True
            ' Example: WpnID is stored in slot 12 of hardpoint 1 and in slot 3 of hardpoint 4. The
            ' return here happens after exactly 50 reads and one test. Hardpoint 4 is never read,
            ' so an unreadable entry in its list cannot surface on this call.
            Return Loadable
        End If

        ' The same locals are refilled from hardpoint 2. All 50 are overwritten before the next
        ' test, so no value left from hardpoint 1 takes part in this comparison.
        Missile1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(0)
        ' Each read in this block is the hardpoint 1 read with Hpt_1 replaced by Hpt_2, at the
        ' same slot index. When a block is copied for another hardpoint, every one of its 50 enum
        ' references has to be changed. One left behind would test that slot of an earlier
        ' hardpoint again and leave the same slot of this hardpoint unread.
        Missile1SameFamily = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(1)
        Missile1SameFamilyWIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(2)
        Missile1SameFamilyWIPNoJammer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(3)
        Bomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(4)
        Bomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(5)
        Bomb3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(6)
        Bomb4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(7)
        Bomb5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(8)
        HypBomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(9)
        HypBomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(10)
        LGB1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(11)
        LGB2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(12)
        LGB3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(13)
        LGB4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(14)
        JDAM1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(15)
        JDAM2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(16)
        JDAM3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(17)
        ' There is no Try block anywhere in the function. If a read from hardpoint 2 throws, the
        ' exception leaves CanBeLoaded at that read. The caller then receives neither True nor
        ' False, even if WpnID sits in a later slot or on a later hardpoint that would have
        ' matched.
        JDAM4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(18)
        JDAM5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(19)
        JDAM6 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(20)
        AGM881 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(21)
        AGM882 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(22)
        AGM883 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(23)
        AGM881C = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(24)
        AGM84A1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(25)
        AGM84A2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(26)
        AGM841 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(27)
        AGM842 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(28)
        AGM1261 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(29)
        AGM1262 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(30)
        AGM1263 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(31)
        AGM1264 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(32)
        AGM641 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(33)
        AGM642 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(34)
        AGM65A = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(35)
        AGM65E = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(36)
        AGM65F = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(37)
        ' Hardpoint 2 values land in the locals in the same slot order as for hardpoint 1, so slot
        ' 38 feeds the same local on every hardpoint. The test does not need that alignment, since
        ' any local may hold any slot. Keeping it lets the five blocks be compared line by line
        ' when one of them is edited.
        AGM65L = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(38)
        AGM621 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(39)
        AGM622 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(40)
        AGM122 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(41)
        AGM1232 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(42)
        AGM1233 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(43)
        AGM1234 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(44)
        AGM1235 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(45)
        AGM1271 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(46)
        AGM1272 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(47)
        AGM1273 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(48)
        ' This read ends the refill. By now 100 slot reads have run, 50 per hardpoint, and the
        ' test below is only the second comparison pass of the call.
        JDAM2WIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_2).WeaponID(49)

        ' This test must list the same 50 locals as the test for hardpoint 1. A term left out here
        ' would leave that slot unchecked on hardpoint 2 only.
        If WpnID = Missile1 Or WpnID = Missile1SameFamily Or WpnID = Missile1SameFamilyWIP Or _
                WpnID = Missile1SameFamilyWIPNoJammer Or WpnID = Bomb1 Or WpnID = Bomb2 Or WpnID = Bomb3 Or _
                WpnID = Bomb4 Or WpnID = Bomb5 Or WpnID = HypBomb1 Or WpnID = HypBomb2 Or _
                WpnID = LGB1 Or WpnID = LGB2 Or WpnID = LGB3 Or WpnID = LGB4 Or _
                WpnID = JDAM1 Or WpnID = JDAM2 Or WpnID = JDAM3 Or WpnID = JDAM4 Or WpnID = JDAM5 Or WpnID = JDAM6 Or _
                WpnID = AGM881 Or WpnID = AGM882 Or WpnID = AGM883 Or WpnID = AGM881C Or _
                WpnID = AGM84A1 Or WpnID = AGM84A2 Or WpnID = AGM841 Or WpnID = AGM842 Or _
                WpnID = AGM1261 Or WpnID = AGM1262 Or WpnID = AGM1263 Or WpnID = AGM1264 Or _
                WpnID = AGM641 Or WpnID = AGM642 Or WpnID = AGM65A Or WpnID = AGM65E Or WpnID = AGM65F Or WpnID = AGM65L Or _
                WpnID = AGM621 Or WpnID = AGM622 Or WpnID = AGM122 Or _
                WpnID = AGM1232 Or WpnID = AGM1233 Or WpnID = AGM1234 Or WpnID = AGM1235 Or _
                WpnID = AGM1271 Or WpnID = AGM1272 Or WpnID = AGM1273 Or WpnID = JDAM2WIP Then
            ' Reaching this line means none of hardpoint 1's slots 0 to 49 equalled WpnID and at
            ' least one of hardpoint 2's did. Loadable is still False up to this assignment, as it
            ' has been since its declaration.
            Loadable = True
            ' A call that returns here has done 100 reads and two full tests of 50 comparisons
            ' each. Hardpoints 3 to 5 stay unread.
            Return Loadable
        End If

        ' The locals are refilled from hardpoint 3, using the same slot indices as before.
        Missile1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(0)
        ' The search does not care what is stored in hardpoint 3's slots, only whether one of them
        ' equals WpnID. An ID carried by hardpoint 3 alone is found no matter what hardpoints 1
        ' and 2 hold, because their failed tests leave nothing behind but locals that are
        ' overwritten here.
        Missile1SameFamily = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(1)
        Missile1SameFamilyWIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(2)
        Missile1SameFamilyWIPNoJammer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(3)
        Bomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(4)
        Bomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(5)
        Bomb3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(6)
        Bomb4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(7)
        Bomb5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(8)
        HypBomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(9)
        HypBomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(10)
        LGB1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(11)
        LGB2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(12)
        LGB3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(13)
        LGB4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(14)
        JDAM1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(15)
        JDAM2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(16)
        JDAM3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(17)
        JDAM4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(18)
        JDAM5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(19)
        JDAM6 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(20)
        AGM881 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(21)
        AGM882 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(22)
        ' WpnID and every slot are plain Integer values compared with =, with no range check. A
        ' negative or otherwise unassigned ID is searched exactly like a real one. If no slot
        ' holds it, the call simply returns False after all five hardpoints.
        AGM883 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(23)
        AGM881C = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(24)
        AGM84A1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(25)
        AGM84A2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(26)
        AGM841 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(27)
        AGM842 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(28)
        AGM1261 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(29)
        AGM1262 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(30)
        AGM1263 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(31)
        AGM1264 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(32)
        ' The Or chain runs all 50 comparisons for hardpoint 3 wherever the match lies. Each
        ' hardpoint therefore costs a fixed 50 reads and 50 comparisons, so the time a call takes
        ' depends on which hardpoint matches, not on which slot.
        AGM641 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(33)
        AGM642 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(34)
        AGM65A = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(35)
        AGM65E = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(36)
        AGM65F = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(37)
        AGM65L = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(38)
        AGM621 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(39)
        AGM622 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(40)
        AGM122 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(41)
        AGM1232 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(42)
        AGM1233 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(43)
        AGM1234 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(44)
        AGM1235 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(45)
        AGM1271 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(46)
        AGM1272 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(47)
        AGM1273 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(48)
        ' With this read, 150 slots have been read. A call for an ID held on no hardpoint still
        ' has 100 reads and two tests ahead before it can return.
        JDAM2WIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_3).WeaponID(49)

        ' For example, if WpnID sits only at slot 37 of hardpoint 3, the tests for hardpoints 1
        ' and 2 fail and this one succeeds. True is then returned before the lists of hardpoints 4
        ' and 5 are read.
        If WpnID = Missile1 Or WpnID = Missile1SameFamily Or WpnID = Missile1SameFamilyWIP Or _
                WpnID = Missile1SameFamilyWIPNoJammer Or WpnID = Bomb1 Or WpnID = Bomb2 Or WpnID = Bomb3 Or _
                WpnID = Bomb4 Or WpnID = Bomb5 Or WpnID = HypBomb1 Or WpnID = HypBomb2 Or _
                WpnID = LGB1 Or WpnID = LGB2 Or WpnID = LGB3 Or WpnID = LGB4 Or _
                WpnID = JDAM1 Or WpnID = JDAM2 Or WpnID = JDAM3 Or WpnID = JDAM4 Or WpnID = JDAM5 Or WpnID = JDAM6 Or _
                WpnID = AGM881 Or WpnID = AGM882 Or WpnID = AGM883 Or WpnID = AGM881C Or _
                WpnID = AGM84A1 Or WpnID = AGM84A2 Or WpnID = AGM841 Or WpnID = AGM842 Or _
                WpnID = AGM1261 Or WpnID = AGM1262 Or WpnID = AGM1263 Or WpnID = AGM1264 Or _
                WpnID = AGM641 Or WpnID = AGM642 Or WpnID = AGM65A Or WpnID = AGM65E Or WpnID = AGM65F Or WpnID = AGM65L Or _
                WpnID = AGM621 Or WpnID = AGM622 Or WpnID = AGM122 Or _
                WpnID = AGM1232 Or WpnID = AGM1233 Or WpnID = AGM1234 Or WpnID = AGM1235 Or _
                WpnID = AGM1271 Or WpnID = AGM1272 Or WpnID = AGM1273 Or WpnID = JDAM2WIP Then
            ' This line is reached only after the tests for hardpoints 1 and 2 both failed and
            ' this one succeeded. The first matching hardpoint wins, so an ID that is also present
            ' on hardpoint 5 is still answered here.
            Loadable = True
            ' A return from this line has read 150 slots, 50 from each of hardpoints 1 to 3.
            Return Loadable
        End If

        ' The locals are refilled from hardpoint 4. This block is reached only when none of the
        ' first three hardpoints held WpnID in slots 0 to 49.
        Missile1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(0)
        ' Each hardpoint is read by its own expressions at the moment its block starts. A call
        ' that returns earlier never reads hardpoint 4's list at all, so an unreadable entry in it
        ' shows only for IDs missing from hardpoints 1 to 3.
        Missile1SameFamily = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(1)
        Missile1SameFamilyWIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(2)
        Missile1SameFamilyWIPNoJammer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(3)
        Bomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(4)
        Bomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(5)
        Bomb3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(6)
        Bomb4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(7)
        Bomb5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(8)
        HypBomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(9)
        HypBomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(10)
        LGB1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(11)
        LGB2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(12)
        LGB3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(13)
        LGB4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(14)
        JDAM1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(15)
        JDAM2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(16)
        JDAM3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(17)
        JDAM4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(18)
        JDAM5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(19)
        JDAM6 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(20)
        AGM881 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(21)
        AGM882 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(22)
        AGM883 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(23)
        AGM881C = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(24)
        AGM84A1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(25)
        ' The test below must name exactly the locals assigned in this block. A local assigned
        ' here but left out of the test is read and never checked. A local in the test but not
        ' reassigned here would still hold hardpoint 3's value for that slot and be compared
        ' again.
        AGM84A2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(26)
        AGM841 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(27)
        AGM842 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(28)
        AGM1261 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(29)
        AGM1262 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(30)
        AGM1263 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(31)
        AGM1264 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(32)
        AGM641 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(33)
        AGM642 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(34)
        AGM65A = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(35)
        ' Hardpoint 4 uses the same slot numbering as every other hardpoint, with no per-hardpoint
        ' limit. A store placed at slot 49 of hardpoint 4 counts just as one at slot 0 does.
        AGM65E = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(36)
        AGM65F = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(37)
        AGM65L = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(38)
        AGM621 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(39)
        AGM622 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(40)
        AGM122 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(41)
        AGM1232 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(42)
        AGM1233 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(43)
        AGM1234 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(44)
        AGM1235 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(45)
        AGM1271 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(46)
        AGM1272 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(47)
        AGM1273 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(48)
        ' After this read the function has read 200 slots. The comparison that follows is the
        ' fourth of at most five.
        JDAM2WIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_4).WeaponID(49)

        ' This test must list the same 50 locals as the other four, in step with the reads above
        ' it.
        If WpnID = Missile1 Or WpnID = Missile1SameFamily Or WpnID = Missile1SameFamilyWIP Or _
                WpnID = Missile1SameFamilyWIPNoJammer Or WpnID = Bomb1 Or WpnID = Bomb2 Or WpnID = Bomb3 Or _
                WpnID = Bomb4 Or WpnID = Bomb5 Or WpnID = HypBomb1 Or WpnID = HypBomb2 Or _
                WpnID = LGB1 Or WpnID = LGB2 Or WpnID = LGB3 Or WpnID = LGB4 Or _
                WpnID = JDAM1 Or WpnID = JDAM2 Or WpnID = JDAM3 Or WpnID = JDAM4 Or WpnID = JDAM5 Or WpnID = JDAM6 Or _
                WpnID = AGM881 Or WpnID = AGM882 Or WpnID = AGM883 Or WpnID = AGM881C Or _
                WpnID = AGM84A1 Or WpnID = AGM84A2 Or WpnID = AGM841 Or WpnID = AGM842 Or _
                WpnID = AGM1261 Or WpnID = AGM1262 Or WpnID = AGM1263 Or WpnID = AGM1264 Or _
                WpnID = AGM641 Or WpnID = AGM642 Or WpnID = AGM65A Or WpnID = AGM65E Or WpnID = AGM65F Or WpnID = AGM65L Or _
                WpnID = AGM621 Or WpnID = AGM622 Or WpnID = AGM122 Or _
                WpnID = AGM1232 Or WpnID = AGM1233 Or WpnID = AGM1234 Or WpnID = AGM1235 Or _
                WpnID = AGM1271 Or WpnID = AGM1272 Or WpnID = AGM1273 Or WpnID = JDAM2WIP Then
            ' A match here means the tests for hardpoints 1 to 3 all failed. Hardpoint 5 stays
            ' unread.
            Loadable = True
            ' By this return, 200 reads and four tests have run.
            Return Loadable
        End If

        ' The locals are refilled from hardpoint 5, the last list consulted.
        Missile1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(0)
        ' Hardpoint 5 is read last, and only when WpnID was found nowhere on hardpoints 1 to 4.
        ' Checking a further hardpoint would need another block of 50 reads and a test placed
        ' before End Function, because that fall-through is what yields False.
        Missile1SameFamily = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(1)
        Missile1SameFamilyWIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(2)
        Missile1SameFamilyWIPNoJammer = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(3)
        Bomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(4)
        Bomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(5)
        Bomb3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(6)
        Bomb4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(7)
        Bomb5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(8)
        HypBomb1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(9)
        HypBomb2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(10)
        LGB1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(11)
        LGB2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(12)
        LGB3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(13)
        LGB4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(14)
        JDAM1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(15)
        JDAM2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(16)
        JDAM3 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(17)
        JDAM4 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(18)
        JDAM5 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(19)
        JDAM6 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(20)
        AGM881 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(21)
        AGM882 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(22)
        AGM883 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(23)
        AGM881C = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(24)
        AGM84A1 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(25)
        ' Every slot of hardpoint 5 is read even if WpnID matches an early one, so once entered,
        ' this block always costs its full 50 reads.
        AGM84A2 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(26)
        AGM841 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(27)
        AGM842 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(28)
        AGM1261 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(29)
        AGM1262 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(30)
        AGM1263 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(31)
        AGM1264 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(32)
        AGM641 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(33)
        AGM642 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(34)
        AGM65A = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(35)
        AGM65E = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(36)
        AGM65F = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(37)
        AGM65L = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(38)
        AGM621 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(39)
        AGM622 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(40)
        AGM122 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(41)
        AGM1232 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(42)
        AGM1233 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(43)
        AGM1234 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(44)
        AGM1235 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(45)
        AGM1271 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(46)
        AGM1272 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(47)
        AGM1273 = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(48)
        ' This final read completes all 250 reads a call can make: 50 slots on each of 5
        ' hardpoints. An ID held nowhere always reaches this point, so absent IDs are the slowest
        ' case for this function.
        JDAM2WIP = fclsMain.WeaponListDataTable(fclsMain.Hardpoint.Hpt_5).WeaponID(49)

        ' Hardpoint 5 is the last one tried. If this test also fails, execution reaches End
        ' Function with no Return. Visual Basic then returns the Boolean default, False, and that
        ' default is the only path by which a store is refused.
        If WpnID = Missile1 Or WpnID = Missile1SameFamily Or WpnID = Missile1SameFamilyWIP Or _
                WpnID = Missile1SameFamilyWIPNoJammer Or WpnID = Bomb1 Or WpnID = Bomb2 Or WpnID = Bomb3 Or _
                WpnID = Bomb4 Or WpnID = Bomb5 Or WpnID = HypBomb1 Or WpnID = HypBomb2 Or _
                WpnID = LGB1 Or WpnID = LGB2 Or WpnID = LGB3 Or WpnID = LGB4 Or _
                WpnID = JDAM1 Or WpnID = JDAM2 Or WpnID = JDAM3 Or WpnID = JDAM4 Or WpnID = JDAM5 Or WpnID = JDAM6 Or _
                WpnID = AGM881 Or WpnID = AGM882 Or WpnID = AGM883 Or WpnID = AGM881C Or _
                WpnID = AGM84A1 Or WpnID = AGM84A2 Or WpnID = AGM841 Or WpnID = AGM842 Or _
                WpnID = AGM1261 Or WpnID = AGM1262 Or WpnID = AGM1263 Or WpnID = AGM1264 Or _
                WpnID = AGM641 Or WpnID = AGM642 Or WpnID = AGM65A Or WpnID = AGM65E Or WpnID = AGM65F Or WpnID = AGM65L Or _
                WpnID = AGM621 Or WpnID = AGM622 Or WpnID = AGM122 Or _
                WpnID = AGM1232 Or WpnID = AGM1233 Or WpnID = AGM1234 Or WpnID = AGM1235 Or _
                WpnID = AGM1271 Or WpnID = AGM1272 Or WpnID = AGM1273 Or WpnID = JDAM2WIP Then
            ' A match on the final hardpoint gives True. Without it, the function falls through to
            ' the default False.
            Loadable = True
            ' Example: WpnID is held only in slot 0 of hardpoint 5. The four earlier tests fail,
            ' all 250 slots are read, and this Return gives True. If slot 0 held any other value
            ' and no other slot matched, control would pass End If and End Function, and the call
            ' would give False.
            Return Loadable
        End If

    End Function

#End Region

End Class
