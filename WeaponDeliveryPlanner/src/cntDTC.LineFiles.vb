' Saves and loads line data, choosing the callsign or mission routines by blnCamp_TE. Before
' loading, CheckLineHeader makes sure the file contains a "[STPT]" line, rewriting the file with
' that header prepended if it lacks one; only then is the file read and the line lists refilled.
Imports WeaponDeliveryPlanner.clsDataStore
Imports WeaponDeliveryPlanner.ModCommon

Imports WeaponDeliveryPlanner.clsPointLabels
Imports WeaponDeliveryPlanner.clsWDP


Partial Public Class cntDTC
    Inherits UserControl

#Region "Line DTC"

    Private Sub SaveLine(ByVal fName As String)
        Dim f As New clsSaveDTC
        If blnCamp_TE Then
            f.SaveCallsign_Line(fName)
        Else
            f.SaveMission_Line(fName)
        End If
    End Sub

    Private Sub LoadLine(ByVal fName As String)
        ' A False result means the header rewrite failed, so nothing is loaded or refilled.
        If Not CheckLineHeader(fName) Then Exit Sub
        Dim f As New clsLoadDTC
        If (blnCamp_TE) Then
            f.GetCallsignLine(fName)
        Else
            f.GetMissionLine(fName)
        End If

        FillLines()
        FillLabelsLines()
    End Sub

    Private Function CheckLineHeader(ByVal fName As String) As Boolean
        Dim blnRtn As Boolean = True
        Dim S As New IO.FileStream(fName, IO.FileMode.Open, IO.FileAccess.Read)
        Dim R As New IO.StreamReader(S)
        Dim t As String = ""
        Dim blnSTPT As Boolean = False
        Dim sAry(0) As String
        Dim i As Integer
        Try
            While R.EndOfStream = False
                ' The array grows by one slot before each line is stored, so 3 lines leave 4 slots
                ' with the last unset.
                ReDim Preserve sAry(sAry.Length)
                sAry(i) = R.ReadLine
                If sAry(i) = "[STPT]" Then
                    blnSTPT = True
                End If
                i += 1
            End While
        Catch ex As Exception
        End Try
        S.Flush()
        S.Close()
        If Not blnSTPT Then
            Dim W As IO.StreamWriter = Nothing
            Dim opt As String = "[STPT]"
            ' Each stored line follows the header on its own line; "A","B" becomes
            ' "[STPT]","A","B".
            For i = 0 To sAry.Length - 1
                opt &= vbNewLine & sAry(i)
            Next
            Try
                W = IO.File.CreateText(fName)
                W.Write(opt)
                W.Flush()
            Catch ex As Exception
                ' Read errors above are swallowed, so only a failed write returns False.
                blnRtn = False
                MessageBox.Show(ex.Message)
            Finally
                If W IsNot Nothing Then W.Dispose()
            End Try
        End If
        Return blnRtn
    End Function
#End Region

End Class
