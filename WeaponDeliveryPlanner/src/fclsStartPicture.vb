Public Class fclsStartPicture

    Sub New()
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' dont let the Background unpainted
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' set Double Buffering, so you dont see the TextRenderering while Startup
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub fclsStartPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strVersion As String
        Dim intPos As Integer
        Dim strTemp As String

        'show build version
        strTemp = Application.ProductVersion
        intPos = strTemp.LastIndexOf(".")
        strVersion = Mid(strTemp, intPos + 2, strTemp.Length)
        strTemp = Mid(strTemp, 1, intPos)

        ' The designer creates this label hidden.
        lblVersion.Visible = True
        lblVersion.Text = "Version " & strTemp & " build " & strVersion
    End Sub

End Class
