''' <summary>
''' Form for editing one steerpoint's north and east coordinates, each typed as whole degrees, a
''' comma, then decimal minutes. The caller fills LineNr, strSTPT_N and strSTPT_E before showing the
''' form, and Load copies them into the label and boxes. Leaving either coordinate box runs
''' CheckCoords on both boxes: minutes of 60 or more are carried into the degrees, and a value below
''' the fclsMain origin is reset with a warning. Apply runs the same check and copies the boxes back
''' into the public fields before closing. Cancel closes without touching those fields.
''' </summary>
Public Class fclsChangeLineSTPT

    Private L As New DorveTo.CampLib

    Public blnVersion As Boolean
    Public LineNr As Integer

    Public strSTPT_N As String
    Public strSTPT_E As String


    Private Sub fclsChangeLineSTPT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblSTPT.Text = "STPT: " & LineNr

        mxtSTPT_N.Text = strSTPT_N
        mxtSTPT_E.Text = strSTPT_E
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' These all-zero patterns read as 0 in CheckCoords, so a cleared coordinate skips the
        ' theater check.
        mxtSTPT_N.Text = "00,00.000"
        mxtSTPT_E.Text = "000,00.000"
        mxtSTPT_elv.Text = "0000"
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Apply()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub mxtSTPT_N_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtSTPT_N.GotFocus
        mxtSTPT_N.SelectAll()
    End Sub

    ''' <summary>
    ''' Leaving either box rechecks both coordinates, not just the one that lost focus.
    ''' </summary>
    Private Sub mxtSTPT_N_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtSTPT_N.Leave
        CheckCoords()
    End Sub

    Private Sub mxtSTPT_E_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtSTPT_E.GotFocus
        mxtSTPT_E.SelectAll()
    End Sub


    Private Sub mxtSTPT_E_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtSTPT_E.Leave
        CheckCoords()
    End Sub

    Private Sub mxtSTPT_elv_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtSTPT_elv.GotFocus
        mxtSTPT_elv.SelectAll()
    End Sub

    Public Sub SetVersion(ByVal Version As Boolean)
        blnVersion = Version
    End Sub

    ''' <summary>
    ''' Each value becomes decimal degrees as degrees + minutes/60.
    ''' </summary>
    Private Function CheckCoords() As Boolean


        Dim dblLat2 As Double
        Dim dblLong2 As Double
        Dim StrLong As Integer, StrLat As Double
        Dim Slat As String, Slong As String

        Dim Dlat As Integer
        Dim Slat2 As String
        Dim Dlat2 As Double

        Slat = mxtSTPT_N.Text
        Slong = mxtSTPT_E.Text
        Try

            ' If there is no comma, InStr returns 0 and Mid gets a negative length and throws. The
            ' empty Catch then leaves the value at 0, which the range check skips.
            Dlat = InStr(Slat, ",")
            Slat2 = Mid(Slat, 1, Dlat - 1)
            StrLong = CInt(Slat2)
            Dlat2 = CDbl(Mid(Slat, Dlat + 1, Len(Slat)))
            StrLat = Dlat2
            ' Minutes roll over into the next degree. For example, "45,75.500" becomes
            ' "46,15.500", giving 46 + 15.5/60 ≈ 46.258. The rewritten text goes back into the
            ' box.
            If StrLat >= 60 Then
                StrLat = StrLat - 60
                StrLong = StrLong + 1
                Slat = Format(StrLong, "00") & "," & Format(StrLat, "00.000")
                mxtSTPT_N.Text = Slat
                ' dblLong2 holds the north value here, and it is compared with FALCON_ORIGIN_LAT
                ' below.
                dblLong2 = StrLong + StrLat / 60
            Else
                dblLong2 = StrLong + StrLat / 60
            End If


        Catch
        End Try

        Try
            Dlat = InStr(Slong, ",")
            Slat2 = Mid(Slong, 1, Dlat - 1)
            StrLong = CInt(Slat2)
            Slat2 = Mid(Slong, Dlat + 1, Len(Slong))
            StrLat = CDbl(Slat2)

            If StrLat >= 60 Then
                StrLat = StrLat - 60
                StrLong = StrLong + 1
                Slong = Format(StrLong, "000") & "," & Format(StrLat, "00.000")
                mxtSTPT_E.Text = Slong
                dblLat2 = StrLong + StrLat / 60
            Else
                dblLat2 = StrLong + StrLat / 60
            End If
        Catch
        End Try


        ' A zero value, from a reset box or a failed parse, skips this check. Only values below
        ' the origin are rejected.
        If dblLong2 = 0 Then
            GoTo ContinueLat
        End If

        If (dblLong2 < fclsMain.FALCON_ORIGIN_LAT) Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 00,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtSTPT_N.Text = "00,00.000"
            mxtSTPT_N.Focus()
            Return False
        End If

ContinueLat:

        If dblLat2 = 0 Then
            GoTo ContinueLong
        End If

        If (dblLat2 < fclsMain.FALCON_ORIGIN_LONG) Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 000,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtSTPT_E.Text = "000,00.000"
            mxtSTPT_E.Focus()
            Return False
        End If

ContinueLong:
        Return True

    End Function


    Private Sub Apply()

        ' On failure the form stays open with the offending box reset and focused.
        If CheckCoords() = False Then Exit Sub

        If mxtSTPT_elv.Text = "" Then
            mxtSTPT_elv.Text = 0
        End If

        ' The caller reads these fields after the form closes.
        strSTPT_N = mxtSTPT_N.Text
        strSTPT_E = mxtSTPT_E.Text

        Me.Close()

    End Sub

End Class
