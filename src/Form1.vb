' Designer-generated part of a Guna UI WinForms form: it declares the form's controls as
' WithEvents fields so Handles clauses can bind their events, and it releases the designer's
' component container when the form is disposed. It also holds private state that starts empty or
' False: a queue of OdaDurumMeta items, references to open child forms, a loader and a Boolean
' flag.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Sollavio.DepoIslemleri
Imports Google.Apis.Drive.v3.Data
Imports Guna.UI2.WinForms
Imports Microsoft.Web.WebView2.Core
Imports NAudio.Wave


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base disposal run even if disposing the component container
        ' throws.
        Try
            ' Container-owned components are released only on explicit disposal, not from the
            ' finalizer, and the Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, reassigning one of these fields unhooks its Handles-bound handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BtnGiris As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnCikis As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnDevir As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnTemizlik As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnKapanma As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents tmrSysCheck As System.Windows.Forms.Timer
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents lblGelecek As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents BtnGelecek As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblLisansDurumu As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSatinAl As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

    ''' <summary>
    ''' The queue hands items out in first-in, first-out order, and it is Nothing until it is
    ''' assigned.
    ''' </summary>
    Private odaYuklemeSirasi As Queue(Of OdaDurumMeta)
    ''' <summary>
    ''' Üst çubuktan sürüklerken farenin formun sol üst köşesine uzaklığı.
    ''' </summary>
    Private suruklemeFarki As Size
    Private acikFolioFormu As FormRezervasyon
    Private acikAracFormu As System.Windows.Forms.Form
    Private aktifButon As Guna.UI2.WinForms.Guna2GradientButton
    Private loader As YuklemeDenetcisi
    Private muzikCalarFormu As FormMuzikCalar
    Private gercektenCikisYapiliyor As Boolean
End Class
