''' <summary>
''' The restaurant's reports for a date range: turnover by payment method
''' (RestoranYoneticisi.GetCiroRaporu) and the closed bills (GetGecmisAdisyonlar, searchable by
''' bill number or table name). Opened modally from FormRestoran's btnRaporlar.
''' </summary>
Public Class FormRestoranRaporlar
    Inherits Form

    ''' <summary>
    ''' The form owns its own RestoranYoneticisi, and Listele uses it for both the turnover query
    ''' and the closed-bills query.
    ''' </summary>
    Private ReadOnly yonetici As New RestoranYoneticisi()
    Private ReadOnly dtpBaslangic As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 110}
    Private ReadOnly dtpBitis As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 110}
    Private ReadOnly txtArama As New TextBox With {.Width = 160}
    ''' <summary>
    ''' WithEvents is needed here so that the Handles btnListele.Click clause below can bind to this
    ''' field.
    ''' </summary>
    Private WithEvents btnListele As New Button With {.Text = "Listele", .AutoSize = True}
    Private ReadOnly dgvCiro As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Private ReadOnly dgvAdisyonlar As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Private ReadOnly lblToplam As New Label With {.Dock = DockStyle.Bottom, .Height = 28, .TextAlign = ContentAlignment.MiddleRight, .Font = New Font("Segoe UI", 11, FontStyle.Bold)}

    Public Sub New()
        Text = "Restoran Raporları"
        Size = New Size(900, 600)
        StartPosition = FormStartPosition.CenterParent

        Dim ust As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 36, .Padding = New Padding(4)}
        ust.Controls.AddRange(New Control() {New Label With {.Text = "Başlangıç:", .AutoSize = True, .Margin = New Padding(3, 7, 3, 0)}, dtpBaslangic,
                                             New Label With {.Text = "Bitiş:", .AutoSize = True, .Margin = New Padding(3, 7, 3, 0)}, dtpBitis,
                                             New Label With {.Text = "Adisyon No / Masa:", .AutoSize = True, .Margin = New Padding(3, 7, 3, 0)}, txtArama, btnListele})
        Dim sekmeler As New TabControl With {.Dock = DockStyle.Fill}
        Dim sekmeCiro As New TabPage("Ödeme Yöntemine Göre Ciro")
        sekmeCiro.Controls.Add(dgvCiro)
        Dim sekmeAdisyon As New TabPage("Geçmiş Adisyonlar")
        sekmeAdisyon.Controls.Add(dgvAdisyonlar)
        sekmeler.TabPages.AddRange({sekmeCiro, sekmeAdisyon})

        ' With docking, the control added last claims its edge first, so ust takes the top,
        ' lblToplam the bottom, and the tab control fills what remains.
        Controls.Add(sekmeler)
        Controls.Add(lblToplam)
        Controls.Add(ust)

        ' Sets the start to the first day of the current month; on the 17th, AddDays(1 - 17) moves
        ' back 16 days to the 1st.
        dtpBaslangic.Value = DateTime.Today.AddDays(1 - DateTime.Today.Day)
        dtpBitis.Value = DateTime.Today
    End Sub

    ''' <summary>
    ''' Running Listele on Load means the default month-to-date report shows without pressing the
    ''' button.
    ''' </summary>
    Private Sub FormRestoranRaporlar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Listele()
    End Sub

    Private Sub btnListele_Click(sender As Object, e As EventArgs) Handles btnListele.Click
        Listele()
    End Sub

    Private Sub Listele()
        ' The turnover table is kept in a variable because the loop below also sums it for the
        ' footer total.
        Dim ciro As DataTable = yonetici.GetCiroRaporu(dtpBaslangic.Value, dtpBitis.Value)
        dgvCiro.DataSource = ciro
        dgvAdisyonlar.DataSource = yonetici.GetGecmisAdisyonlar(dtpBaslangic.Value, dtpBitis.Value, txtArama.Text.Trim())

        Dim toplam As Decimal = 0D
        ' Rows with a DBNull ToplamCiro are skipped; for example, rows of 150.50, DBNull and 49.50
        ' give 200.00, shown in the current culture's currency format.
        For Each row As DataRow In ciro.Rows
            If Not IsDBNull(row("ToplamCiro")) Then toplam += CDec(row("ToplamCiro"))
        Next
        lblToplam.Text = $"Toplam Ciro: {toplam:C2}"
    End Sub
End Class
