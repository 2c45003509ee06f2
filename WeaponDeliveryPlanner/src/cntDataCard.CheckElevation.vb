' Fills index 5 of each of the 24 arrays arrSTPT1 through arrSTPT24 when that slot holds "--" or
' "0", taking the value from the row of the same number in a table on fclsMain. The flag
' fclsMain.cntDTC.blnCamp_TE picks the source: tblCampSTPT when True, tblMissionSTPT otherwise.
' arrSTPTn always reads row n, so rows 1 to 24 must exist in whichever table is chosen. Slots
' holding any other value are left untouched, so the method only fills gaps and keeps values
' already set.
Imports WeaponDeliveryPlanner.clsMain
Imports DorveTo.ThirdParty.ZipStorer
Imports DorveTo
Imports System.Math

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Methods"
    ''' <summary>
    ''' Takes no arguments and returns nothing. It works only on shared state: it reads the flag and
    ''' tables on fclsMain and writes the arrSTPTn fields of this control, so callers see its effect
    ''' through those arrays.
    ''' </summary>
    Sub CheckElevation()
        ' The flag is tested once per call, so all 24 slots draw from the same table and one call
        ' never mixes campaign and mission rows.
        If fclsMain.cntDTC.blnCamp_TE = True Then

            ' Both comparisons run because Or does not short-circuit, and either match counts the
            ' slot as empty. A value such as "00" or " 0" matches neither test, so it is kept.
            If arrSTPT1(5) = "--" Or arrSTPT1(5) = "0" Then
                ' FalconZ is negated, then CInt rounds to the nearest whole number with ties going
                ' to the even one. FalconZ -1234.6 becomes 1234.6 and stores 1235, while -12.5
                ' becomes 12.5 and stores 12. A result outside the Integer range makes CInt throw
                ' OverflowException.
                arrSTPT1(5) = CInt(fclsMain.tblCampSTPT(1).FalconZ * -1)
            End If
            ' Each block repeats the same test for the next array and row number. A change to the
            ' rule must be made in all 48 blocks, 24 in each branch, with the array number and row
            ' number kept equal.
            If arrSTPT2(5) = "--" Or arrSTPT2(5) = "0" Then
                arrSTPT2(5) = CInt(fclsMain.tblCampSTPT(2).FalconZ * -1)
            End If
            If arrSTPT3(5) = "--" Or arrSTPT3(5) = "0" Then
                arrSTPT3(5) = CInt(fclsMain.tblCampSTPT(3).FalconZ * -1)
            End If
            If arrSTPT4(5) = "--" Or arrSTPT4(5) = "0" Then
                arrSTPT4(5) = CInt(fclsMain.tblCampSTPT(4).FalconZ * -1)
            End If
            If arrSTPT5(5) = "--" Or arrSTPT5(5) = "0" Then
                arrSTPT5(5) = CInt(fclsMain.tblCampSTPT(5).FalconZ * -1)
            End If
            If arrSTPT6(5) = "--" Or arrSTPT6(5) = "0" Then
                arrSTPT6(5) = CInt(fclsMain.tblCampSTPT(6).FalconZ * -1)
            End If
            If arrSTPT7(5) = "--" Or arrSTPT7(5) = "0" Then
                arrSTPT7(5) = CInt(fclsMain.tblCampSTPT(7).FalconZ * -1)
            End If
            If arrSTPT8(5) = "--" Or arrSTPT8(5) = "0" Then
                arrSTPT8(5) = CInt(fclsMain.tblCampSTPT(8).FalconZ * -1)
            End If
            If arrSTPT9(5) = "--" Or arrSTPT9(5) = "0" Then
                arrSTPT9(5) = CInt(fclsMain.tblCampSTPT(9).FalconZ * -1)
            End If
            If arrSTPT10(5) = "--" Or arrSTPT10(5) = "0" Then
                arrSTPT10(5) = CInt(fclsMain.tblCampSTPT(10).FalconZ * -1)
            End If
            If arrSTPT11(5) = "--" Or arrSTPT11(5) = "0" Then
                arrSTPT11(5) = CInt(fclsMain.tblCampSTPT(11).FalconZ * -1)
            End If
            If arrSTPT12(5) = "--" Or arrSTPT12(5) = "0" Then
                arrSTPT12(5) = CInt(fclsMain.tblCampSTPT(12).FalconZ * -1)
            End If
            If arrSTPT13(5) = "--" Or arrSTPT13(5) = "0" Then
                arrSTPT13(5) = CInt(fclsMain.tblCampSTPT(13).FalconZ * -1)
            End If
            If arrSTPT14(5) = "--" Or arrSTPT14(5) = "0" Then
                arrSTPT14(5) = CInt(fclsMain.tblCampSTPT(14).FalconZ * -1)
            End If
            If arrSTPT15(5) = "--" Or arrSTPT15(5) = "0" Then
                arrSTPT15(5) = CInt(fclsMain.tblCampSTPT(15).FalconZ * -1)
            End If
            If arrSTPT16(5) = "--" Or arrSTPT16(5) = "0" Then
                arrSTPT16(5) = CInt(fclsMain.tblCampSTPT(16).FalconZ * -1)
            End If
            If arrSTPT17(5) = "--" Or arrSTPT17(5) = "0" Then
                arrSTPT17(5) = CInt(fclsMain.tblCampSTPT(17).FalconZ * -1)
            End If
            If arrSTPT18(5) = "--" Or arrSTPT18(5) = "0" Then
                arrSTPT18(5) = CInt(fclsMain.tblCampSTPT(18).FalconZ * -1)
            End If
            If arrSTPT19(5) = "--" Or arrSTPT19(5) = "0" Then
                arrSTPT19(5) = CInt(fclsMain.tblCampSTPT(19).FalconZ * -1)
            End If
            If arrSTPT20(5) = "--" Or arrSTPT20(5) = "0" Then
                arrSTPT20(5) = CInt(fclsMain.tblCampSTPT(20).FalconZ * -1)
            End If
            If arrSTPT21(5) = "--" Or arrSTPT21(5) = "0" Then
                arrSTPT21(5) = CInt(fclsMain.tblCampSTPT(21).FalconZ * -1)
            End If
            If arrSTPT22(5) = "--" Or arrSTPT22(5) = "0" Then
                arrSTPT22(5) = CInt(fclsMain.tblCampSTPT(22).FalconZ * -1)
            End If
            If arrSTPT23(5) = "--" Or arrSTPT23(5) = "0" Then
                arrSTPT23(5) = CInt(fclsMain.tblCampSTPT(23).FalconZ * -1)
            End If
            If arrSTPT24(5) = "--" Or arrSTPT24(5) = "0" Then
                ' Row 24 is the last row read, in either branch.
                arrSTPT24(5) = CInt(fclsMain.tblCampSTPT(24).FalconZ * -1)
            End If
        Else
            ' The mission branch applies the same empty test and the same negate-and-round rule,
            ' but reads rows from tblMissionSTPT, again matched by number to arrSTPT1 through
            ' arrSTPT24.
            If arrSTPT1(5) = "--" Or arrSTPT1(5) = "0" Then
                arrSTPT1(5) = CInt(fclsMain.tblMissionSTPT(1).FalconZ * -1)
            End If
            If arrSTPT2(5) = "--" Or arrSTPT2(5) = "0" Then
                arrSTPT2(5) = CInt(fclsMain.tblMissionSTPT(2).FalconZ * -1)
            End If
            If arrSTPT3(5) = "--" Or arrSTPT3(5) = "0" Then
                arrSTPT3(5) = CInt(fclsMain.tblMissionSTPT(3).FalconZ * -1)
            End If
            If arrSTPT4(5) = "--" Or arrSTPT4(5) = "0" Then
                arrSTPT4(5) = CInt(fclsMain.tblMissionSTPT(4).FalconZ * -1)
            End If
            If arrSTPT5(5) = "--" Or arrSTPT5(5) = "0" Then
                arrSTPT5(5) = CInt(fclsMain.tblMissionSTPT(5).FalconZ * -1)
            End If
            If arrSTPT6(5) = "--" Or arrSTPT6(5) = "0" Then
                arrSTPT6(5) = CInt(fclsMain.tblMissionSTPT(6).FalconZ * -1)
            End If
            If arrSTPT7(5) = "--" Or arrSTPT7(5) = "0" Then
                arrSTPT7(5) = CInt(fclsMain.tblMissionSTPT(7).FalconZ * -1)
            End If
            If arrSTPT8(5) = "--" Or arrSTPT8(5) = "0" Then
                arrSTPT8(5) = CInt(fclsMain.tblMissionSTPT(8).FalconZ * -1)
            End If
            If arrSTPT9(5) = "--" Or arrSTPT9(5) = "0" Then
                arrSTPT9(5) = CInt(fclsMain.tblMissionSTPT(9).FalconZ * -1)
            End If
            If arrSTPT10(5) = "--" Or arrSTPT10(5) = "0" Then
                arrSTPT10(5) = CInt(fclsMain.tblMissionSTPT(10).FalconZ * -1)
            End If
            If arrSTPT11(5) = "--" Or arrSTPT11(5) = "0" Then
                arrSTPT11(5) = CInt(fclsMain.tblMissionSTPT(11).FalconZ * -1)
            End If
            If arrSTPT12(5) = "--" Or arrSTPT12(5) = "0" Then
                arrSTPT12(5) = CInt(fclsMain.tblMissionSTPT(12).FalconZ * -1)
            End If
            If arrSTPT13(5) = "--" Or arrSTPT13(5) = "0" Then
                arrSTPT13(5) = CInt(fclsMain.tblMissionSTPT(13).FalconZ * -1)
            End If
            If arrSTPT14(5) = "--" Or arrSTPT14(5) = "0" Then
                arrSTPT14(5) = CInt(fclsMain.tblMissionSTPT(14).FalconZ * -1)
            End If
            If arrSTPT15(5) = "--" Or arrSTPT15(5) = "0" Then
                arrSTPT15(5) = CInt(fclsMain.tblMissionSTPT(15).FalconZ * -1)
            End If
            If arrSTPT16(5) = "--" Or arrSTPT16(5) = "0" Then
                arrSTPT16(5) = CInt(fclsMain.tblMissionSTPT(16).FalconZ * -1)
            End If
            If arrSTPT17(5) = "--" Or arrSTPT17(5) = "0" Then
                arrSTPT17(5) = CInt(fclsMain.tblMissionSTPT(17).FalconZ * -1)
            End If
            If arrSTPT18(5) = "--" Or arrSTPT18(5) = "0" Then
                arrSTPT18(5) = CInt(fclsMain.tblMissionSTPT(18).FalconZ * -1)
            End If
            If arrSTPT19(5) = "--" Or arrSTPT19(5) = "0" Then
                arrSTPT19(5) = CInt(fclsMain.tblMissionSTPT(19).FalconZ * -1)
            End If
            If arrSTPT20(5) = "--" Or arrSTPT20(5) = "0" Then
                arrSTPT20(5) = CInt(fclsMain.tblMissionSTPT(20).FalconZ * -1)
            End If
            If arrSTPT21(5) = "--" Or arrSTPT21(5) = "0" Then
                arrSTPT21(5) = CInt(fclsMain.tblMissionSTPT(21).FalconZ * -1)
            End If
            If arrSTPT22(5) = "--" Or arrSTPT22(5) = "0" Then
                arrSTPT22(5) = CInt(fclsMain.tblMissionSTPT(22).FalconZ * -1)
            End If
            If arrSTPT23(5) = "--" Or arrSTPT23(5) = "0" Then
                arrSTPT23(5) = CInt(fclsMain.tblMissionSTPT(23).FalconZ * -1)
            End If
            If arrSTPT24(5) = "--" Or arrSTPT24(5) = "0" Then
                ' When FalconZ negates and rounds to 0, the slot receives 0. The next call treats
                ' that slot as empty and looks it up again instead of keeping it.
                arrSTPT24(5) = CInt(fclsMain.tblMissionSTPT(24).FalconZ * -1)
            End If
        End If
    End Sub

#End Region

End Class
