Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The coordination card's and the briefing page's twin of SetDatacardScreen: lays out
    ''' pnlPage_2 for fclsMain.Screen and, at the large resolutions, the briefing page too. Any
    ''' other value leaves the designer positions in effect.
    ''' </summary>
    Public Sub SetCommScreen()
        Dim blnVisible As Boolean = False
        If pnlPage_2.Visible Then blnVisible = True
        pnlPage_2.Visible = False
        If My.Forms.fclsMain.Screen = "1280x960" Then
            'Panel 
            pnlPage_2.Location = New Point(113, 7)
            pnlPage_2.Width = 900
            pnlPage_2.Height = 675

            SetCommScreen1280Left()
            SetCommScreen1280Right()
        ElseIf My.Forms.fclsMain.Screen = "1920x1080" Or My.Forms.fclsMain.Screen = "1600x1200" Then
            'Panel 
            pnlPage_2.Location = New Point(160, 7)
            pnlPage_2.Width = 1267
            pnlPage_2.Height = 950
            'Panel: the briefing takes the left half of the page, beside pnlWx
            pnlBrief.Location = New Point(160, 7)
            pnlBrief.Width = 634
            pnlBrief.Height = 950

            'Buttons: the page leaves no room beside it, so they go below the left column
            btnSaveCodewords.Location = New Point(8, 840)
            btnLoadCodewords.Location = New Point(8, 868)
            btnSavePackageTiming.Location = New Point(8, 902)
            btnLoadPackageTiming.Location = New Point(8, 930)
            For Each btn As Button In New Button() {btnSaveCodewords, btnLoadCodewords, btnSavePackageTiming, btnLoadPackageTiming}
                btn.Font = New Font(btn.Font.FontFamily, 12, FontStyle.Regular)
                btn.Width = 142
                btn.Height = 28
            Next

            SetCommScreen1920Left()
            SetCommScreen1920Right()
            SetBrief1920()
        End If
        If blnVisible Then pnlPage_2.Visible = True
    End Sub

End Class
