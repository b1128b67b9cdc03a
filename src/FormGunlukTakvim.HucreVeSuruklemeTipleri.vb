' Declares two private integer-backed enumerations nested in the form: seven cell states numbered
' 0 to 6, and two drag modes.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports Microsoft.Web.WebView2.Core
Imports System.Text.Json
Imports System.Text.Encoding
Partial Public Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Explicit values pin each member's integer, so an Integer cast maps 0 to Bos and 6 to
    ''' GecmisKonaklama.
    ''' </summary>
    Private Enum CellType As Integer
        Bos = 0
        Giris = 1
        Konaklama = 2
        Cikis = 3
        Devir = 4
        TemizlikBekleniyor = 5
        GecmisKonaklama = 6
    End Enum

    Private Enum DragMode As Integer
        MoveAll = 0
        ResizeEnd = 1
    End Enum

End Class
