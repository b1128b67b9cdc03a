' Holds the declarations for the reservation form: Guna and WinForms controls, plus private state
' for edit mode, the selected room, reservation and customer, the quick-product menus and fixed
' tile sizes. No logic runs here; other parts of the partial class must assign these fields.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormRezervasyon
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents PicEfektOdaNo As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblOdaNoBaslik As Label
    Friend WithEvents PicEfectOdaAdi As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblOdaAdiBaslik As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlDgv As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlHizliUrunler As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PicEfektindirimsol As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblindirimSecBaslik As Label
    Friend WithEvents lblindirimBaslik As Label
    Friend WithEvents PnlToplamindirim2 As Panel
    Friend WithEvents PicEfektİndirimSag As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlToplamindirim As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox

    ' --- DUZENLEME MODU ICIN DEGISKENLER ---
    Private _isDuzenlemeModu As Boolean = False
    ''' <summary>
    ''' These Integer ids start at 0 until assigned.
    ''' </summary>
    Private _rezId As Integer
    Private _odaId As Integer
    Private _musteriId As Integer
    ''' <summary>
    ''' Both room strings start as Nothing, not empty.
    ''' </summary>
    Private _odaNo As String
    Private _odaAdi As String
    Private _ctxHizliUrun As ContextMenuStrip
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this button's events.
    ''' </summary>
    Private _btnOverflow As Button
    Private _ctxOverflow As ContextMenuStrip
    Private Const MAKSIMUM_HIZLI_URUN_SAYISI As Integer = 18

    Private _aktifRezervasyonDto As RezervasyonGoruntulemeDto
    ''' <summary>
    ''' A tile panel of 50 by 68 exceeds the 44-wide image by 6, and the 44 + 16 = 60 stacked image
    ''' and label by 8.
    ''' </summary>
    Private Const IMG_W As Integer = 44
    Private Const IMG_H As Integer = 44
    Private Const LABEL_H As Integer = 16
    Private Const PANEL_W As Integer = 50
    Private Const PANEL_H As Integer = 68
    ''' <summary>
    ''' Created once per type and shared by every form instance.
    ''' </summary>
    Private Shared ReadOnly TrCulture As New CultureInfo("tr-TR")
    Private adetTextBox As TextBox
End Class
