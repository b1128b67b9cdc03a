' Gider formunun tarih seçicisi (FormGiderler: dtpGiderTarihi, dtpBaslangic, dtpBitis).
' Dolgu renginde bir panel: solda takvim simgesi (Icon), ortada DateFormat ile yazılmış tarih,
' sağda açılır ok. Tıklanınca altında bir takvim açılır; açıkken ok DropDownIconUp olur.
' Bir gün seçilince Value değişir ve takvim kapanır.
Public Class CustomDateTimePicker
    Inherits UserControl

    ''' <summary>
    ''' Starts as the default Date, and is painted with that value until Value is set.
    ''' </summary>
    Private _value As Date
    Private _dateFormat As String = "dd MMMM yyyy"
    Private _icon As Image
    Private _dropDownIcon As Image
    Private _dropDownIconUp As Image
    Private _panelFillColor As Color = Color.White
    ''' <summary>
    ''' True while the dropdown is shown; it picks the up arrow, and OnClick uses it to close
    ''' instead of reopen. It is reset only in Acilir_Closed.
    ''' </summary>
    Private _acik As Boolean = False

    ''' <summary>
    ''' One-day selection, so e.Start in DateSelected is the picked day.
    ''' </summary>
    Private ReadOnly _takvim As New MonthCalendar() With {.MaxSelectionCount = 1}
    Private ReadOnly _acilir As New ToolStripDropDown() With {.Padding = Padding.Empty}

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        ForeColor = Color.White
        Cursor = Cursors.Hand
        Dim host As New ToolStripControlHost(_takvim) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
        _acilir.Items.Add(host)
        AddHandler _takvim.DateSelected, AddressOf Takvim_DateSelected
        ' Closed fires however the dropdown closes (a picked day, the second click in OnClick, or
        ' the dropdown closing itself), so _acik is reset in this one place.
        AddHandler _acilir.Closed, AddressOf Acilir_Closed
    End Sub

    ''' <summary>
    ''' The setter only repaints and raises no change event.
    ''' </summary>
    Public Property Value As Date
        Get
            Return _value
        End Get
        Set(value As Date)
            _value = value
            Invalidate()
        End Set
    End Property

    Public Property DateFormat As String
        Get
            Return _dateFormat
        End Get
        Set(value As String)
            _dateFormat = value
            Invalidate()
        End Set
    End Property

    Public Property Icon As Image
        Get
            Return _icon
        End Get
        Set(value As Image)
            _icon = value
            Invalidate()
        End Set
    End Property

    Public Property DropDownIcon As Image
        Get
            Return _dropDownIcon
        End Get
        Set(value As Image)
            _dropDownIcon = value
            Invalidate()
        End Set
    End Property

    Public Property DropDownIconUp As Image
        Get
            Return _dropDownIconUp
        End Get
        Set(value As Image)
            _dropDownIconUp = value
            Invalidate()
        End Set
    End Property

    Public Property PanelFillColor As Color
        Get
            Return _panelFillColor
        End Get
        Set(value As Color)
            _panelFillColor = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        Using firca As New SolidBrush(_panelFillColor)
            g.FillRectangle(firca, ClientRectangle)
        End Using

        ' The icon is a square Height - 12 px wide, 6 px from the left, and the text starts 10 px
        ' after it. Example: Height 36 gives a 24 px icon and text at x = 34; with no icon the
        ' text starts at 6.
        Dim simgeBoyu As Integer = Math.Max(0, Height - 12)
        Dim solBosluk As Integer = 6
        If _icon IsNot Nothing Then
            g.DrawImage(_icon, New Rectangle(6, (Height - simgeBoyu) \ 2, simgeBoyu, simgeBoyu))
            solBosluk = simgeBoyu + 10
        End If
        Dim ok As Image = If(_acik, _dropDownIconUp, _dropDownIcon)
        ' The arrow's space (Height - 18 plus 12 px) is taken from the text area even when no
        ' arrow image is set.
        Dim okBoyu As Integer = Math.Max(0, Height - 18)
        If ok IsNot Nothing Then
            g.DrawImage(ok, New Rectangle(Width - okBoyu - 6, (Height - okBoyu) \ 2, okBoyu, okBoyu))
        End If

        ' Formatted with the current culture, so month names follow it.
        Dim metin As String = _value.ToString(_dateFormat)
        Dim alan As New Rectangle(solBosluk, 0, Math.Max(0, Width - solBosluk - okBoyu - 12), Height)
        TextRenderer.DrawText(g, metin, Font, alan, ForeColor,
                              TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        If _acik Then
            _acilir.Close()
            Return
        End If
        ' MonthCalendar 1753 öncesini kabul etmez; ilk değer (Date(0)) için bugünü gösterir.
        Dim gosterilecek As Date = If(_value < _takvim.MinDate, Date.Today, _value)
        _takvim.SetDate(gosterilecek)
        ' Set and repainted before Show, so the arrow already points up when the calendar appears.
        _acik = True
        Invalidate()
        ' Opened at the control's bottom-left corner, in its client coordinates.
        _acilir.Show(Me, New Point(0, Height))
    End Sub

    Private Sub Takvim_DateSelected(sender As Object, e As DateRangeEventArgs)
        ' Set through the property so the text repaints; closing then runs Acilir_Closed.
        Value = e.Start
        _acilir.Close()
    End Sub

    Private Sub Acilir_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs)
        _acik = False
        Invalidate()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            ' The dropdown is not in Controls, so it is disposed here explicitly.
            _acilir.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
