' Draws an image stretched over the whole control without painting a background, so whatever lies
' beneath shows through. A timer started in the constructor repaints every 50 milliseconds until
' the control is disposed.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class AlphaPictureBox
    Inherits System.Windows.Forms.Control

    Private WithEvents Ticker As Timer

    Public Sub New()
        MyBase.New()
        Ticker = New Timer()
        Ticker.Interval = 50
        Ticker.Start()

    End Sub

    Private _image As Image
    <System.ComponentModel.Category("Appearance")>
    Public Property Image As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            ' Recreating the handle rebuilds the window, which is then repainted with the new
            ' image.
            Me.RecreateHandle()
        End Set
    End Property

    Protected Overloads Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
        Get
            Dim ret = MyBase.CreateParams
            ' &H20 is WS_EX_TRANSPARENT, so content beneath the control is painted first and stays
            ' visible.
            ret.ExStyle = ret.ExStyle Or &H20
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Left empty so no background is filled over the underlying pixels.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        If _image IsNot Nothing Then
            e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.PixelOffsetMode = PixelOffsetMode.HighQuality
            ' Stretches to the control's size, so the aspect ratio is not kept.
            e.Graphics.DrawImage(_image, New Rectangle(0, 0, Me.Width, Me.Height))
        End If
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Me.Invalidate()
        ' Refresh paints at once rather than waiting for the queued paint message.
        Me.Refresh()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Ticker IsNot Nothing Then
            Ticker.Stop()
            Ticker.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
