' Holds the designer part of the form: disposal, the WithEvents control fields, and private string
' fields shared with the class's other partial parts.
Imports System.Data.SQLite
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.CloseButton

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMusteriKayit
    Inherits System.Windows.Forms.Form

    'Form dispose override edildi.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if disposing the components
        ' container throws.
        Try
            ' The container is released only on explicit disposal, not from a finalizer, and is
            ' skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Designer tarafından gerekli.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the class attach to these controls' events.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ChkTcYok As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents ChkPasaportNoYok As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents btnJandarmaRaporEkrani As Guna.UI2.WinForms.Guna2Button

    ''' <summary>
    ''' These strings stay Nothing until something in the class assigns them.
    ''' </summary>
    Private orjinalAdSoyad As String
    Private orjinalTelefon As String
    Private orjinalTcKimlik As String
    Private orjinalPasaport As String
    Private orjinalEmail As String
    Private orjinalDogumTarihi As String
    Private orjinalCinsiyet As String

End Class
