Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region " Public Methods: Create Data Card Page as Jpg "

    ''' <summary>
    ''' Builds the data card page as a new bitmap: a copy of pnlPage_1.BackgroundImage with the
    ''' text of every field of the page drawn where the field sits on the panel, scaled from the
    ''' panel's size to the picture's size, then the map on top. The caller owns the returned
    ''' bitmap and must dispose it.
    ''' </summary>
    Public Function CreateJpgData() As System.Drawing.Bitmap

        'Create a bitmap with the data card template as background.
        Dim bmp As New System.Drawing.Bitmap(pnlPage_1.BackgroundImage)
        Dim g As System.Drawing.Graphics
        g = Graphics.FromImage(bmp)

        Dim sngScaleX As Single = CSng(bmp.Width / pnlPage_1.Width)
        Dim sngScaleY As Single = CSng(bmp.Height / pnlPage_1.Height)
        Dim drawBrushBlack As New SolidBrush(Drawing.Color.Black)
        Dim drawFont As Font
        Dim rect As RectangleF

        ' Only text fields and labels carry card data; the buttons and pickers are editing aids.
        ' Visible is not asked, as it is False for every field while the page is not shown.
        For Each ctl As Control In pnlPage_1.Controls
            If (TypeOf ctl Is TextBox Or TypeOf ctl Is Label) AndAlso ctl.Text <> "" Then
                rect = New RectangleF(ctl.Left * sngScaleX, ctl.Top * sngScaleY, ctl.Width * sngScaleX, ctl.Height * sngScaleY)
                drawFont = New Font(ctl.Font.FontFamily, ctl.Font.Size * sngScaleY, ctl.Font.Style)
                g.DrawString(ctl.Text, drawFont, drawBrushBlack, rect)
                drawFont.Dispose()
            End If
        Next

        'Map
        If Not IsNothing(picMap.Image) Then
            g.DrawImage(picMap.Image, picMap.Left * sngScaleX, picMap.Top * sngScaleY, picMap.Image.Width * sngScaleX, picMap.Image.Height * sngScaleY)
        End If

        drawBrushBlack.Dispose()
        g.Dispose()
        Return bmp
    End Function

    ''' <summary>
    ''' Writes a page picture through a file stream. Image.Save(path) would hand the path to GDI+
    ''' as it stands, where the "\" of the card paths is not taken as a folder separator under Mono.
    ''' </summary>
    Friend Sub SaveImage(ByVal Pic As System.Drawing.Image, ByVal fName As String, ByVal Format As System.Drawing.Imaging.ImageFormat)
        Using fs As New IO.FileStream(fName, IO.FileMode.Create)
            Pic.Save(fs, Format)
        End Using
    End Sub

#End Region

End Class
