' Lets the user choose one of seven teams and records the choice as a number from 1 to 7 in the
' public Side field. On load, each button's caption is the matching team name from
' fclsMain.TeamBasicInfoTable, passed through L.FixName. If fclsMain.PackageTable exists, each
' button is enabled and shown green only when at least one package lists that team as owner;
' otherwise it is disabled and light gray. The click handlers only store the number and do not
' close the form.
Imports DorveTo

Public Class fclsSide

    ''' <summary>
    ''' Used here only for FixName on the button captions.
    ''' </summary>
    Dim L As New CampLib

    ''' <summary>
    ''' Stays 0, the Integer default, until a team button is clicked, so 0 means no team was chosen.
    ''' </summary>
    Public Side As Integer

    Private Sub fclsSide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only indices 1 to 7 are read, so TeamBasicInfoTable must have at least eight entries or
        ' this raises an index error; index 0 is never used.
        btnTeam1.Text = L.FixName(fclsMain.TeamBasicInfoTable(1).teamName)
        btnTeam2.Text = L.FixName(fclsMain.TeamBasicInfoTable(2).teamName)
        btnTeam3.Text = L.FixName(fclsMain.TeamBasicInfoTable(3).teamName)
        btnTeam4.Text = L.FixName(fclsMain.TeamBasicInfoTable(4).teamName)
        btnTeam5.Text = L.FixName(fclsMain.TeamBasicInfoTable(5).teamName)
        btnTeam6.Text = L.FixName(fclsMain.TeamBasicInfoTable(6).teamName)
        btnTeam7.Text = L.FixName(fclsMain.TeamBasicInfoTable(7).teamName)



        ' When PackageTable is Nothing, or is an empty array so the loops never run, every button
        ' keeps its designer state.
        If IsNothing(fclsMain.PackageTable) = False Then

            ' Each pass disables the button and then re-enables it on a match before exiting, so
            ' afterwards it is enabled only if some owner matches. For example, with owners {3,
            ' 1}, pass 0 disables button 1 and pass 1 enables it; button 2 matches neither and
            ' stays gray.
            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam1.Enabled = False
                btnTeam1.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 1 Then
                    btnTeam1.Enabled = True
                    btnTeam1.ForeColor = Color.Green
                    Exit For
                End If
            Next

            ' Repeats the same test for owner 2; the loops for teams 3 to 7 follow the same
            ' pattern.
            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam2.Enabled = False
                btnTeam2.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 2 Then
                    btnTeam2.Enabled = True
                    btnTeam2.ForeColor = Color.Green
                    Exit For
                End If
            Next

            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam3.Enabled = False
                btnTeam3.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 3 Then
                    btnTeam3.Enabled = True
                    btnTeam3.ForeColor = Color.Green
                    Exit For
                End If
            Next

            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam4.Enabled = False
                btnTeam4.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 4 Then
                    btnTeam4.Enabled = True
                    btnTeam4.ForeColor = Color.Green
                    Exit For
                End If
            Next

            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam5.Enabled = False
                btnTeam5.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 5 Then
                    btnTeam5.Enabled = True
                    btnTeam5.ForeColor = Color.Green
                    Exit For
                End If
            Next

            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam6.Enabled = False
                btnTeam6.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 6 Then
                    btnTeam6.Enabled = True
                    btnTeam6.ForeColor = Color.Green
                    Exit For
                End If
            Next

            For n As Integer = 0 To fclsMain.PackageTable.Length - 1
                btnTeam7.Enabled = False
                btnTeam7.ForeColor = Color.LightGray
                If fclsMain.PackageTable(n).owner = 7 Then
                    btnTeam7.Enabled = True
                    btnTeam7.ForeColor = Color.Green
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The value stored here and in the other six handlers is the same number used to index
    ''' TeamBasicInfoTable and to compare against package owners.
    ''' </summary>
    Private Sub btnTeam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam1.Click
        Side = 1
    End Sub

    Private Sub btnTeam2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam2.Click
        Side = 2
    End Sub

    Private Sub btnTeam3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam3.Click
        Side = 3
    End Sub

    Private Sub btnTeam4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam4.Click
        Side = 4
    End Sub

    Private Sub btnTeam5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam5.Click
        Side = 5
    End Sub

    Private Sub btnTeam6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam6.Click
        Side = 6
    End Sub

    Private Sub btnTeam7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam7.Click
        Side = 7
    End Sub

End Class
