' Copies one runway point of the airport named in lblAPT_VAL into a chosen steerpoint, and handles
' the profile, nav-offset save and reference-panel clicks of the DTC control. Each runway method
' looks up the airport row, turns the runway's stored Y and X values into a coordinate string
' through objC, and opens fclsAptToStpt preset to those degrees and to steerpoint 1. Only when
' that dialog returns OK does it write the position into both tblCampSTPT and tblMissionSTPT at
' the picked row, redraw the steerpoint labels and clear the saved flags. Each button handler sets
' one shared value (strProfile or CampNavOffsets.Modesel), calls the routine that reads it, then
' marks the callsign unsaved and calls Check_Saved_Status.
Option Strict Off
Option Explicit On

Imports MILDial

Partial Public Class cntDTC
	Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets a steerpoint to the threshold of runway index 0. The other runway methods below repeat
    ''' this flow step for step and differ only in the runway index and in whether the threshold or
    ''' center fields are read, so a change to one usually has to be made in all of them.
    ''' </summary>
    Private Sub SetRwyThr1()

        Dim intRow As Integer
        Dim strTemp As String
        ' This local hides the public intSelApt field, so the field is not changed here. The value
        ' is the AirportTable row of the airport shown (lblAPT_VAL), found as btnSelect_Click finds it.
        Dim intSelApt As Integer
        Dim myForm As fclsAptToStpt
        Dim myResult As DialogResult

        ' The airport name is first resolved to an ID within ThrDatabaseName, and that ID is then
        ' resolved to the index used for every AirportTable access in this method.
        intSelApt = fclsMain.GetAirportRow(fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName))
        ' Y is passed as the first argument and X as the second. The same crossed pairing is used
        ' below, where FalconX receives the Y value, so both places must change together.
        strTemp = objC.FeetToCoords(fclsMain.AirportTable(intSelApt).runway(0).thressholdY, fclsMain.AirportTable(intSelApt).runway(0).thressholdX)

        myForm = New fclsAptToStpt
        ' The dialog is preset with the degrees parsed back from strTemp and with steerpoint
        ' number 1, which the user may change before confirming.
        myForm.North = objC.GetNorthDeg(strTemp)
        myForm.East = objC.GetEastDeg(strTemp)
        myForm.Nr = 1
        ' ShowDialog blocks until the dialog closes. Any result other than OK leaves both
        ' steerpoint tables untouched, but the dialog is still disposed below.
        myResult = myForm.ShowDialog

        If (myResult = System.Windows.Forms.DialogResult.OK) Then

            ' Nr is the steerpoint number as shown to the user and the tables are indexed from
            ' zero, so steerpoint 1 goes to row 0 and steerpoint 5 goes to row 4.
            intRow = myForm.Nr - 1

            'CAMPAIGN STPT
            fclsMain.tblCampSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            ' North and East are parsed again from the same strTemp, so they equal the values that
            ' were preset in the dialog.
            fclsMain.tblCampSTPT(intRow).East = objC.GetEastDeg(strTemp)
            ' Coordinates cross over here: FalconX takes the runway's Y field and FalconY takes
            ' its X field, matching the argument order given to FeetToCoords.
            fclsMain.tblCampSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(0).thressholdY
            fclsMain.tblCampSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(0).thressholdX
            ' Altitude comes from the airport, not the runway, and its sign is flipped. For
            ' example, an airport z of 50 is stored as a FalconZ of -50.
            fclsMain.tblCampSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            ' Action is set to -1 in both tables, and every runway method in this file writes that
            ' same value.
            fclsMain.tblCampSTPT(intRow).Action = -1

            'MISSION STPT
            fclsMain.tblMissionSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            ' The mission row receives exactly the values written to the campaign row, so the two
            ' tables stay identical for this steerpoint.
            fclsMain.tblMissionSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(0).thressholdY
            fclsMain.tblMissionSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(0).thressholdX
            fclsMain.tblMissionSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblMissionSTPT(intRow).Action = -1

            ' The labels are refreshed only after both tables are written, so they show the new
            ' position. Both saved flags are cleared before Check_Saved_Status runs so that it
            ' sees the unsaved state.
            FillLabelsSTPT()
            blnCallsignSaved = False
            blnMissionSaved = False
            Call Check_Saved_Status()
            ' The confirmation reads North and East back from tblCampSTPT, so it reports what was
            ' actually stored.
            System.Windows.Forms.MessageBox.Show("STPT: " & myForm.Nr & " set to: N " & fclsMain.tblCampSTPT(intRow).North & " / E " & fclsMain.tblCampSTPT(intRow).East & vbNewLine & "Don't forget to save the DTC!", "Message")
        End If

        ' Dispose runs on both the OK and the cancel paths, and GC.Collect then forces a full
        ' collection.
        myForm.Dispose()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Sets a steerpoint to the center of runway index 0, reading centerY and centerX instead of
    ''' the threshold fields.
    ''' </summary>
    Private Sub SetRwyCnt1()

        Dim intRow As Integer
        Dim strTemp As String
        ' This method declares its own local intSelApt, just as SetRwyThr1 does.
        Dim intSelApt As Integer
        Dim myForm As fclsAptToStpt
        Dim myResult As DialogResult

        intSelApt = fclsMain.GetAirportRow(fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName))
        ' Center Y is passed first and center X second, the same crossed pairing as in the
        ' threshold methods.
        strTemp = objC.FeetToCoords(fclsMain.AirportTable(intSelApt).runway(0).centerY, fclsMain.AirportTable(intSelApt).runway(0).centerX)

        myForm = New fclsAptToStpt
        myForm.North = objC.GetNorthDeg(strTemp)
        myForm.East = objC.GetEastDeg(strTemp)
        myForm.Nr = 1
        myResult = myForm.ShowDialog

        If (myResult = System.Windows.Forms.DialogResult.OK) Then

            intRow = myForm.Nr - 1

            'CAMPAIGN STPT
            fclsMain.tblCampSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).East = objC.GetEastDeg(strTemp)
            ' FalconX takes centerY and FalconY takes centerX, mirroring the argument order given
            ' to FeetToCoords.
            fclsMain.tblCampSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(0).centerY
            fclsMain.tblCampSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(0).centerX
            fclsMain.tblCampSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblCampSTPT(intRow).Action = -1

            'MISSION STPT
            fclsMain.tblMissionSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(0).centerY
            fclsMain.tblMissionSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(0).centerX
            fclsMain.tblMissionSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblMissionSTPT(intRow).Action = -1

            FillLabelsSTPT()
            blnCallsignSaved = False
            blnMissionSaved = False
            Call Check_Saved_Status()
            System.Windows.Forms.MessageBox.Show("STPT: " & myForm.Nr & " set to: N " & fclsMain.tblCampSTPT(intRow).North & " / E " & fclsMain.tblCampSTPT(intRow).East & vbNewLine & "Don't forget to save the DTC!", "Message")
        End If

        myForm.Dispose()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Sets a steerpoint to the threshold of runway index 1, the second entry in the airport's
    ''' runway collection.
    ''' </summary>
    Private Sub SetRwyThr2()

        Dim intRow As Integer
        Dim strTemp As String
        Dim intSelApt As Integer
        Dim myForm As fclsAptToStpt
        Dim myResult As DialogResult

        intSelApt = fclsMain.GetAirportRow(fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName))
        ' Only the runway index differs from SetRwyThr1. The threshold fields are still read with
        ' Y first.
        strTemp = objC.FeetToCoords(fclsMain.AirportTable(intSelApt).runway(1).thressholdY, fclsMain.AirportTable(intSelApt).runway(1).thressholdX)

        myForm = New fclsAptToStpt
        myForm.North = objC.GetNorthDeg(strTemp)
        myForm.East = objC.GetEastDeg(strTemp)
        myForm.Nr = 1
        myResult = myForm.ShowDialog

        If (myResult = System.Windows.Forms.DialogResult.OK) Then

            intRow = myForm.Nr - 1

            'CAMPAIGN STPT
            fclsMain.tblCampSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(1).thressholdY
            fclsMain.tblCampSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(1).thressholdX
            fclsMain.tblCampSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblCampSTPT(intRow).Action = -1

            'MISSION STPT
            fclsMain.tblMissionSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(1).thressholdY
            fclsMain.tblMissionSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(1).thressholdX
            fclsMain.tblMissionSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblMissionSTPT(intRow).Action = -1

            FillLabelsSTPT()
            blnCallsignSaved = False
            blnMissionSaved = False
            Call Check_Saved_Status()
            System.Windows.Forms.MessageBox.Show("STPT: " & myForm.Nr & " set to: N " & fclsMain.tblCampSTPT(intRow).North & " / E " & fclsMain.tblCampSTPT(intRow).East & vbNewLine & "Don't forget to save the DTC!", "Message")
        End If

        myForm.Dispose()
        GC.Collect()

    End Sub
    ''' <summary>
    ''' Sets a steerpoint to the threshold of runway index 2.
    ''' </summary>
    Private Sub SetRwyThr3()

        Dim intRow As Integer
        Dim strTemp As String
        Dim intSelApt As Integer
        Dim myForm As fclsAptToStpt
        Dim myResult As DialogResult

        intSelApt = fclsMain.GetAirportRow(fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName))
        ' Index 2 is read with no check of how many runways the airport has.
        strTemp = objC.FeetToCoords(fclsMain.AirportTable(intSelApt).runway(2).thressholdY, fclsMain.AirportTable(intSelApt).runway(2).thressholdX)

        myForm = New fclsAptToStpt
        myForm.North = objC.GetNorthDeg(strTemp)
        myForm.East = objC.GetEastDeg(strTemp)
        myForm.Nr = 1
        myResult = myForm.ShowDialog

        If (myResult = System.Windows.Forms.DialogResult.OK) Then

            intRow = myForm.Nr - 1

            'CAMPAIGN STPT
            fclsMain.tblCampSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(2).thressholdY
            fclsMain.tblCampSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(2).thressholdX
            fclsMain.tblCampSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblCampSTPT(intRow).Action = -1

            'MISSION STPT
            fclsMain.tblMissionSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(2).thressholdY
            fclsMain.tblMissionSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(2).thressholdX
            fclsMain.tblMissionSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblMissionSTPT(intRow).Action = -1

            FillLabelsSTPT()
            blnCallsignSaved = False
            blnMissionSaved = False
            Call Check_Saved_Status()
            System.Windows.Forms.MessageBox.Show("STPT: " & myForm.Nr & " set to: N " & fclsMain.tblCampSTPT(intRow).North & " / E " & fclsMain.tblCampSTPT(intRow).East & vbNewLine & "Don't forget to save the DTC!", "Message")
        End If

        myForm.Dispose()
        GC.Collect()


    End Sub
    ''' <summary>
    ''' Sets a steerpoint to the center of runway index 2, using the center fields as SetRwyCnt1
    ''' does.
    ''' </summary>
    Private Sub SetRwyCnt3()

        Dim intRow As Integer
        Dim strTemp As String
        Dim intSelApt As Integer
        Dim myForm As fclsAptToStpt
        Dim myResult As DialogResult

        intSelApt = fclsMain.GetAirportRow(fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName))
        ' Center Y is passed first and center X second, matching the FalconX and FalconY writes
        ' below.
        strTemp = objC.FeetToCoords(fclsMain.AirportTable(intSelApt).runway(2).centerY, fclsMain.AirportTable(intSelApt).runway(2).centerX)

        myForm = New fclsAptToStpt
        myForm.North = objC.GetNorthDeg(strTemp)
        myForm.East = objC.GetEastDeg(strTemp)
        myForm.Nr = 1
        myResult = myForm.ShowDialog

        If (myResult = System.Windows.Forms.DialogResult.OK) Then

            intRow = myForm.Nr - 1

            'CAMPAIGN STPT
            fclsMain.tblCampSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(2).centerY
            fclsMain.tblCampSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(2).centerX
            fclsMain.tblCampSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblCampSTPT(intRow).Action = -1

            'MISSION STPT
            fclsMain.tblMissionSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(2).centerY
            fclsMain.tblMissionSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(2).centerX
            fclsMain.tblMissionSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblMissionSTPT(intRow).Action = -1

            FillLabelsSTPT()
            blnCallsignSaved = False
            blnMissionSaved = False
            Call Check_Saved_Status()
            System.Windows.Forms.MessageBox.Show("STPT: " & myForm.Nr & " set to: N " & fclsMain.tblCampSTPT(intRow).North & " / E " & fclsMain.tblCampSTPT(intRow).East & vbNewLine & "Don't forget to save the DTC!", "Message")
        End If

        myForm.Dispose()
        GC.Collect()

    End Sub
    ''' <summary>
    ''' Sets a steerpoint to the threshold of runway index 3, the highest index used by the runway
    ''' methods here.
    ''' </summary>
    Private Sub SetRwyThr4()

        Dim intRow As Integer
        Dim strTemp As String
        Dim intSelApt As Integer
        Dim myForm As fclsAptToStpt
        Dim myResult As DialogResult

        intSelApt = fclsMain.GetAirportRow(fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName))
        ' Threshold Y is passed first and threshold X second, as in every threshold method.
        strTemp = objC.FeetToCoords(fclsMain.AirportTable(intSelApt).runway(3).thressholdY, fclsMain.AirportTable(intSelApt).runway(3).thressholdX)

        myForm = New fclsAptToStpt
        myForm.North = objC.GetNorthDeg(strTemp)
        myForm.East = objC.GetEastDeg(strTemp)
        myForm.Nr = 1
        myResult = myForm.ShowDialog

        If (myResult = System.Windows.Forms.DialogResult.OK) Then

            intRow = myForm.Nr - 1

            'CAMPAIGN STPT
            fclsMain.tblCampSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblCampSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(3).thressholdY
            fclsMain.tblCampSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(3).thressholdX
            fclsMain.tblCampSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblCampSTPT(intRow).Action = -1

            'MISSION STPT
            fclsMain.tblMissionSTPT(intRow).North = objC.GetNorthDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).East = objC.GetEastDeg(strTemp)
            fclsMain.tblMissionSTPT(intRow).FalconX = fclsMain.AirportTable(intSelApt).runway(3).thressholdY
            fclsMain.tblMissionSTPT(intRow).FalconY = fclsMain.AirportTable(intSelApt).runway(3).thressholdX
            fclsMain.tblMissionSTPT(intRow).FalconZ = -1 * fclsMain.AirportTable(intSelApt).z
            fclsMain.tblMissionSTPT(intRow).Action = -1

            FillLabelsSTPT()
            blnCallsignSaved = False
            blnMissionSaved = False
            Call Check_Saved_Status()
            System.Windows.Forms.MessageBox.Show("STPT: " & myForm.Nr & " set to: N " & fclsMain.tblCampSTPT(intRow).North & " / E " & fclsMain.tblCampSTPT(intRow).East & vbNewLine & "Don't forget to save the DTC!", "Message")
        End If

        myForm.Dispose()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' The four profile buttons differ only in the string they store. Each one clears
    ''' blnCallsignSaved but leaves blnMissionSaved as it is, unlike the runway methods, which clear
    ''' both flags.
    ''' </summary>
    Private Sub btnNone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNone.Click
        ' Profiles reads strProfile, so the value has to be set before that call.
        strProfile = "None"
        Call Profiles()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub

    Private Sub btnPopUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPopUp.Click
        strProfile = "PopUp"
        Call Profiles()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub

    Private Sub btnHADB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnHADB.Click
        strProfile = "HADB"
        Call Profiles()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub

    Private Sub btnTOSS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnTOSS.Click
        strProfile = "TOSS"
        Call Profiles()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub
    
	''' <summary>
	''' Saving is passed to fclsMain with True as its argument. This handler changes no saved flag
	''' itself and does not call Check_Saved_Status.
	''' </summary>
	Private Sub btnSaveDtcNavOffset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSaveDtcNavOffset.Click
		Call fclsMain.SaveCallsign_DTC(True)
	End Sub
	
    ''' <summary>
    ''' The reference panels set Modesel to 0 for left, 2 for center and 1 for right, which is not
    ''' the order the panels appear in. Mode is called after each assignment so that it sees the new
    ''' value.
    ''' </summary>
    Private Sub pnlRefLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pnlRefLeft.Click
        fclsMain.CampNavOffsets.Modesel = 0
        Call Mode()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub
    
	Private Sub pnlRefCenter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pnlRefCenter.Click
        ' Center maps to 2, not 1.
        fclsMain.CampNavOffsets.Modesel = 2
        Call Mode()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub
    
	Private Sub pnlRefRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pnlRefRight.Click
        ' Right maps to 1, so right and center must not be swapped when editing these handlers.
        fclsMain.CampNavOffsets.Modesel = 1
        Call Mode()
        blnCallsignSaved = False
        Call Check_Saved_Status()
    End Sub
End Class
