''' <summary>
''' Shows the military colour codes of the military ATIS (see cntDataCard.MilColCode): the
''' worse of the visibility and the cloud base code decides the colour.
''' </summary>
Public Class fclsMilCodes

    Private Sub fclsMilCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMilCodes.Text = "Code  Visibility        Cloud base" & vbNewLine & _
                           "BLU   8000 m or more    2500 ft or more" & vbNewLine & _
                           "WHT   5000 m            1500 ft" & vbNewLine & _
                           "GRN   3700 m            700 ft" & vbNewLine & _
                           "YLO   1600 m            300 ft" & vbNewLine & _
                           "AMB   800 m             200 ft" & vbNewLine & _
                           "RED   below 800 m       below 200 ft" & vbNewLine & vbNewLine & _
                           "The lower of the two codes is reported."
    End Sub

End Class
