Imports System.Windows.Forms
Imports Xunit
Imports WeaponDeliveryPlanner

''' <summary>
''' cntWeather as its designer builds it: a trackbar and a dial show their values, converted, in
''' their labels.
''' </summary>
Public Class WeatherTests

    <Fact>
    Public Sub TrackbarAndDial_ShowConvertedValues()
        Using w As New cntWeather
            ' The labels change as soon as Value is set, with no event pumping, so each check
            ' follows its assignment directly.
            CType(Find(w, "trbPressureBadNight"), TrackBar).Value = 980
            Assert.Equal("980", Find(w, "lblMbBadNightVal").Text)
            ' 980 times 0.02953 is 28.9394, shown to two decimals.
            Assert.Equal("28.94", Find(w, "lblInHgBadNightVal").Text)      '980 * 0.02953

            CType(Find(w, "trbTempFair"), TrackBar).Value = -10
            Assert.Equal("-10", Find(w, "lblTempCFairVal").Text)
            Assert.Equal("14", Find(w, "lblTempFFairVal").Text)              '-10 * 1.8 + 32

            ' The dial's label shows the value followed by " deg".
            CType(Find(w, "dlcWindDirGood"), MIL.Controls.DialControl).Value = 270
            Assert.Equal("270 deg", Find(w, "lblWindDirGood").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Searches nested containers too and takes the first match; a name not found leaves an empty
    ''' array, so indexing throws.
    ''' </summary>
    Private Function Find(ByVal w As Control, ByVal name As String) As Control
        Return w.Controls.Find(name, True)(0)
    End Function

End Class
