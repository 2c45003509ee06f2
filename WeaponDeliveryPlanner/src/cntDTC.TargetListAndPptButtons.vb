' Renders a campaign or mission target table as a two-page printable image and saves it, and
' handles the pre-planned threat (PPT) buttons of this control. CreateTgtList draws one 50-row
' page, choosing the table from blnCamp_TE, which the two mode buttons set before calling Camp_TE.
' SaveTgtListLeft and SaveTgtListRight render page 1 or 2 and pick an image format from the file
' extension. Each PPT row button copies its row's labels and its fixed steerpoint and PPT numbers
' into the shared str fields, then calls ChangePPT, so those fields must be written before that
' call.
Imports System.Math
Imports System.IO

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shared with ChangePPT: each btnPPT_n handler fills all six before calling it. Every shown
    ''' handler sets strPPT_Elv to the Integer 0, which is implicitly converted to the String "0".
    ''' </summary>
    Public strPPTnr As String
    Public strPPT_Name As String
    Public strPPT_N As String
    Public strPPT_E As String
    Public strPPT_Elv As String
    Public strPPT_Rng As String

    ''' <summary>
    ''' Name labels for PPT rows 11 down to 1; each btnPPT_n handler reads the one with its own
    ''' number.
    ''' </summary>
    Friend WithEvents lblPPT_Name_11 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_10 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_9 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_8 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_7 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_6 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_5 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_4 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_3 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_2 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_Name_1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Draws one page of the target list. Nr = 1 gives entries 1 to 50 (table indexes 0 to 49), and
    ''' any other value gives entries 51 to 100 (indexes 50 to 99), so the chosen table must hold at
    ''' least 100 rows for page 2. The caller owns the returned bitmap and must dispose it.
    ''' </summary>
    Function CreateTgtList(ByVal Nr As Integer) As Bitmap

        Dim font16 As New Drawing.Font("Arial", 16, FontStyle.Regular)
        Dim bmp As Bitmap
        bmp = New Bitmap(960, 1280, Imaging.PixelFormat.Format32bppPArgb) 'do not use any other format
        Dim grafik As Graphics = Graphics.FromImage(bmp)
        Dim strName As String
        Dim TgtName As String
        Dim TgtInfo As String

        'Clear image
        grafik.Clear(Color.White)

        Dim p1 As New Point(0, 0)
        Dim p2 As New Point(0, 0)
        Dim Y1 As Integer

        If Nr = 1 Then
            ' The title sits at y = 30, between the top frame line at y = 20 and the first row
            ' line at y = 63.
            grafik.DrawString(txtTargetList.Text & "_1", font16, Brushes.Black, 60, 30)
        Else
            grafik.DrawString(txtTargetList.Text & "_2", font16, Brushes.Black, 60, 30)
        End If

        ' blnCamp_TE, set by the campaign and TE buttons, chooses which table is printed; both
        ' branches lay out rows identically.
        If blnCamp_TE Then
            For intRow = 1 To 50
                strName = ""
                ' Rows are 24 px apart: row 1 is at y = 64 and row 50 at 24*50+40 = 1240, which
                ' keeps the last row above the bottom frame line at 1265.
                Y1 = 24 * intRow + 40

                If Nr = 1 Then
                    ' Two leading spaces pad one-digit numbers so they roughly line up with
                    ' two-digit ones, e.g. "  7: N..." against "12: N...".
                    If intRow < 10 Then strName = "  "
                    ' Elevation is printed as the absolute value of FalconZ, so a negative Z
                    ' prints as a positive number.
                    TgtInfo = strName & CStr(intRow) & ": N" & fclsMain.tblCampTgt(intRow - 1).North & " - E" & fclsMain.tblCampTgt(intRow - 1).East & "  Elv " & Abs(fclsMain.tblCampTgt(intRow - 1).FalconZ)
                    TgtName = fclsMain.tblCampTgt(intRow - 1).Target
                    grafik.DrawString(TgtInfo, font16, Brushes.Black, 50, Y1)
                    ' The name column starts at x = 420, to the right of the coordinate text that
                    ' starts at x = 50.
                    grafik.DrawString(TgtName, font16, Brushes.Black, 420, Y1)
                Else
                    ' On page 2, numbers 51 to 99 are padded and 100 is not, because 100 is one
                    ' digit wider.
                    If intRow < 50 Then strName = "  "
                    ' intRow + 49 maps row 1 to index 50 and row 50 to index 99; the printed
                    ' number is intRow + 50, one above the index.
                    TgtInfo = strName & CStr(intRow + 50) & ": N" & fclsMain.tblCampTgt(intRow + 49).North & " - E" & fclsMain.tblCampTgt(intRow + 49).East & "  Elv " & Abs(fclsMain.tblCampTgt(intRow + 49).FalconZ)
                    TgtName = fclsMain.tblCampTgt(intRow + 49).Target
                    grafik.DrawString(TgtInfo, font16, Brushes.Black, 50, Y1)
                    grafik.DrawString(TgtName, font16, Brushes.Black, 420, Y1)
                End If

                ' A separator is drawn one pixel above each row's text, spanning the frame width
                ' from x = 50 to 910.
                p1.Y = Y1 - 1
                p1.X = 50
                p2.Y = Y1 - 1
                p2.X = 910
                grafik.DrawLine(Pens.Black, p1, p2)
            Next
        Else
            For intRow = 1 To 50
                strName = ""
                Y1 = 24 * intRow + 40

                If Nr = 1 Then
                    If intRow < 10 Then strName = "  "
                    TgtInfo = strName & CStr(intRow) & ": N" & fclsMain.tblMissionTgt(intRow - 1).North & " - E" & fclsMain.tblMissionTgt(intRow - 1).East & "  Elv " & Abs(fclsMain.tblMissionTgt(intRow - 1).FalconZ)
                    TgtName = fclsMain.tblMissionTgt(intRow - 1).Target
                    grafik.DrawString(TgtInfo, font16, Brushes.Black, 50, Y1)
                    grafik.DrawString(TgtName, font16, Brushes.Black, 420, Y1)
                Else
                    If intRow < 50 Then strName = "  "
                    TgtInfo = strName & CStr(intRow + 50) & ": N" & fclsMain.tblMissionTgt(intRow + 49).North & " - E" & fclsMain.tblMissionTgt(intRow + 49).East & "  Elv " & Abs(fclsMain.tblMissionTgt(intRow + 49).FalconZ)
                    TgtName = fclsMain.tblMissionTgt(intRow + 49).Target
                    grafik.DrawString(TgtInfo, font16, Brushes.Black, 50, Y1)
                    grafik.DrawString(TgtName, font16, Brushes.Black, 420, Y1)
                End If

                p1.Y = Y1 - 1
                p1.X = 50
                p2.Y = Y1 - 1
                p2.X = 910
                grafik.DrawLine(Pens.Black, p1, p2)
            Next
        End If

        ' Outer frame: top edge at y = 20, left and right edges at x = 50 and 910, bottom edge at
        ' y = 1265.
        p1.Y = 20
        p1.X = 50
        p2.Y = 20
        p2.X = 910
        grafik.DrawLine(Pens.Black, p1, p2)

        p1.Y = 20
        p1.X = 50
        p2.Y = 1265
        p2.X = 50
        grafik.DrawLine(Pens.Black, p1, p2)

        p1.Y = 20
        p1.X = 910
        p2.Y = 1265
        p2.X = 910
        grafik.DrawLine(Pens.Black, p1, p2)

        p1.Y = 1265
        p1.X = 50
        p2.Y = 1265
        p2.X = 910
        grafik.DrawLine(Pens.Black, p1, p2)

        ' The Graphics object and the font are released here; the bitmap is not, because it is
        ' returned.
        grafik.Dispose()
        font16.Dispose()

        ' Forces a full garbage collection on every call.
        GC.Collect()

        Return bmp

    End Function

    ''' <summary>
    ''' Renders page 1 and saves it through cntDataCard.SaveImage; returns True only when the
    ''' extension is one of the three handled ones.
    ''' </summary>
    Function SaveTgtListLeft(ByVal fName As String) As Boolean

        Dim blnDone As Boolean = False
        Dim bmp As Bitmap = CreateTgtList(1)
        Dim strExt As String = Path.GetExtension(fName)

        ' A name with no extension is treated as JPEG, but fName itself is passed on unchanged.
        If strExt = "" Then strExt = ".jpg"

        ' The comparison is case-sensitive: ".JPG", ".jpeg" or any other extension matches
        ' nothing, so no file is written and False is returned.
        If strExt = ".jpg" Then
            fclsMain.cntDataCard.SaveImage(bmp, fName, Imaging.ImageFormat.Jpeg)
            blnDone = True
        ElseIf strExt = ".bmp" Then
            fclsMain.cntDataCard.SaveImage(bmp, fName, Imaging.ImageFormat.Bmp)
            blnDone = True
        ElseIf strExt = ".png" Then
            fclsMain.cntDataCard.SaveImage(bmp, fName, Imaging.ImageFormat.Png)
            blnDone = True
        End If

        ' Disposed whether or not anything was saved.
        bmp.Dispose()
        Return blnDone

    End Function

    ''' <summary>
    ''' Same as SaveTgtListLeft, but renders page 2, entries 51 to 100.
    ''' </summary>
    Function SaveTgtListRight(ByVal fName As String) As Boolean

        Dim blnDone As Boolean = False
        Dim bmp As Bitmap = CreateTgtList(2)
        Dim strExt As String = Path.GetExtension(fName)

        If strExt = "" Then strExt = ".jpg"

        If strExt = ".jpg" Then
            fclsMain.cntDataCard.SaveImage(bmp, fName, Imaging.ImageFormat.Jpeg)
            blnDone = True
        ElseIf strExt = ".bmp" Then
            fclsMain.cntDataCard.SaveImage(bmp, fName, Imaging.ImageFormat.Bmp)
            blnDone = True
        ElseIf strExt = ".png" Then
            fclsMain.cntDataCard.SaveImage(bmp, fName, Imaging.ImageFormat.Png)
            blnDone = True
        End If

        bmp.Dispose()
        Return blnDone

    End Function

    ''' <summary>
    ''' blnCamp_TE is set before Camp_TE is called, so that call and later CreateTgtList calls see
    ''' campaign mode.
    ''' </summary>
    Private Sub btnPPTCampaign_Click(sender As Object, e As EventArgs) Handles btnPPTCampaign.Click
        blnCamp_TE = True
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Same as the campaign button, but selects the mission table (blnCamp_TE = False).
    ''' </summary>
    Private Sub btnPptTE_Click(sender As Object, e As EventArgs) Handles btnPptTE.Click
        blnCamp_TE = False
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Saves the callsign data first, then the TE data with "Both".
    ''' </summary>
    Private Sub btnSaveDtcPpt_Click(sender As Object, e As EventArgs) Handles btnSaveDtcPpt.Click
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub

    Private Sub btnSave_PPT_Click(sender As Object, e As EventArgs) Handles btnSave_PPT.Click
        Save_File("ppt")
    End Sub

    ''' <summary>
    ''' After loading, the active side is marked unsaved: a disabled btnCampaign means the callsign
    ''' data, an enabled one means the mission data. Check_Saved_Status then runs on the updated
    ''' flags.
    ''' </summary>
    Private Sub btnLoad_PPT_Click(sender As Object, e As EventArgs) Handles btnLoad_PPT.Click
        Open_File("ppt")

        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Applies the same unsaved-flag rule as loading, after ClearPPT.
    ''' </summary>
    Private Sub btnClearPPT_Click(sender As Object, e As EventArgs) Handles btnClearPPT.Click
        ClearPPT()

        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Wired to btnCopyPptMtoC and calls CopyPPTMtoC; the Handles clause, not the method name,
    ''' decides which copy a button runs.
    ''' </summary>
    Private Sub btnCopyPptCtoM_Click(sender As Object, e As EventArgs) Handles btnCopyPptMtoC.Click
        CopyPPTMtoC()
    End Sub

    ''' <summary>
    ''' Wired to btnCopyPptCtoM and calls CopyPPTCtoM.
    ''' </summary>
    Private Sub btnCopyPptMtoC_Click(sender As Object, e As EventArgs) Handles btnCopyPptCtoM.Click
        CopyPPTCtoM()
    End Sub

    Private Sub btnPptInfo_Click(sender As Object, e As EventArgs) Handles btnPptInfo.Click
        Dim frm As New fclsInfo
        frm.infoText = "Pre-Planned threats (PPT) are circles that you can place at any point you like." & vbCrLf & "They are not linked to any threat, but placed by the user." & vbCrLf & "PPTs can be used for anything you like and you can create your own list with ranges and names." & vbCrLf & "The PPT is shown as a yellow circle on the MFD when you are outside of the circle." & vbCrLf & "If you are inside the circle, it will turn red."
        ' Shown modally, so the control waits until the dialog closes.
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Row buttons follow one pattern: row k uses steerpoint 24 + k and PPT number 55 + k, so row 1
    ''' gives 25 and 56. The row's labels are copied into the shared fields, and ChangePPT is called
    ''' last.
    ''' </summary>
    Private Sub btnPPT_1_Click(sender As Object, e As EventArgs) Handles btnPPT_1.Click
        strSTPTnr = "25"
        strPPTnr = "56"
        strPPT_N = lblPPT_N_1.Text
        strPPT_E = lblPPT_E_1.Text
        ' Elevation is not read from a label; it is set to 0 here.
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_1.Text
        strPPT_Rng = lblPPT_RNG_1.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_2_Click(sender As Object, e As EventArgs) Handles btnPPT_2.Click
        strSTPTnr = "26"
        strPPTnr = "57"
        strPPT_N = lblPPT_N_2.Text
        strPPT_E = lblPPT_E_2.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_2.Text
        strPPT_Rng = lblPPT_RNG_2.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_3_Click(sender As Object, e As EventArgs) Handles btnPPT_3.Click
        strSTPTnr = "27"
        strPPTnr = "58"
        strPPT_N = lblPPT_N_3.Text
        strPPT_E = lblPPT_E_3.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_3.Text
        strPPT_Rng = lblPPT_RNG_3.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_4_Click(sender As Object, e As EventArgs) Handles btnPPT_4.Click
        strSTPTnr = "28"
        strPPTnr = "59"
        strPPT_N = lblPPT_N_4.Text
        strPPT_E = lblPPT_E_4.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_4.Text
        strPPT_Rng = lblPPT_RNG_4.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_5_Click(sender As Object, e As EventArgs) Handles btnPPT_5.Click
        strSTPTnr = "29"
        strPPTnr = "60"
        strPPT_N = lblPPT_N_5.Text
        strPPT_E = lblPPT_E_5.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_5.Text
        strPPT_Rng = lblPPT_RNG_5.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_6_Click(sender As Object, e As EventArgs) Handles btnPPT_6.Click
        strSTPTnr = "30"
        strPPTnr = "61"
        strPPT_N = lblPPT_N_6.Text
        strPPT_E = lblPPT_E_6.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_6.Text
        strPPT_Rng = lblPPT_RNG_6.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_7_Click(sender As Object, e As EventArgs) Handles btnPPT_7.Click
        strSTPTnr = "31"
        strPPTnr = "62"
        strPPT_N = lblPPT_N_7.Text
        strPPT_E = lblPPT_E_7.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_7.Text
        strPPT_Rng = lblPPT_RNG_7.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_8_Click(sender As Object, e As EventArgs) Handles btnPPT_8.Click
        strSTPTnr = "32"
        strPPTnr = "63"
        strPPT_N = lblPPT_N_8.Text
        strPPT_E = lblPPT_E_8.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_8.Text
        strPPT_Rng = lblPPT_RNG_8.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_9_Click(sender As Object, e As EventArgs) Handles btnPPT_9.Click
        strSTPTnr = "33"
        strPPTnr = "64"
        strPPT_N = lblPPT_N_9.Text
        strPPT_E = lblPPT_E_9.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_9.Text
        strPPT_Rng = lblPPT_RNG_9.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_10_Click(sender As Object, e As EventArgs) Handles btnPPT_10.Click
        strSTPTnr = "34"
        strPPTnr = "65"
        strPPT_N = lblPPT_N_10.Text
        strPPT_E = lblPPT_E_10.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_10.Text
        strPPT_Rng = lblPPT_RNG_10.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_11_Click(sender As Object, e As EventArgs) Handles btnPPT_11.Click
        strSTPTnr = "35"
        strPPTnr = "66"
        strPPT_N = lblPPT_N_11.Text
        strPPT_E = lblPPT_E_11.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_11.Text
        strPPT_Rng = lblPPT_RNG_11.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_12_Click(sender As Object, e As EventArgs) Handles btnPPT_12.Click
        strSTPTnr = "36"
        strPPTnr = "67"
        strPPT_N = lblPPT_N_12.Text
        strPPT_E = lblPPT_E_12.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_12.Text
        strPPT_Rng = lblPPT_RNG_12.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_13_Click(sender As Object, e As EventArgs) Handles btnPPT_13.Click
        strSTPTnr = "37"
        strPPTnr = "68"
        strPPT_N = lblPPT_N_13.Text
        strPPT_E = lblPPT_E_13.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_13.Text
        strPPT_Rng = lblPPT_RNG_13.Text
        ChangePPT()
    End Sub

    Private Sub btnPPT_14_Click(sender As Object, e As EventArgs) Handles btnPPT_14.Click
        strSTPTnr = "38"
        strPPTnr = "69"
        strPPT_N = lblPPT_N_14.Text
        strPPT_E = lblPPT_E_14.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_14.Text
        strPPT_Rng = lblPPT_RNG_14.Text
        ChangePPT()
    End Sub

    ''' <summary>
    ''' Last row: steerpoint 39 and PPT 70 close the ranges that begin at row 1 with 25 and 56.
    ''' </summary>
    Private Sub btnPPT_15_Click(sender As Object, e As EventArgs) Handles btnPPT_15.Click
        strSTPTnr = "39"
        strPPTnr = "70"
        strPPT_N = lblPPT_N_15.Text
        strPPT_E = lblPPT_E_15.Text
        strPPT_Elv = 0
        strPPT_Name = lblPPT_Name_15.Text
        strPPT_Rng = lblPPT_RNG_15.Text
        ChangePPT()
    End Sub

End Class
