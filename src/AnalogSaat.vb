''' <summary>
''' Clock face for picking the time of a table reservation (FormMasaRezervasyon). Dragging near the
''' centre moves the hour hand, farther out the minute hand; minutes snap to SnapInterval. The date
''' part of SecilenZaman is kept, and moving the hour hand keeps the AM/PM half of the day.
''' </summary>
Public Class AnalogSaat
    Inherits Control

    ''' <summary>
    ''' Starts at today's midnight; ZamaniAyarla rebuilds the time from the Date part of this field,
    ''' so the day chosen here or through SecilenZaman survives every drag.
    ''' </summary>
    Private _secilenZaman As DateTime = DateTime.Today
    ''' <summary>
    ''' Set by a left press inside the dial and cleared by any mouse-up; while it is set, every
    ''' mouse move re-runs ZamaniAyarla.
    ''' </summary>
    Private _surukleniyor As Boolean
    ''' <summary>
    ''' Chosen once per press, so a drag that starts near the centre keeps moving the hour hand even
    ''' if the pointer later goes out past half the radius.
    ''' </summary>
    Private _saatIbresiSurukleniyor As Boolean

    ''' <summary>
    ''' ZamaniAyarla treats values below 1 as 1; an interval that does not divide 60, such as 7,
    ''' gives minutes 0, 7, … 56.
    ''' </summary>
    Public Property SnapInterval As Integer = 5
    Public Property AmPmGoster As Boolean = True
    Public Property DijitalGoster As Boolean = True
    Public Property RenkKadran As Color = Color.Black
    Public Property RenkCerceve As Color = Color.DarkGray
    Public Property RenkRakamlar As Color = Color.White
    Public Property RenkIbre As Color = Color.White
    Public Property RenkMerkez As Color = Color.Yellow
    Public Property RenkDijital As Color = Color.White

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property SecilenZaman As DateTime
        Get
            Return _secilenZaman
        End Get
        Set(value As DateTime)
            _secilenZaman = value
            Invalidate()
        End Set
    End Property

    ' The dial is the largest square at the top; the digital time goes below it.
    Private ReadOnly Property KadranAlani As Rectangle
        Get
            ' Keeps 40 px below the dial for the digital text when it is shown, and a 4 px margin;
            ' 10 px is the smallest dial. Example: 200×240 with digital on gives min(200, 200) - 4
            ' = 196, so the dial is at (2, 2) and 196 px wide.
            Dim cap As Integer = Math.Max(10, Math.Min(Width, If(DijitalGoster, Height - 40, Height)) - 4)
            Return New Rectangle((Width - cap) \ 2, 2, cap, cap)
        End Get
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim alan = KadranAlani
        Dim merkez As New PointF(alan.X + alan.Width / 2.0F, alan.Y + alan.Height / 2.0F)
        Dim r As Single = alan.Width / 2.0F

        Using firca As New SolidBrush(RenkKadran)
            g.FillEllipse(firca, alan)
        End Using
        Using kalem As New Pen(RenkCerceve, 3)
            g.DrawEllipse(kalem, alan)
        End Using

        Using yazi As New SolidBrush(RenkRakamlar)
            For saat As Integer = 1 To 12
                ' Each numeral sits saat × 30 degrees clockwise from 12, at 80% of the radius. Sin
                ' gives x and minus cos gives y because screen y grows downward, and the measured
                ' text size centres the label on that point.
                Dim aci = saat * 30 * Math.PI / 180
                Dim metin = saat.ToString()
                Dim boyut = g.MeasureString(metin, Font)
                Dim x = merkez.X + CSng(Math.Sin(aci) * r * 0.8) - boyut.Width / 2
                Dim y = merkez.Y - CSng(Math.Cos(aci) * r * 0.8) - boyut.Height / 2
                g.DrawString(metin, Font, yazi, x, y)
            Next
            If AmPmGoster Then
                ' Uses the 24-hour Hour, so the label stays right after the hour hand moves and
                ' ZamaniAyarla keeps the half of the day.
                Dim ampm = If(_secilenZaman.Hour < 12, "AM", "PM")
                Dim boyut = g.MeasureString(ampm, Font)
                g.DrawString(ampm, Font, yazi, merkez.X - boyut.Width / 2, merkez.Y + r * 0.35F)
            End If
        End Using

        ' Includes the minute fraction so the hour hand moves between numerals: 14:30 gives (2 +
        ' 0.5) × 30 = 75 degrees. The minute hand turns 6 degrees per minute.
        Dim saatAcisi = ((_secilenZaman.Hour Mod 12) + _secilenZaman.Minute / 60.0) * 30 * Math.PI / 180
        Dim dakikaAcisi = _secilenZaman.Minute * 6 * Math.PI / 180
        ' Each hand is drawn over a stroke 4 px wider in the frame colour, so the hands show on a face
        ' of their own colour (FormMasaRezervasyon gives both RenkIbre and RenkKadran Black).
        For Each cizim In {(Renk:=RenkCerceve, Ek:=4), (Renk:=RenkIbre, Ek:=0)}
            ' The frame-colour pass comes first in the array, so the hand-colour pass paints over
            ' its middle. The hour hand is 4 px wide and half the radius long; the minute hand is
            ' 2 px and 72% of the radius.
            Using kalem As New Pen(cizim.Renk, 4 + cizim.Ek) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}
                g.DrawLine(kalem, merkez, New PointF(merkez.X + CSng(Math.Sin(saatAcisi) * r * 0.5), merkez.Y - CSng(Math.Cos(saatAcisi) * r * 0.5)))
                kalem.Width = 2 + cizim.Ek
                g.DrawLine(kalem, merkez, New PointF(merkez.X + CSng(Math.Sin(dakikaAcisi) * r * 0.72), merkez.Y - CSng(Math.Cos(dakikaAcisi) * r * 0.72)))
            End Using
        Next
        Using firca As New SolidBrush(RenkMerkez)
            ' Drawn after the hands so the dot covers the point where they meet.
            g.FillEllipse(firca, merkez.X - 5, merkez.Y - 5, 10, 10)
        End Using

        If DijitalGoster Then
            Using yazi As New SolidBrush(RenkDijital)
                ' Twice the control font size, bold, and disposed after each paint; the text is
                ' centred on the full control width, 4 px under the dial.
                Using dijitalFont As New Font(Font.FontFamily, Font.Size * 2, FontStyle.Bold)
                    Dim metin = _secilenZaman.ToString("HH:mm")
                    Dim boyut = g.MeasureString(metin, dijitalFont)
                    g.DrawString(metin, dijitalFont, yazi, (Width - boyut.Width) / 2, alan.Bottom + 4)
                End Using
            End Using
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dim alan = KadranAlani
        ' Contains tests the dial's square, so presses in the corners outside the circle also
        ' start a drag.
        If e.Button <> MouseButtons.Left OrElse Not alan.Contains(e.Location) Then Return
        Dim dx = e.X - (alan.X + alan.Width / 2.0)
        Dim dy = e.Y - (alan.Y + alan.Height / 2.0)
        ' Inside half the radius the press selects the hour hand. Example: radius 98 and a press
        ' 40 px from the centre gives 40 < 49, so the hour hand moves.
        _saatIbresiSurukleniyor = Math.Sqrt(dx * dx + dy * dy) < alan.Width / 2.0 * 0.5
        _surukleniyor = True
        ' Applied at once, so a single click without moving also sets the time.
        ZamaniAyarla(e.Location)
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' No bounds check here, so dragging outside the dial still moves the hand by its angle.
        If _surukleniyor Then ZamaniAyarla(e.Location)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        _surukleniyor = False
    End Sub

    Private Sub ZamaniAyarla(nokta As Point)
        Dim alan = KadranAlani
        Dim dx = nokta.X - (alan.X + alan.Width / 2.0)
        Dim dy = nokta.Y - (alan.Y + alan.Height / 2.0)
        ' Angle clockwise from 12 o'clock, 0 to 360.
        Dim derece = (Math.Atan2(dx, -dy) * 180 / Math.PI + 360) Mod 360
        Dim saat = _secilenZaman.Hour
        Dim dakika = _secilenZaman.Minute
        If _saatIbresiSurukleniyor Then
            ' Math.Round rounds halves to even, so 15° gives hour 0 and 45° gives 2. 350° gives
            ' 11.67, then 12, then Mod 12 = 0; with PM kept that is 12.
            saat = CInt(Math.Round(derece / 30)) Mod 12 + If(_secilenZaman.Hour >= 12, 12, 0)
        Else
            Dim adim = Math.Max(1, SnapInterval)
            ' 357° with step 5 gives 59.5 / 5 = 11.9, then 12 × 5 = 60, and Mod 60 wraps it to 0;
            ' the hour is not advanced.
            dakika = CInt(Math.Round(derece / 6 / adim)) * adim Mod 60
        End If
        ' Goes through the property so the control repaints; seconds are dropped because only
        ' hours and minutes are added to the date.
        SecilenZaman = _secilenZaman.Date.AddHours(saat).AddMinutes(dakika)
    End Sub
End Class
