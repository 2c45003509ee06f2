' A dialog for editing one target's location. The public Use* fields carry the values in, are
' shown in masked text boxes on load, and hold the result after Apply or Clear. Apply first runs
' CheckCoords, which normalises and range-checks the typed latitude and longitude, and only then
' runs SetCoords, which stores the text and converts it to feet through clsCoordinates. Clear
' skips validation and writes zero values with "Not set" before closing.
Option Strict Off
Option Explicit On

Public Class fclsChangeTgt
    Public TargetNr As Integer
    Public UseFalconX As Single
    Public UseFalconY As Single
    Public UseNorth As String
    Public UseEast As String
    Public UseElv As Integer
    ''' <summary>
    ''' Keeps this default unless Clear replaces it with "Not set".
    ''' </summary>
    Public UseBuilding As String = "Random location"

    Private Sub fclsChangeTgt_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblTarget.Text = "Target: " & TargetNr
        ' An empty grid cell comes as Nothing, which Mono's MaskedTextBox refuses.
        mxtSTPT_N.Text = UseNorth & ""
        mxtSTPT_E.Text = UseEast & ""
        ' Relies on Option Strict Off to turn the integer into text.
        mxtSTPT_elv.Text = UseElv
        ' Windows draws masked boxes in WindowText; Mono gives them the form's White ForeColor.
        For Each box As MaskedTextBox In {mxtSTPT_N, mxtSTPT_E, mxtSTPT_elv} : box.ForeColor = SystemColors.WindowText : Next
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        ' Zero coordinates and the all-zero masks are the "unset" values that CheckCoords accepts
        ' without a range check.
        UseFalconX = 0
        UseFalconY = 0
        UseNorth = "00,00.000"
        UseEast = "000,00.000"
        UseElv = 0
        UseBuilding = "Not set"
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApply.Click
        ' A rejected coordinate exits here and leaves the dialog open so the user can retype.
        If Not CheckCoords() Then
            Exit Sub
        Else
            SetCoords()
        End If
        ' An empty elevation becomes 0 so the implicit string-to-integer conversion on the next
        ' line has a number to read.
        If mxtSTPT_elv.Text = "" Then mxtSTPT_elv.Text = 0
        UseElv = mxtSTPT_elv.Text
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False only when a nonzero coordinate falls below the theater origin constants in
    ''' fclsMain.
    ''' </summary>
    Private Function CheckCoords() As Boolean
        'Declare variables.
        Dim UseX As Double
        Dim UseY As Double

        Dim tmpHr As Integer
        Dim tmpMin As Integer
        Dim Min As Double
        Dim CoordHour As String
        Dim CoordMin As String
        Dim tmpLAT As String
        Dim tmpLONG As String

        tmpLAT = mxtSTPT_N.Text
        tmpLONG = mxtSTPT_E.Text

        Try
            ' Splits degrees and minutes at the comma and carries overflowing minutes: "35,61.500"
            ' gives 61.5 minutes, which becomes 1.5, and the degrees become 36, so the box shows
            ' "36,01.500".
            tmpHr = InStr(tmpLAT, ",")
            CoordHour = Mid(tmpLAT, 1, tmpHr - 1)
            tmpMin = CInt(CoordHour)
            CoordMin = Mid(tmpLAT, tmpHr + 1, Len(tmpLAT))
            Min = CDbl(CoordMin)
            If Min >= 60 Then
                Min -= 60
                tmpMin += 1
                tmpLAT = Format(tmpMin, "00") & "," & Format(Min, "00.000")
                mxtSTPT_N.Text = tmpLAT
                UseX = CDbl(tmpLAT)
            Else
                UseX = CDbl(mxtSTPT_N.Text)
            End If
        Catch
        End Try

        Try
            tmpHr = InStr(tmpLONG, ",")
            CoordHour = Mid(tmpLONG, 1, tmpHr - 1)
            tmpMin = CInt(CoordHour)
            CoordMin = Mid(tmpLONG, tmpHr + 1, Len(tmpLONG))
            Min = CDbl(CoordMin)
            If Min >= 60 Then
                Min -= 60
                tmpMin += 1
                ' Longitude degrees are formatted with three digits, to match the "000,00.000"
                ' mask.
                tmpLONG = Format(tmpMin, "000") & "," & Format(Min, "00.000")
                mxtSTPT_E.Text = tmpLONG
                UseY = CDbl(tmpLONG)
            Else
                UseY = CDbl(mxtSTPT_E.Text)
            End If
        Catch
        End Try

        If UseX = 0 Then
        ElseIf UseX < fclsMain.FALCON_ORIGIN_LAT Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 00,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtSTPT_N.Text = "00,00.000"
            mxtSTPT_N.Focus()
            Return False
        End If

        If UseY = 0 Then
        ElseIf UseY < fclsMain.FALCON_ORIGIN_LONG Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 000,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtSTPT_E.Text = "000,00.000"
            mxtSTPT_E.Focus()
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' The stored text goes to CoordsToFeet, and its returned string is split by GetNorthFeet and
    ''' GetEastFeet.
    ''' </summary>
    Private Sub SetCoords()
        UseNorth = mxtSTPT_N.Text
        UseEast = mxtSTPT_E.Text
        Dim tmpStr As String
        Dim clsCoord As New clsCoordinates
        tmpStr = clsCoord.CoordsToFeet(UseNorth, UseEast)
        UseFalconX = clsCoord.GetNorthFeet(tmpStr)
        UseFalconY = clsCoord.GetEastFeet(tmpStr)
    End Sub
End Class
