' Copies the electronic-warfare settings between this control's checkboxes, text boxes and combo
' boxes and the shared fclsMain.CampEWS object, and reads or writes them through clsLoadDTC and
' clsSaveDTC. EWS_Change takes a snapshot of every control into CampEWS and marks the callsign
' unsaved. LoadEWS first makes sure the file has an [EWS] line, inserting one if needed, then
' loads the values and calls FillEWS to show them. FillMFD refreshes the other pages, but only
' after both this control and fclsMain report they are loaded.
Option Explicit On

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "Public Storage"

#End Region

    ''' <summary>
    ''' Rewrites every CampEWS value from the current control state on each call, whichever control
    ''' changed: the four checkboxes, two bingo texts, six chaff/flare programs and both combo
    ''' indexes.
    ''' </summary>
    Private Sub EWS_Change()
        fclsMain.CampEWS.Reqjam = chbREQJAM.CheckState
        fclsMain.CampEWS.Reqctr = chbREQCTR.CheckState
        fclsMain.CampEWS.Bingo = chbBingo.CheckState
        fclsMain.CampEWS.Fdbk = chbFeedback.CheckState
        ' The bingo texts are copied as typed, with no numeric check, unlike the program fields
        ' below.
        fclsMain.CampEWS.FlareBingo = mxtBingo_Flare.Text
        fclsMain.CampEWS.ChaffBingo = mxtBingo_Chaff.Text

        ' Each program field follows one pattern: start at "0" and copy the text only when
        ' IsNumeric accepts it, so a blank or partly typed box stores "0".
        Dim bQty As String = "0"
        If IsNumeric(mxtBQ_C1.Text) Then bQty = mxtBQ_C1.Text
        fclsMain.CampEWS.Program(0).ChaffBQ = bQty

        Dim biVal As String = "0"
        ' Interval boxes are scaled on the way in: text "0.25" is accepted by IsNumeric,
        ' multiplied to 250, and stored in the string variable as "250".
        If IsNumeric(mxtBI_C1.Text) Then biVal = mxtBI_C1.Text * 1000
        fclsMain.CampEWS.Program(0).ChaffBI = biVal

        Dim sQty As String = "0"
        If IsNumeric(mxtSQ_C1.Text) Then sQty = mxtSQ_C1.Text
        fclsMain.CampEWS.Program(0).ChaffSQ = sQty

        Dim siVal As String = "0"
        If IsNumeric(mxtSI_C1.Text) Then siVal = mxtSI_C1.Text * 1000
        fclsMain.CampEWS.Program(0).ChaffSI = siVal

        ' The shared variables are reset to "0" before each field so an invalid box does not
        ' inherit the previous field's value.
        bQty = "0"
        If IsNumeric(mxtBQ_F1.Text) Then bQty = mxtBQ_F1.Text
        fclsMain.CampEWS.Program(0).FlareBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_F1.Text) Then biVal = mxtBI_F1.Text * 1000
        fclsMain.CampEWS.Program(0).FlareBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_F1.Text) Then sQty = mxtSQ_F1.Text
        fclsMain.CampEWS.Program(0).FlareSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_F1.Text) Then siVal = mxtSI_F1.Text * 1000
        fclsMain.CampEWS.Program(0).FlareSI = siVal

        ' Program index 1 takes the controls ending in 2, and so on up to index 5 with the
        ' controls ending in 6.
        bQty = "0"
        If IsNumeric(mxtBQ_C2.Text) Then bQty = mxtBQ_C2.Text
        fclsMain.CampEWS.Program(1).ChaffBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_C2.Text) Then biVal = mxtBI_C2.Text * 1000
        fclsMain.CampEWS.Program(1).ChaffBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_C2.Text) Then sQty = mxtSQ_C2.Text
        fclsMain.CampEWS.Program(1).ChaffSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_C2.Text) Then siVal = mxtSI_C2.Text * 1000
        fclsMain.CampEWS.Program(1).ChaffSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_F2.Text) Then bQty = mxtBQ_F2.Text
        fclsMain.CampEWS.Program(1).FlareBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_F2.Text) Then biVal = mxtBI_F2.Text * 1000
        fclsMain.CampEWS.Program(1).FlareBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_F2.Text) Then sQty = mxtSQ_F2.Text
        fclsMain.CampEWS.Program(1).FlareSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_F2.Text) Then siVal = mxtSI_F2.Text * 1000
        fclsMain.CampEWS.Program(1).FlareSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_C3.Text) Then bQty = mxtBQ_C3.Text
        fclsMain.CampEWS.Program(2).ChaffBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_C3.Text) Then biVal = mxtBI_C3.Text * 1000
        fclsMain.CampEWS.Program(2).ChaffBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_C3.Text) Then sQty = mxtSQ_C3.Text
        fclsMain.CampEWS.Program(2).ChaffSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_C3.Text) Then siVal = mxtSI_C3.Text * 1000
        fclsMain.CampEWS.Program(2).ChaffSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_F3.Text) Then bQty = mxtBQ_F3.Text
        fclsMain.CampEWS.Program(2).FlareBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_F3.Text) Then biVal = mxtBI_F3.Text * 1000
        fclsMain.CampEWS.Program(2).FlareBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_F3.Text) Then sQty = mxtSQ_F3.Text
        fclsMain.CampEWS.Program(2).FlareSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_F3.Text) Then siVal = mxtSI_F3.Text * 1000
        fclsMain.CampEWS.Program(2).FlareSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_C4.Text) Then bQty = mxtBQ_C4.Text
        fclsMain.CampEWS.Program(3).ChaffBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_C4.Text) Then biVal = mxtBI_C4.Text * 1000
        fclsMain.CampEWS.Program(3).ChaffBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_C4.Text) Then sQty = mxtSQ_C4.Text
        fclsMain.CampEWS.Program(3).ChaffSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_C4.Text) Then siVal = mxtSI_C4.Text * 1000
        fclsMain.CampEWS.Program(3).ChaffSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_F4.Text) Then bQty = mxtBQ_F4.Text
        fclsMain.CampEWS.Program(3).FlareBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_F4.Text) Then biVal = mxtBI_F4.Text * 1000
        fclsMain.CampEWS.Program(3).FlareBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_F4.Text) Then sQty = mxtSQ_F4.Text
        fclsMain.CampEWS.Program(3).FlareSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_F4.Text) Then siVal = mxtSI_F4.Text * 1000
        fclsMain.CampEWS.Program(3).FlareSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_C5.Text) Then bQty = mxtBQ_C5.Text
        fclsMain.CampEWS.Program(4).ChaffBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_C5.Text) Then biVal = mxtBI_C5.Text * 1000
        fclsMain.CampEWS.Program(4).ChaffBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_C5.Text) Then sQty = mxtSQ_C5.Text
        fclsMain.CampEWS.Program(4).ChaffSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_C5.Text) Then siVal = mxtSI_C5.Text * 1000
        fclsMain.CampEWS.Program(4).ChaffSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_F5.Text) Then bQty = mxtBQ_F5.Text
        fclsMain.CampEWS.Program(4).FlareBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_F5.Text) Then biVal = mxtBI_F5.Text * 1000
        fclsMain.CampEWS.Program(4).FlareBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_F5.Text) Then sQty = mxtSQ_F5.Text
        fclsMain.CampEWS.Program(4).FlareSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_F5.Text) Then siVal = mxtSI_F5.Text * 1000
        fclsMain.CampEWS.Program(4).FlareSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_C6.Text) Then bQty = mxtBQ_C6.Text
        fclsMain.CampEWS.Program(5).ChaffBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_C6.Text) Then biVal = mxtBI_C6.Text * 1000
        fclsMain.CampEWS.Program(5).ChaffBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_C6.Text) Then sQty = mxtSQ_C6.Text
        fclsMain.CampEWS.Program(5).ChaffSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_C6.Text) Then siVal = mxtSI_C6.Text * 1000
        fclsMain.CampEWS.Program(5).ChaffSI = siVal

        bQty = "0"
        If IsNumeric(mxtBQ_F6.Text) Then bQty = mxtBQ_F6.Text
        fclsMain.CampEWS.Program(5).FlareBQ = bQty

        biVal = "0"
        If IsNumeric(mxtBI_F6.Text) Then biVal = mxtBI_F6.Text * 1000
        fclsMain.CampEWS.Program(5).FlareBI = biVal

        sQty = "0"
        If IsNumeric(mxtSQ_F6.Text) Then sQty = mxtSQ_F6.Text
        fclsMain.CampEWS.Program(5).FlareSQ = sQty

        siVal = "0"
        If IsNumeric(mxtSI_F6.Text) Then siVal = mxtSI_F6.Text * 1000
        fclsMain.CampEWS.Program(5).FlareSI = siVal

        ' The combo boxes are stored by position, so reordering their items changes what these
        ' saved numbers mean.
        fclsMain.CampEWS.ModeSelection = cboMode.SelectedIndex
        fclsMain.CampEWS.NumberSelection = cboProgram.SelectedIndex

        ' Any edit marks the callsign unsaved, and Check_Saved_Status is then called to act on
        ' that flag.
        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Saving is handed entirely to clsSaveDTC with the given file name; this control adds nothing
    ''' of its own.
    ''' </summary>
    Private Sub SaveEWS(ByVal fName As String)
        Dim saveFile As New clsSaveDTC
        saveFile.SaveCallsign_EWS(fName)
    End Sub

    Private Sub LoadEWS(ByVal fName As String)
        ' The header check may rewrite the file, and loading is skipped only if that rewrite
        ' fails.
        If Not CheckEwsHeader(fName) Then Exit Sub

        Dim loadFile As New clsLoadDTC
        loadFile.GetCallsignEWS(fName)

        ' The loader fills CampEWS, and FillEWS then shows those values in the controls.
        FillEWS()
    End Sub

    ''' <summary>
    ''' Returns True when the file already has an [EWS] line or one was added, and False only when
    ''' rewriting the file failed.
    ''' </summary>
    Private Function CheckEwsHeader(ByVal fName As String) As Boolean
        ' Check current file for [EWS]
        Dim file As System.IO.FileStream = New System.IO.FileStream(fName, IO.FileMode.Open, IO.FileAccess.Read)
        Dim sr As IO.StreamReader = New System.IO.StreamReader(file)
        Dim Line As String = ""
        Dim ExistHeader As Boolean = False
        Dim Ret As Boolean = True

        'Put text file contents into temp array
        Dim fileLines(0) As String
        Dim cntr As Integer = 0
        Try
            Do Until sr.EndOfStream
                ' The array starts with one slot and grows by one before each read, so three lines
                ' leave a length of four with an empty last slot.
                ReDim Preserve fileLines(fileLines.Length)
                fileLines(cntr) = sr.ReadLine
                ' Only a whole line that exactly equals "[EWS]" counts, and it may appear anywhere
                ' in the file.
                If fileLines(cntr) = "[EWS]" Then
                    ExistHeader = True
                End If
                cntr = cntr + 1
            Loop
        Catch ex As Exception

        End Try
        ' The reading stream is closed before the same path is recreated for writing below.
        file.Flush()
        file.Close()

        If Not ExistHeader Then
            ' The header goes first, followed by the original lines in order, each on a new line.
            Dim fileText As String = "[EWS]"
            For cntr = 0 To fileLines.Length - 1
                fileText = fileText & System.Environment.NewLine & fileLines(cntr)
            Next

            Dim w As IO.StreamWriter = Nothing
            Try
                ' CreateText overwrites the file, so the original text exists only in fileLines
                ' until this write finishes.
                w = IO.File.CreateText(fName)
                w.Write(fileText)
                w.Flush()
            Catch ex As Exception
                ' A write failure is shown to the user and reported through the return value
                ' rather than thrown.
                Ret = False
                System.Windows.Forms.MessageBox.Show(ex.Message)
            Finally
                If w IsNot Nothing Then w.Dispose()
            End Try
        End If

        Return Ret

    End Function

    Public Sub FillMFD()
        ' Both load flags must be True; until then the page fill routines are not called.
        If Not blnLoaded Or Not fclsMain.blnLoaded Then Exit Sub

        ' The air-to-ground and air-to-air pages are filled first, then navigation, missile and
        ' dogfight, and the bullseye last.
        FillMFD_AG()
        FillMFD_AA()

        FillMFD_NAV()
        FillMFD_MSL()
        FillMFD_DGFT()

        FillBullseye()

    End Sub

End Class
