' Shows the control's fifteen PPT entries on labels and moves them between the two tables held on
' fclsMain, tblCampPPT and tblMissionPPT, with blnCamp_TE choosing which table the labels, saving
' and loading use. Loading runs LoadPTH, then CheckPPTHeader, which may rewrite the file on disk,
' then a clsLoadDTC reader that fills the chosen table, then FillLabelsPPT, which ends by calling
' LabelVisCheckPpt. Saving hands the file name to clsSaveDTC. The two copy methods overwrite one
' table from the other, clear the destination's saved flag, and then call Check_Saved_Status and
' Camp_TE.
Imports WeaponDeliveryPlanner.clsPhyconst
Imports System.Data.OleDb
Imports System.IO

Partial Public Class cntDTC
    Inherits UserControl

#Region "******************DTC PPT******************"
    ''' <summary>
    ''' Writes north, east, name and a one-decimal range for slots 1 to 15 from entries 0 to 14 of
    ''' one table. Both tables must hold at least fifteen entries or the indexing throws. Nothing is
    ''' shown until this control and fclsMain both report loaded; Or evaluates both flags, and
    ''' either being False exits.
    ''' </summary>
    Public Sub FillLabelsPPT()
        'Fills the PPT labels on the radio based DTC maps

        If Not blnLoaded Or Not fclsMain.blnLoaded Then Exit Sub

        ' Reused for every slot: it holds the value from GetSAMRng for that entry's name after
        ' conversion by FT_TO_NM, and only its formatted text is kept.
        Dim dblSAM_Rng As Double

        ' True reads the callsign table, tblCampPPT; False reads the mission table. The label set
        ' is shared, so switching mode and calling this again replaces every label.
        If blnCamp_TE Then

            ' Populate Airfield Info
            'PPT 01
            lblPPT_N_1.Text = fclsMain.tblCampPPT(0).North
            lblPPT_E_1.Text = fclsMain.tblCampPPT(0).East
            ' The range is looked up by the entry's Name, not by its position, so two entries with
            ' the same name show the same range.
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(0).Name) * FT_TO_NM
            ' Format with "0.0" keeps one decimal and "nm" is appended; a converted value of 12.34
            ' shows as "12.3nm", and a zero result shows as "0.0nm".
            lblPPT_RNG_1.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_1.Text = fclsMain.tblCampPPT(0).Name
            'PPT 02
            lblPPT_N_2.Text = fclsMain.tblCampPPT(1).North
            lblPPT_E_2.Text = fclsMain.tblCampPPT(1).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(1).Name) * FT_TO_NM
            lblPPT_RNG_2.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_2.Text = fclsMain.tblCampPPT(1).Name
            'PPT 03
            lblPPT_N_3.Text = fclsMain.tblCampPPT(2).North
            lblPPT_E_3.Text = fclsMain.tblCampPPT(2).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(2).Name) * FT_TO_NM
            lblPPT_RNG_3.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_3.Text = fclsMain.tblCampPPT(2).Name
            'PPT 04
            lblPPT_N_4.Text = fclsMain.tblCampPPT(3).North
            lblPPT_E_4.Text = fclsMain.tblCampPPT(3).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(3).Name) * FT_TO_NM
            lblPPT_RNG_4.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_4.Text = fclsMain.tblCampPPT(3).Name
            'PPT 05
            lblPPT_N_5.Text = fclsMain.tblCampPPT(4).North
            lblPPT_E_5.Text = fclsMain.tblCampPPT(4).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(4).Name) * FT_TO_NM
            lblPPT_RNG_5.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_5.Text = fclsMain.tblCampPPT(4).Name
            'PPT 06
            lblPPT_N_6.Text = fclsMain.tblCampPPT(5).North
            lblPPT_E_6.Text = fclsMain.tblCampPPT(5).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(5).Name) * FT_TO_NM
            lblPPT_RNG_6.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_6.Text = fclsMain.tblCampPPT(5).Name
            'PPT 07
            lblPPT_N_7.Text = fclsMain.tblCampPPT(6).North
            lblPPT_E_7.Text = fclsMain.tblCampPPT(6).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(6).Name) * FT_TO_NM
            lblPPT_RNG_7.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_7.Text = fclsMain.tblCampPPT(6).Name
            'PPT 08
            lblPPT_N_8.Text = fclsMain.tblCampPPT(7).North
            lblPPT_E_8.Text = fclsMain.tblCampPPT(7).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(7).Name) * FT_TO_NM
            lblPPT_RNG_8.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_8.Text = fclsMain.tblCampPPT(7).Name
            'PPT 09
            lblPPT_N_9.Text = fclsMain.tblCampPPT(8).North
            lblPPT_E_9.Text = fclsMain.tblCampPPT(8).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(8).Name) * FT_TO_NM
            lblPPT_RNG_9.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_9.Text = fclsMain.tblCampPPT(8).Name
            'PPT 10
            lblPPT_N_10.Text = fclsMain.tblCampPPT(9).North
            lblPPT_E_10.Text = fclsMain.tblCampPPT(9).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(9).Name) * FT_TO_NM
            lblPPT_RNG_10.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_10.Text = fclsMain.tblCampPPT(9).Name
            'PPT 11
            lblPPT_N_11.Text = fclsMain.tblCampPPT(10).North
            lblPPT_E_11.Text = fclsMain.tblCampPPT(10).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(10).Name) * FT_TO_NM
            lblPPT_RNG_11.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_11.Text = fclsMain.tblCampPPT(10).Name
            'PPT 12
            lblPPT_N_12.Text = fclsMain.tblCampPPT(11).North
            lblPPT_E_12.Text = fclsMain.tblCampPPT(11).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(11).Name) * FT_TO_NM
            lblPPT_RNG_12.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_12.Text = fclsMain.tblCampPPT(11).Name
            'PPT 13
            lblPPT_N_13.Text = fclsMain.tblCampPPT(12).North
            lblPPT_E_13.Text = fclsMain.tblCampPPT(12).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(12).Name) * FT_TO_NM
            lblPPT_RNG_13.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_13.Text = fclsMain.tblCampPPT(12).Name
            'PPT 14
            lblPPT_N_14.Text = fclsMain.tblCampPPT(13).North
            lblPPT_E_14.Text = fclsMain.tblCampPPT(13).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(13).Name) * FT_TO_NM
            lblPPT_RNG_14.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_14.Text = fclsMain.tblCampPPT(13).Name
            'PPT 15
            lblPPT_N_15.Text = fclsMain.tblCampPPT(14).North
            lblPPT_E_15.Text = fclsMain.tblCampPPT(14).East
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblCampPPT(14).Name) * FT_TO_NM
            lblPPT_RNG_15.Text = Format(dblSAM_Rng, "0.0") & "nm"
            lblPPT_Name_15.Text = fclsMain.tblCampPPT(14).Name

        Else    'mission

            'PPT 01
            lblPPT_N_1.Text = fclsMain.tblMissionPPT(0).North
            lblPPT_E_1.Text = fclsMain.tblMissionPPT(0).East
            lblPPT_Name_1.Text = fclsMain.tblMissionPPT(0).Name
            ' In this branch the name label is set before the range, while the callsign branch
            ' sets it after; the two steps are independent, so the order has no effect.
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(0).Name) * FT_TO_NM
            lblPPT_RNG_1.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 02
            lblPPT_N_2.Text = fclsMain.tblMissionPPT(1).North
            lblPPT_E_2.Text = fclsMain.tblMissionPPT(1).East
            lblPPT_Name_2.Text = fclsMain.tblMissionPPT(1).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(1).Name) * FT_TO_NM
            lblPPT_RNG_2.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 03
            lblPPT_N_3.Text = fclsMain.tblMissionPPT(2).North
            lblPPT_E_3.Text = fclsMain.tblMissionPPT(2).East
            lblPPT_Name_3.Text = fclsMain.tblMissionPPT(2).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(2).Name) * FT_TO_NM
            lblPPT_RNG_3.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 04
            lblPPT_N_4.Text = fclsMain.tblMissionPPT(3).North
            lblPPT_E_4.Text = fclsMain.tblMissionPPT(3).East
            lblPPT_Name_4.Text = fclsMain.tblMissionPPT(3).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(3).Name) * FT_TO_NM
            lblPPT_RNG_4.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 05
            lblPPT_N_5.Text = fclsMain.tblMissionPPT(4).North
            lblPPT_E_5.Text = fclsMain.tblMissionPPT(4).East
            lblPPT_Name_5.Text = fclsMain.tblMissionPPT(4).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(4).Name) * FT_TO_NM
            lblPPT_RNG_5.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 06
            lblPPT_N_6.Text = fclsMain.tblMissionPPT(5).North
            lblPPT_E_6.Text = fclsMain.tblMissionPPT(5).East
            lblPPT_Name_6.Text = fclsMain.tblMissionPPT(5).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(5).Name) * FT_TO_NM
            lblPPT_RNG_6.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 07
            lblPPT_N_7.Text = fclsMain.tblMissionPPT(6).North
            lblPPT_E_7.Text = fclsMain.tblMissionPPT(6).East
            lblPPT_Name_7.Text = fclsMain.tblMissionPPT(6).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(6).Name) * FT_TO_NM
            lblPPT_RNG_7.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 08
            lblPPT_N_8.Text = fclsMain.tblMissionPPT(7).North
            lblPPT_E_8.Text = fclsMain.tblMissionPPT(7).East
            lblPPT_Name_8.Text = fclsMain.tblMissionPPT(7).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(7).Name) * FT_TO_NM
            lblPPT_RNG_8.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 09
            lblPPT_N_9.Text = fclsMain.tblMissionPPT(8).North
            lblPPT_E_9.Text = fclsMain.tblMissionPPT(8).East
            lblPPT_Name_9.Text = fclsMain.tblMissionPPT(8).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(8).Name) * FT_TO_NM
            lblPPT_RNG_9.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 10
            lblPPT_N_10.Text = fclsMain.tblMissionPPT(9).North
            lblPPT_E_10.Text = fclsMain.tblMissionPPT(9).East
            lblPPT_Name_10.Text = fclsMain.tblMissionPPT(9).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(9).Name) * FT_TO_NM
            lblPPT_RNG_10.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 11
            lblPPT_N_11.Text = fclsMain.tblMissionPPT(10).North
            lblPPT_E_11.Text = fclsMain.tblMissionPPT(10).East
            lblPPT_Name_11.Text = fclsMain.tblMissionPPT(10).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(10).Name) * FT_TO_NM
            lblPPT_RNG_11.Text = Format(dblSAM_Rng, "0.0") & "nm"

            'PPT 12
            lblPPT_N_12.Text = fclsMain.tblMissionPPT(11).North
            lblPPT_E_12.Text = fclsMain.tblMissionPPT(11).East
            lblPPT_Name_12.Text = fclsMain.tblMissionPPT(11).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(11).Name) * FT_TO_NM
            lblPPT_RNG_12.Text = Format(dblSAM_Rng, "0.0") & "nm"


            'PPT 13
            lblPPT_N_13.Text = fclsMain.tblMissionPPT(12).North
            lblPPT_E_13.Text = fclsMain.tblMissionPPT(12).East
            lblPPT_Name_13.Text = fclsMain.tblMissionPPT(12).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(12).Name) * FT_TO_NM
            lblPPT_RNG_13.Text = Format(dblSAM_Rng, "0.0") & "nm"


            'PPT 14
            lblPPT_N_14.Text = fclsMain.tblMissionPPT(13).North
            lblPPT_E_14.Text = fclsMain.tblMissionPPT(13).East
            lblPPT_Name_14.Text = fclsMain.tblMissionPPT(13).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(13).Name) * FT_TO_NM
            lblPPT_RNG_14.Text = Format(dblSAM_Rng, "0.0") & "nm"


            'PPT 15
            lblPPT_N_15.Text = fclsMain.tblMissionPPT(14).North
            lblPPT_E_15.Text = fclsMain.tblMissionPPT(14).East
            lblPPT_Name_15.Text = fclsMain.tblMissionPPT(14).Name
            dblSAM_Rng = fclsMain.GetSAMRng(fclsMain.tblMissionPPT(14).Name) * FT_TO_NM
            lblPPT_RNG_15.Text = Format(dblSAM_Rng, "0.0") & "nm"

        End If

        'Now set the visibility of the labels
        LabelVisCheckPpt()

    End Sub

    ''' <summary>
    ''' Overwrites all fifteen callsign entries with the mission entries, field by field, using the
    ''' eleven fields listed below. Entries are matched by index, so mission entry n always lands in
    ''' callsign slot n.
    ''' </summary>
    Public Sub CopyPPTMtoC()
        'Called when we want to save the mission into th table used to save the callsign

        For n As Integer = 0 To 14
            ' Each field is assigned separately, so a field added to the entry type later is not
            ' copied unless a line is added here and in CopyPPTCtoM.
            fclsMain.tblCampPPT(n).CampId = fclsMain.tblMissionPPT(n).CampId
            fclsMain.tblCampPPT(n).Code = fclsMain.tblMissionPPT(n).Code
            fclsMain.tblCampPPT(n).DistToStpt = fclsMain.tblMissionPPT(n).DistToStpt
            fclsMain.tblCampPPT(n).Name = fclsMain.tblMissionPPT(n).Name
            fclsMain.tblCampPPT(n).FalconX = fclsMain.tblMissionPPT(n).FalconX
            fclsMain.tblCampPPT(n).FalconY = fclsMain.tblMissionPPT(n).FalconY
            fclsMain.tblCampPPT(n).FalconZ = fclsMain.tblMissionPPT(n).FalconZ
            fclsMain.tblCampPPT(n).FalconRNG = fclsMain.tblMissionPPT(n).FalconRNG
            fclsMain.tblCampPPT(n).North = fclsMain.tblMissionPPT(n).North
            fclsMain.tblCampPPT(n).East = fclsMain.tblMissionPPT(n).East
            fclsMain.tblCampPPT(n).Used = fclsMain.tblMissionPPT(n).Used
        Next

        ' The flag is cleared before Check_Saved_Status runs, so that call sees the callsign store
        ' as changed.
        blnCallsignSaved = False 'Now have unsaved data in callsign store

        ' Camp_TE runs after the status check.
        Check_Saved_Status()
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Mirror of CopyPPTMtoC: overwrites the fifteen mission entries from the callsign entries,
    ''' using the same eleven fields in the same index order.
    ''' </summary>
    Public Sub CopyPPTCtoM()
        'Called when we want to save the CALLSIGN into the mission

        For n As Integer = 0 To 14
            fclsMain.tblMissionPPT(n).CampId = fclsMain.tblCampPPT(n).CampId
            fclsMain.tblMissionPPT(n).Code = fclsMain.tblCampPPT(n).Code
            fclsMain.tblMissionPPT(n).DistToStpt = fclsMain.tblCampPPT(n).DistToStpt
            fclsMain.tblMissionPPT(n).Name = fclsMain.tblCampPPT(n).Name
            fclsMain.tblMissionPPT(n).FalconX = fclsMain.tblCampPPT(n).FalconX
            fclsMain.tblMissionPPT(n).FalconY = fclsMain.tblCampPPT(n).FalconY
            fclsMain.tblMissionPPT(n).FalconZ = fclsMain.tblCampPPT(n).FalconZ
            fclsMain.tblMissionPPT(n).FalconRNG = fclsMain.tblCampPPT(n).FalconRNG
            fclsMain.tblMissionPPT(n).North = fclsMain.tblCampPPT(n).North
            fclsMain.tblMissionPPT(n).East = fclsMain.tblCampPPT(n).East
            fclsMain.tblMissionPPT(n).Used = fclsMain.tblCampPPT(n).Used
        Next

        ' Only the mission flag is cleared here; the callsign saved flag is left as it was.
        blnMissionSaved = False 'Now have unsaved data in mission store

        Check_Saved_Status()
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Writes whichever table blnCamp_TE selects to fName, through a new clsSaveDTC created on each
    ''' call. No header check is made on this path.
    ''' </summary>
    Private Sub SavePTH(ByVal fName As String)
        'When the radio button is clicked we want to save a mission

        Dim mySave As New clsSaveDTC

        ' The same flag that chooses the label source chooses the writer, so a save always stores
        ' the table currently on the labels.
        If blnCamp_TE Then
            mySave.SaveCallsign_PPT(fName)
        Else
            mySave.SaveMission_PPT(fName)
        End If

    End Sub

    ''' <summary>
    ''' Runs CheckPPTHeader first, then reads the table chosen by blnCamp_TE and refreshes the
    ''' labels. When the header rewrite fails, the method returns with the table and labels
    ''' unchanged.
    ''' </summary>
    Private Sub LoadPTH(ByVal fName As String)
        'When the radio button is clicked we want to load a mission

        If Not CheckPPTHeader(fName) Then Exit Sub

        ' The reader fills the fclsMain table directly, which is why the labels are refilled
        ' afterwards rather than from a returned value.
        Dim myLoad As New clsLoadDTC

        If blnCamp_TE Then
            myLoad.GetCallsignPPT(fName)
        Else
            myLoad.GetMissionPPT(fName)
        End If
        ' Runs after either branch, so the labels match whichever table was just loaded.
        FillLabelsPPT()

    End Sub

    ''' <summary>
    ''' Makes sure a point file starts with an "[STPT]" line, and rewrites the file in place with
    ''' that line put first when no line matches exactly. Matching is on the whole line and is case
    ''' sensitive, so "[stpt]" or "[STPT] " gets a second header added above it. Returns False when
    ''' the rewrite fails.
    ''' </summary>
    Private Function CheckPPTHeader(ByVal fName As String) As Boolean
        'Checks for old header from wpn selection that was wrongly set to [OBJECTIVE GROUP]
        CheckPPTHeader = True

        'Open falcon .PTH file
        Dim fsPT As New FileStream(fName, FileMode.Open, FileAccess.Read)
        ' The FileStream constructor is outside the Try, so a missing or locked file raises its
        ' exception to the caller instead of returning False.
        Dim srPT As New StreamReader(fsPT)
        Dim str As String = ""
        Dim fileLines() As String
        Dim fBlnHeader As Boolean = False
        Dim n As Integer

        ' The array starts with one empty slot and grows by one before each read. After k lines it
        ' holds k+1 slots, and the last slot is never filled.
        ReDim fileLines(0)
        n = 0

        Try
            Do While srPT.EndOfStream = False
                ' Worked trace: a file with lines "A" and "B" ends with fileLines = {"A", "B",
                ' Nothing}, and n = 2.
                ReDim Preserve fileLines(UBound(fileLines) + 1)
                fileLines(n) = srPT.ReadLine

                'See if have header
                If fileLines(n) = "[STPT]" Then
                    ' Once set, the flag is never cleared, so a matching line anywhere in the file
                    ' counts, not only on the first line.
                    fBlnHeader = True
                End If

                ' n always equals the number of lines read, which is one less than the array
                ' length.
                n += 1
            Loop
        Catch ex As Exception
        End Try

        ' A read error caught above ends the loop early; the lines read so far are kept, and the
        ' header decision rests only on them.
        fsPT.Flush()
        fsPT.Close()

        ' If there is an old header, wriite the updated one back
        If Not fBlnHeader Then

            ' Held outside the Try so that Finally can dispose it whether or not CreateText
            ' succeeded.
            Dim srPTw As StreamWriter = Nothing

            'File
            Dim fileText As String = "[STPT]"
            Dim nn As Integer

            'Save the file
            For nn = 0 To UBound(fileLines) 'The last line has carriage return
                ' The unfilled last slot adds nothing after its vbCrLf, so the "A","B" trace
                ' becomes "[STPT]" CrLf "A" CrLf "B" CrLf. An empty file becomes "[STPT]" followed
                ' by one CrLf.
                fileText = fileText & vbCrLf & fileLines(nn)
            Next

            ' The whole new text is built in memory before the file is opened, so the original
            ' lines are already held when CreateText empties the file.
            Try
                ' CreateText truncates the file and writes UTF-8.
                srPTw = File.CreateText(fName)
                srPTw.Write(fileText)
                srPTw.Flush()
            Catch ex As Exception
                ' False makes LoadPTH skip loading; the message box shows the exception text to
                ' the user.
                CheckPPTHeader = False
                MessageBox.Show(ex.Message)
            Finally
                ' Dispose closes the writer and the file on both the success and the failure path.
                If srPTw IsNot Nothing Then srPTw.Dispose()
            End Try

        End If

    End Function

#End Region

End Class
