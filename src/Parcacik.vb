''' <summary>
''' A single particle that starts at a point with a random direction, a speed of 1 to 4 and a light
''' colour, moves by its velocity on each Update, and dies after 100 updates.
''' </summary>
Public Class Parcacik
    ''' <summary>
    ''' Position and Velocity are fields, so Update can change X and Y of these PointF structures in
    ''' place.
    ''' </summary>
    Public Position As PointF
    Public Velocity As PointF
    Public Color As Color
    Public Life As Single
    Private Shared Rnd As New Random()

    Public Sub New(startPosition As PointF)
        Me.Position = startPosition
        Me.Life = 100
        ' Rastgele bir yön (açı) seç
        Dim angle As Double = Rnd.NextDouble() * 2 * Math.PI
        ' Rastgele bir hız seç
        Dim speed As Single = CSng(Rnd.NextDouble() * 3 + 1)
        Me.Velocity = New PointF(CSng(Math.Cos(angle) * speed), CSng(Math.Sin(angle) * speed))
        ' The upper bound of Next is exclusive, so each channel falls between 128 and 255.
        Me.Color = Color.FromArgb(Rnd.Next(128, 256), Rnd.Next(128, 256), Rnd.Next(128, 256))
    End Sub

    Public Sub Update()
        ' Pozisyonu yeni hıza göre güncelle
        Position.X += Velocity.X
        Position.Y += Velocity.Y
        ' Yaşamı azalt
        Life -= 1
    End Sub
    Public ReadOnly Property IsDead As Boolean
        Get
            Return Life <= 0
        End Get
    End Property
End Class
