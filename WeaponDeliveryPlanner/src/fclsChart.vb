' A chart viewer that shows the layout image at fclsMain.strLayoutLoc as the background of
' picChart and puts that path in lblFile's tooltip. It closes on Space or Enter and disposes the
' image when closed.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D

Public Class fclsChart

    Public Sub New()
        InitializeComponent()
        ' Double buffering cuts down flicker when the large background image is repainted.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or _
        ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub fclsChart_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If IO.File.Exists(fclsMain.strLayoutLoc) Then
            ' Loading from a copy of the bytes means the file itself is not held open. If the file
            ' is missing, the background stays empty.
            picChart.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fclsMain.strLayoutLoc)))
        End If
        Call SetToolTip()
    End Sub

    Private Sub fclsChart_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Frees the image's memory as soon as the form closes.
        If picChart.BackgroundImage IsNot Nothing Then
            picChart.BackgroundImage.Dispose()
            picChart.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub fclsChart_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Space Then Me.Close()
        If e.KeyCode = Keys.Enter Then Me.Close()
    End Sub

    Private Sub SetToolTip()
        ttpChart.SetToolTip(lblFile, fclsMain.strLayoutLoc)
    End Sub
End Class
