Imports Guna.UI2.WinForms

Partial Public Class FormRestoran
    Inherits System.Windows.Forms.Form

    ' Sidebar animation: pnlSol shrinks to MIN_WIDTH and grows back to MAX_WIDTH by STEP_SIZE per
    ' tick.
    Private Const STEP_SIZE As Integer = 10
    Private Const MIN_WIDTH As Integer = 50
    Private Const MAX_WIDTH As Integer = 201
    ' Floor grid in pixels.
    Private Const IzgaraBoyutu As Integer = 25
    ' Quick-product tile: a 64 px picture at STEP_SIZE from the left, its label at Top 72.
    Private Const PANEL_W As Integer = 84
    Private Const PANEL_H As Integer = 92

    Private isSidebarExpanded As Boolean = True
    Private isTasarimModuAktif As Boolean
    Private draggedMasaId As Integer = -1
    Private dragStartLocation As Point
    Private _ctxHizliUrun As ContextMenuStrip

    Private Sub FormRestoran_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        yonetici = New RestoranYoneticisi()
        _secilenGrupMasalari = New List(Of Integer)()
        AddHandler MainEventHub.Instance.AdisyonDurumuDegisti, AddressOf HandleAdisyonDurumuDegisti
        AddHandler MainEventHub.Instance.HizliUrunEklendi, AddressOf HandleHizliUrunEklendi
        AddHandler MainEventHub.Instance.HizliUrunKaldirildi, AddressOf HandleHizliUrunKaldirildi
        IkonlariYukleDinamik()
        HizliUrunButonlariniYukle()
        Hizala()
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        tmrSidebar.Start()
    End Sub

    ''' <summary>
    ''' The table id kept in the icon panel's Tag, or -1 when there is none.
    ''' </summary>
    Private Function GetMasaIdFromControl(ctrl As Control) As Integer
        If ctrl Is Nothing OrElse Not IsNumeric(ctrl.Tag) Then Return -1
        Return CInt(ctrl.Tag)
    End Function

    ''' <summary>
    ''' The table name shown in the icon's label ("" for no icon).
    ''' </summary>
    Private Function GetMasaCaption(ctrl As Control) As String
        Dim lbl = ctrl?.Controls.OfType(Of Label)().FirstOrDefault()
        Return If(lbl Is Nothing, "", lbl.Text)
    End Function

    Private Sub SetMasaCaption(ctrl As Control, yeniAd As String)
        Dim lbl = ctrl?.Controls.OfType(Of Label)().FirstOrDefault()
        If lbl IsNot Nothing Then lbl.Text = yeniAd
    End Sub

    ''' <summary>
    ''' The icon panel named "Masa" + id in the salon, or Nothing.
    ''' </summary>
    Private Function FindMasaIconById(masaId As Integer) As Guna2Panel
        Return TryCast(pnlSalon.Controls("Masa" & masaId.ToString()), Guna2Panel)
    End Function

    ''' <summary>
    ''' 0 empty, 1 occupied, 2 reserved, 3 linked to a main table.
    ''' </summary>
    Private Function MasaIkonuSec(durum As Integer) As Image
        Select Case durum
            Case 1
                Return My.Resources.MasaDolu
            Case 2
                Return My.Resources.MasaRezerve
            Case 3
                Return My.Resources.MasaBagla
            Case Else
                Return My.Resources.MasaBos
        End Select
    End Function

    Private Function GetResImage(ad As String) As Image
        Return TryCast(My.Resources.ResourceManager.GetObject(ad), Image)
    End Function
End Class
