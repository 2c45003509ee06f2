''' <summary>
''' Help, About: the planner's version and the build of the simulator it found. OK closes it.
''' </summary>
Public Class fclsAbout

    Private Sub fclsAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersion.Text = "Version " & fclsMain.WdpVersion
        lblFalconBuild.Text = "Simulator build " & fclsMain.MajorPart & "." & fclsMain.MinorPart & "." & fclsMain.Build
    End Sub

End Class
