Imports System.Net.Http
Imports System.Threading.Tasks
Imports Newtonsoft.Json

Public Class LisansIstemcisi
    Private Const ApiUrl As String = "https://license-server.example/api/license"
    ''' <summary>
    ''' A single shared HttpClient is reused by both requests instead of being created per call.
    ''' </summary>
    Private Shared ReadOnly client As New HttpClient()

    ''' <summary>
    ''' Posts the registration fields as JSON to the register endpoint. It returns the HTTP success
    ''' flag with the server's "message". Connection and parse errors become (False, text) rather
    ''' than being thrown.
    ''' </summary>
    Public Shared Async Function KayitTalebiGonder(hwid As String, adSoyad As String, telefon As String, email As String) As Task(Of (Basarili As Boolean, Mesaj As String))
        Try
            Dim requestBody = New With {
                .HardwareId = hwid,
                .FullName = adSoyad,
                .Phone = telefon,
                .Email = email
            }

            Dim jsonContent As String = JsonConvert.SerializeObject(requestBody)
            Dim httpContent As New StringContent(jsonContent, System.Text.Encoding.UTF8, "application/json")

            Dim response As HttpResponseMessage = Await client.PostAsync($"{ApiUrl}/register", httpContent)
            Dim resultContent As String = Await response.Content.ReadAsStringAsync()
            ' The body must be a flat JSON object. Any other body throws and ends up in the Catch.
            Dim resultData = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(resultContent)

            Dim responseMsg As String = If(resultData IsNot Nothing AndAlso resultData.ContainsKey("message"), resultData("message"), "Bilinmeyen bir hata oluştu.")
            ' Success comes only from the status code, so a failing status that carries a message
            ' returns (False, that message).
            Return (response.IsSuccessStatusCode, responseMsg)
        Catch ex As Exception
            Return (False, "Sunucuya bağlanılamadı: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the server's "status" string. It returns "Error" when that key is missing. It
    ''' returns "ConnectionError" when the request or the JSON parsing throws.
    ''' </summary>
    Public Shared Async Function LisansDurumuSorgula(hwid As String) As Task(Of String)
        Try
            Dim requestBody = New With {
                .HardwareId = hwid
            }

            Dim jsonContent As String = JsonConvert.SerializeObject(requestBody)
            Dim httpContent As New StringContent(jsonContent, System.Text.Encoding.UTF8, "application/json")

            Dim response As HttpResponseMessage = Await client.PostAsync($"{ApiUrl}/verify", httpContent)
            Dim resultContent As String = Await response.Content.ReadAsStringAsync()
            Dim resultData = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(resultContent)

            If resultData IsNot Nothing AndAlso resultData.ContainsKey("status") Then
                Return resultData("status")
            End If

            Return "Error" ' Bilinmeyen bir hata varsa
        Catch ex As Exception
            Return "ConnectionError" ' Sunucuya ulaşamıyorsak
        End Try


    End Function

End Class
