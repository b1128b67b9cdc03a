Imports System.Data.SQLite
Imports System.Diagnostics.Eventing.Reader
Imports System.Security.Cryptography
Imports Microsoft.Web.WebView2.Core
Imports NAudio.Wave

Partial Public Class FormRezervasyon

End Class
