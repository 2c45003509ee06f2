' Stand-in for the third-party WinForms dial MIL.Controls.DialControl (with its enum
' MIL.Controls.TextAlign), which cannot be had. Written from cntWeather's designer code: it has
' only the members the designer sets, a Value and the Changed event. It draws a round dial with a
' scale, a range indicator and a needle, and takes a new value where the dial is clicked or
' dragged.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Global.MIL.Controls

    ''' <summary>Where the value text stands on the dial.</summary>
    Public Enum TextAlign
        Left
        Center
        Far
        BottomCenter
    End Enum

    ''' <summary>
    ''' A dial from Minimum to Maximum swept over Angle degrees: 360 is a full circle with Minimum
    ''' at the top (a compass), less is a gauge open at the bottom. Value is shown by the needle
    ''' and, with ShowLevel, as text. Changed is raised whenever Value changes.
    ''' </summary>
    Public Class DialControl
        Inherits UserControl

        Public Event Changed As EventHandler

        Private mValue As Integer = 0
        Private mMinimum As Integer = 0
        Private mMaximum As Integer = 100
        Private mAngle As Single = 270
        Private mIntervals As Integer = 10
        Private mLevel As Integer = 100
        Private mShowLevel As Boolean = True
        Private mDialColor As Color = Color.Gainsboro
        Private mDialHeight As Integer = 1
        Private mNeedleColor As Color = Color.Black
        Private mNeedleLength As Integer = 10
        Private mNeedleWidth As Integer = 2
        Private mRangeIndicator As Boolean = False
        Private mRangeIndicatorColor As Color = Color.Green
        Private mRangeIndicatorWidth As Integer = 3
        Private mRangeOutIndicatorColor As Color = Color.Red
        Private mTextAlign As TextAlign = TextAlign.BottomCenter
        Private mTextFormat As String = ""

        Public Sub New()
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        ''' <summary>The dial's value, kept within Minimum..Maximum.</summary>
        Public Property Value() As Integer
            Get
                Return mValue
            End Get
            Set(ByVal v As Integer)
                If v < mMinimum Then v = mMinimum
                If v > mMaximum Then v = mMaximum
                If v <> mValue Then
                    mValue = v
                    Invalidate()
                    RaiseEvent Changed(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public Property Minimum() As Integer
            Get
                Return mMinimum
            End Get
            Set(ByVal v As Integer)
                mMinimum = v
                If mValue < v Then mValue = v
                Invalidate()
            End Set
        End Property

        Public Property Maximum() As Integer
            Get
                Return mMaximum
            End Get
            Set(ByVal v As Integer)
                mMaximum = v
                If mValue > v Then mValue = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Sweep of the scale in degrees.</summary>
        Public Property Angle() As Single
            Get
                Return mAngle
            End Get
            Set(ByVal v As Single)
                mAngle = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Number of scale divisions.</summary>
        Public Property Intervals() As Integer
            Get
                Return mIntervals
            End Get
            Set(ByVal v As Integer)
                mIntervals = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Share of the scale, in percent, drawn in RangeIndicatorColor.</summary>
        Public Property Level() As Integer
            Get
                Return mLevel
            End Get
            Set(ByVal v As Integer)
                mLevel = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Shows the value as text.</summary>
        Public Property ShowLevel() As Boolean
            Get
                Return mShowLevel
            End Get
            Set(ByVal v As Boolean)
                mShowLevel = v
                Invalidate()
            End Set
        End Property

        Public Property DialColor() As Color
            Get
                Return mDialColor
            End Get
            Set(ByVal v As Color)
                mDialColor = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Width of the dial's rim.</summary>
        Public Property DialHeight() As Integer
            Get
                Return mDialHeight
            End Get
            Set(ByVal v As Integer)
                mDialHeight = v
                Invalidate()
            End Set
        End Property

        Public Property NeedleColor() As Color
            Get
                Return mNeedleColor
            End Get
            Set(ByVal v As Color)
                mNeedleColor = v
                Invalidate()
            End Set
        End Property

        ''' <summary>How far the needle's tip stays inside the rim, in pixels.</summary>
        Public Property NeedleLength() As Integer
            Get
                Return mNeedleLength
            End Get
            Set(ByVal v As Integer)
                mNeedleLength = v
                Invalidate()
            End Set
        End Property

        Public Property NeedleWidth() As Integer
            Get
                Return mNeedleWidth
            End Get
            Set(ByVal v As Integer)
                mNeedleWidth = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Draws the scale's arc in RangeIndicatorColor up to Level, the rest in RangeOutIndicatorColor.</summary>
        Public Property RangeIndicator() As Boolean
            Get
                Return mRangeIndicator
            End Get
            Set(ByVal v As Boolean)
                mRangeIndicator = v
                Invalidate()
            End Set
        End Property

        Public Property RangeIndicatorColor() As Color
            Get
                Return mRangeIndicatorColor
            End Get
            Set(ByVal v As Color)
                mRangeIndicatorColor = v
                Invalidate()
            End Set
        End Property

        Public Property RangeIndicatorWidth() As Integer
            Get
                Return mRangeIndicatorWidth
            End Get
            Set(ByVal v As Integer)
                mRangeIndicatorWidth = v
                Invalidate()
            End Set
        End Property

        Public Property RangeOutIndicatorColor() As Color
            Get
                Return mRangeOutIndicatorColor
            End Get
            Set(ByVal v As Color)
                mRangeOutIndicatorColor = v
                Invalidate()
            End Set
        End Property

        Public Property TextAlign() As TextAlign
            Get
                Return mTextAlign
            End Get
            Set(ByVal v As TextAlign)
                mTextAlign = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Format of the value text, as for Integer.ToString; empty shows the plain number.</summary>
        Public Property TextFormat() As String
            Get
                Return mTextFormat
            End Get
            Set(ByVal v As String)
                mTextFormat = v
                Invalidate()
            End Set
        End Property

        '--- GEOMETRY: angles in degrees clockwise from the top ---------------------------------
        Private ReadOnly Property FullCircle() As Boolean
            Get
                Return mAngle >= 360
            End Get
        End Property

        Private ReadOnly Property StartAngle() As Single
            Get
                If FullCircle Then Return 0
                Return -mAngle / 2
            End Get
        End Property

        ' On a full circle Maximum + 1 meets Minimum again, so 0..359 gives one degree a step.
        Private ReadOnly Property Span() As Integer
            Get
                If FullCircle Then Return mMaximum - mMinimum + 1
                Return mMaximum - mMinimum
            End Get
        End Property

        Private Function ValueToAngle(ByVal v As Integer) As Single
            If Span <= 0 Then Return StartAngle
            Return StartAngle + CSng((v - mMinimum) / Span * Math.Min(mAngle, 360))
        End Function

        Private Function DialRectangle() As RectangleF
            Dim margin As Integer = Math.Max(mRangeIndicatorWidth, mDialHeight) + 2
            Dim d As Single = Math.Min(ClientSize.Width, ClientSize.Height) - 2 * margin
            If d < 1 Then d = 1
            Return New RectangleF((ClientSize.Width - d) / 2, (ClientSize.Height - d) / 2, d, d)
        End Function

        Private Function PointOnDial(ByVal c As PointF, ByVal r As Single, ByVal a As Single) As PointF
            Dim rad As Double = a * Math.PI / 180
            Return New PointF(CSng(c.X + r * Math.Sin(rad)), CSng(c.Y - r * Math.Cos(rad)))
        End Function

        '--- DRAWING ----------------------------------------------------------------------------
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim rect As RectangleF = DialRectangle()
            Dim c As New PointF(rect.X + rect.Width / 2, rect.Y + rect.Height / 2)
            Dim r As Single = rect.Width / 2
            Dim sweep As Single = Math.Min(mAngle, 360)

            Using face As New SolidBrush(mDialColor)
                g.FillEllipse(face, rect)
            End Using
            If mDialHeight > 0 Then
                Using rim As New Pen(ForeColor, mDialHeight)
                    g.DrawEllipse(rim, rect)
                End Using
            End If

            If mRangeIndicator AndAlso sweep > 0 Then
                Dim inSweep As Single = sweep * Math.Max(0, Math.Min(mLevel, 100)) / 100
                Using pIn As New Pen(mRangeIndicatorColor, mRangeIndicatorWidth), pOut As New Pen(mRangeOutIndicatorColor, mRangeIndicatorWidth)
                    If inSweep > 0 Then g.DrawArc(pIn, rect, StartAngle - 90, inSweep)
                    If sweep - inSweep > 0 Then g.DrawArc(pOut, rect, StartAngle - 90 + inSweep, sweep - inSweep)
                End Using
            End If

            ' At most 36 ticks, every third one longer.
            If mIntervals > 0 Then
                Dim stepN As Integer = Math.Max(1, CInt(Math.Ceiling(mIntervals / 36)))
                Dim last As Integer = mIntervals
                If FullCircle Then last = mIntervals - 1
                Using tick As New Pen(ForeColor, 1)
                    Dim i As Integer
                    For i = 0 To last Step stepN
                        Dim a As Single = StartAngle + sweep * i / mIntervals
                        Dim lenTick As Single = r * 0.08F
                        If (i \ stepN) Mod 3 = 0 Then lenTick = r * 0.15F
                        g.DrawLine(tick, PointOnDial(c, r, a), PointOnDial(c, r - lenTick, a))
                    Next
                End Using
            End If

            Using needle As New Pen(mNeedleColor, Math.Max(1, mNeedleWidth))
                needle.EndCap = LineCap.Round
                needle.StartCap = LineCap.Round
                g.DrawLine(needle, c, PointOnDial(c, Math.Max(1, r - mNeedleLength), ValueToAngle(mValue)))
            End Using

            If mShowLevel Then
                Dim s As String
                If mTextFormat = "" Then s = mValue.ToString() Else s = mValue.ToString(mTextFormat)
                Dim sz As SizeF = g.MeasureString(s, Font)
                Dim pt As PointF
                Select Case mTextAlign
                    Case TextAlign.Left
                        pt = New PointF(rect.X + r * 0.25F, c.Y - sz.Height / 2)
                    Case TextAlign.Far
                        pt = New PointF(rect.Right - r * 0.25F - sz.Width, c.Y - sz.Height / 2)
                    Case TextAlign.BottomCenter
                        pt = New PointF(c.X - sz.Width / 2, c.Y + r * 0.45F)
                    Case Else
                        pt = New PointF(c.X - sz.Width / 2, c.Y - sz.Height / 2)
                End Select
                Using b As New SolidBrush(ForeColor)
                    g.DrawString(s, Font, b, pt)
                End Using
            End If
        End Sub

        '--- CLICK AND DRAG ---------------------------------------------------------------------
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then SetValueAt(e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left Then SetValueAt(e.Location)
        End Sub

        ''' <summary>Takes the value the needle would point at towards pt.</summary>
        Private Sub SetValueAt(ByVal pt As Point)
            Dim rect As RectangleF = DialRectangle()
            Dim dx As Double = pt.X - (rect.X + rect.Width / 2)
            Dim dy As Double = pt.Y - (rect.Y + rect.Height / 2)
            If dx = 0 And dy = 0 Then Return
            Dim a As Double = Math.Atan2(dx, -dy) * 180 / Math.PI
            Dim sweep As Double = Math.Min(mAngle, 360)
            Dim rel As Double = a - StartAngle
            rel = ((rel Mod 360) + 360) Mod 360
            If sweep <= 0 Or Span <= 0 Then Return
            Dim v As Integer
            If rel > sweep Then
                ' Outside a gauge's sweep: the nearer end.
                If rel - sweep < 360 - rel Then v = mMaximum Else v = mMinimum
            Else
                v = mMinimum + CInt(Math.Round(rel / sweep * Span))
                If FullCircle And v > mMaximum Then v = mMinimum
            End If
            Value = v
        End Sub

    End Class

End Namespace
