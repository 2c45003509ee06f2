Option Strict Off

''' <summary>
''' The map control: shows Image scaled by ZoomFactor with the image point Origin at its top-left
''' corner. Dragging with PanButton pans (PanMode), the mouse wheel zooms (ZoomOnMouseWheel).
''' The picture is drawn by the child DrawingBoard1, which fills the control and passes its mouse
''' events on as the control's own, in the control's coordinates.
''' </summary>
Public Class cntImageControl
    Inherits System.Windows.Forms.UserControl

    Public WithEvents DrawingBoard1 As DrawingBoard
    Private _ScrollbarsVisible As Boolean
    Private _StretchImageToFit As Boolean
    Private _ZoomOnMouseWheel As Boolean = True

    Public Sub New()
        DrawingBoard1 = New DrawingBoard
        DrawingBoard1.Dock = DockStyle.Fill
        Me.Controls.Add(DrawingBoard1)
    End Sub

    ''' <summary>
    ''' The picture shown. Setting it keeps the zoom and origin, except with StretchImageToFit,
    ''' which fits the whole image into the control.
    ''' </summary>
    Public Property Image As Image
        Get
            Return DrawingBoard1.Image
        End Get
        Set(ByVal value As Image)
            DrawingBoard1.Image = value
            If _StretchImageToFit Then FitImage()
            DrawingBoard1.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Shown while Image is Nothing.
    ''' </summary>
    Public Property initialimage As Image
        Get
            Return DrawingBoard1.InitialImage
        End Get
        Set(ByVal value As Image)
            DrawingBoard1.InitialImage = value
            DrawingBoard1.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' A background image is the picture too (the recon form sets its map this way).
    ''' </summary>
    Public Overrides Property BackgroundImage As Image
        Get
            Return Me.Image
        End Get
        Set(ByVal value As Image)
            Me.Image = value
        End Set
    End Property

    ''' <summary>
    ''' The image point, in image pixels, at the control's top-left corner.
    ''' </summary>
    Public Property Origin As Point
        Get
            Return DrawingBoard1.Origin
        End Get
        Set(ByVal value As Point)
            DrawingBoard1.Origin = value
        End Set
    End Property

    ''' <summary>
    ''' Screen pixels per image pixel: a 690 pixel control shows a whole 2048 pixel map at
    ''' 690 / 2048.
    ''' </summary>
    Public Property ZoomFactor As Double
        Get
            Return DrawingBoard1.ZoomFactor
        End Get
        Set(ByVal value As Double)
            DrawingBoard1.ZoomFactor = value
        End Set
    End Property

    Public Property PanButton As MouseButtons
        Get
            Return DrawingBoard1.PanButton
        End Get
        Set(ByVal value As MouseButtons)
            DrawingBoard1.PanButton = value
        End Set
    End Property

    Public Property PanMode As Boolean
        Get
            Return DrawingBoard1.PanMode
        End Get
        Set(ByVal value As Boolean)
            DrawingBoard1.PanMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shows scroll bars for the part of the image outside the view.
    ''' </summary>
    Public Property ScrollbarsVisible As Boolean
        Get
            Return _ScrollbarsVisible
        End Get
        Set(ByVal value As Boolean)
            _ScrollbarsVisible = value
            Me.AutoScroll = False
            DrawingBoard1.ShowScrollbars = value
        End Set
    End Property

    Public Property StretchImageToFit As Boolean
        Get
            Return _StretchImageToFit
        End Get
        Set(ByVal value As Boolean)
            _StretchImageToFit = value
            If value Then FitImage()
        End Set
    End Property

    Public Property ZoomOnMouseWheel As Boolean
        Get
            Return _ZoomOnMouseWheel
        End Get
        Set(ByVal value As Boolean)
            _ZoomOnMouseWheel = value
        End Set
    End Property

    ''' <summary>
    ''' Zooms in by a quarter about the centre of the view.
    ''' </summary>
    Public Sub ZoomIn()
        DrawingBoard1.ZoomAt(DrawingBoard1.ZoomFactor * 1.25, New Point(DrawingBoard1.Width \ 2, DrawingBoard1.Height \ 2))
    End Sub

    ''' <summary>
    ''' Zooms out by a quarter about the centre of the view.
    ''' </summary>
    Public Sub ZoomOut()
        DrawingBoard1.ZoomAt(DrawingBoard1.ZoomFactor / 1.25, New Point(DrawingBoard1.Width \ 2, DrawingBoard1.Height \ 2))
    End Sub

    Private Sub FitImage()
        If IsNothing(DrawingBoard1.Image) OrElse DrawingBoard1.Image.Width = 0 OrElse DrawingBoard1.Image.Height = 0 Then Return
        DrawingBoard1.Origin = New Point(0, 0)
        DrawingBoard1.ZoomFactor = Math.Min(Me.Width / DrawingBoard1.Image.Width, Me.Height / DrawingBoard1.Image.Height)
    End Sub

    Private Sub DrawingBoard1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DrawingBoard1.MouseWheel
        If _ZoomOnMouseWheel Then
            If e.Delta > 0 Then
                DrawingBoard1.ZoomAt(DrawingBoard1.ZoomFactor * 1.25, e.Location)
            ElseIf e.Delta < 0 Then
                DrawingBoard1.ZoomAt(DrawingBoard1.ZoomFactor / 1.25, e.Location)
            End If
        End If
        Me.OnMouseWheel(e)
    End Sub

    Private Sub DrawingBoard1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DrawingBoard1.MouseMove
        Me.OnMouseMove(e)
    End Sub

    Private Sub DrawingBoard1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DrawingBoard1.MouseDown
        Me.OnMouseDown(e)
    End Sub

    Private Sub DrawingBoard1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DrawingBoard1.MouseUp
        Me.OnMouseUp(e)
    End Sub

    ''' <summary>
    ''' A click that ended a pan is not passed on.
    ''' </summary>
    Private Sub DrawingBoard1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DrawingBoard1.MouseClick
        If Not DrawingBoard1.Panned Then Me.OnMouseClick(e)
    End Sub

    Private Sub DrawingBoard1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles DrawingBoard1.MouseLeave
        Me.OnMouseLeave(e)
    End Sub

End Class

''' <summary>
''' The drawing surface of cntImageControl: paints Image scaled by ZoomFactor, Origin at the top
''' left, and pans it while PanButton is held.
''' </summary>
Public Class DrawingBoard
    Inherits System.Windows.Forms.Control

    Private _Image As Image
    Private _Origin As Point
    Private _ZoomFactor As Double = 1
    Public InitialImage As Image
    Public PanButton As MouseButtons = MouseButtons.Left
    Public PanMode As Boolean = True
    Public ShowScrollbars As Boolean
    ''' <summary>
    ''' True when the mouse moved the image since the last button press.
    ''' </summary>
    Public Panned As Boolean
    Private PanStart As Point
    Private PanOrigin As Point
    Private Panning As Boolean

    Public Sub New()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Me.BackColor = Color.White
    End Sub

    Public Property Image As Image
        Get
            Return _Image
        End Get
        Set(ByVal value As Image)
            ' The board keeps its own copy: callers dispose the bitmap they pass right after.
            If IsNothing(value) Then
                _Image = Nothing
            Else
                _Image = New Bitmap(value)
            End If
            KeepInImage()
            Invalidate()
        End Set
    End Property

    Public Property Origin As Point
        Get
            Return _Origin
        End Get
        Set(ByVal value As Point)
            _Origin = value
            KeepInImage()
            Invalidate()
        End Set
    End Property

    Public Property ZoomFactor As Double
        Get
            Return _ZoomFactor
        End Get
        Set(ByVal value As Double)
            If value > 0 Then _ZoomFactor = value
            KeepInImage()
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Sets the zoom and moves Origin so that the image point under Pos stays under it.
    ''' </summary>
    Public Sub ZoomAt(ByVal NewZoom As Double, ByVal Pos As Point)
        If NewZoom <= 0 Then Return
        Dim imgX As Double = _Origin.X + Pos.X / _ZoomFactor
        Dim imgY As Double = _Origin.Y + Pos.Y / _ZoomFactor
        _ZoomFactor = NewZoom
        _Origin = New Point(CInt(imgX - Pos.X / _ZoomFactor), CInt(imgY - Pos.Y / _ZoomFactor))
        KeepInImage()
        Invalidate()
    End Sub

    ''' <summary>
    ''' Keeps the view on the image: the zoom no lower than the one at which the image covers the
    ''' board, the origin no further out than the image's edges.
    ''' </summary>
    Private Sub KeepInImage()
        If IsNothing(_Image) OrElse Me.Width = 0 OrElse Me.Height = 0 Then Return
        _ZoomFactor = Math.Max(_ZoomFactor, Math.Max(Me.Width / _Image.Width, Me.Height / _Image.Height))
        _Origin.X = Math.Max(0, Math.Min(_Origin.X, CInt(Math.Floor(_Image.Width - Me.Width / _ZoomFactor))))
        _Origin.Y = Math.Max(0, Math.Min(_Origin.Y, CInt(Math.Floor(_Image.Height - Me.Height / _ZoomFactor))))
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim img As Image = _Image
        If IsNothing(img) Then img = InitialImage
        e.Graphics.Clear(Me.BackColor)
        If Not IsNothing(img) Then
            e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
            e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.Half
            ' The part of the image from Origin that fills the control at this zoom.
            Dim src As New RectangleF(_Origin.X, _Origin.Y, CSng(Me.Width / _ZoomFactor), CSng(Me.Height / _ZoomFactor))
            e.Graphics.DrawImage(img, New RectangleF(0, 0, Me.Width, Me.Height), src, GraphicsUnit.Pixel)
            If ShowScrollbars Then
                ' Thin bars show where the view sits in the image.
                Dim barX As Single = CSng(_Origin.X / img.Width * Me.Width)
                Dim barW As Single = CSng(src.Width / img.Width * Me.Width)
                Dim barY As Single = CSng(_Origin.Y / img.Height * Me.Height)
                Dim barH As Single = CSng(src.Height / img.Height * Me.Height)
                e.Graphics.FillRectangle(Brushes.Gray, barX, Me.Height - 4, barW, 4)
                e.Graphics.FillRectangle(Brushes.Gray, Me.Width - 4, barY, 4, barH)
            End If
        End If
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Panned = False
        If PanMode AndAlso e.Button = PanButton Then
            Panning = True
            PanStart = e.Location
            PanOrigin = _Origin
        End If
        Me.Focus()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        If Panning Then
            Dim dx As Integer = e.X - PanStart.X
            Dim dy As Integer = e.Y - PanStart.Y
            ' A move of a few pixels still counts as a click.
            If Panned OrElse Math.Abs(dx) > 3 OrElse Math.Abs(dy) > 3 Then
                Panned = True
                _Origin = New Point(CInt(PanOrigin.X - dx / _ZoomFactor), CInt(PanOrigin.Y - dy / _ZoomFactor))
                KeepInImage()
                Invalidate()
            End If
        End If
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        Panning = False
        MyBase.OnMouseUp(e)
    End Sub

End Class
