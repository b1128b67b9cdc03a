Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.14.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SonCalmaListesiSol() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SonCalmaListesiSol"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SonCalmaListesiSol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SonCalmaListesiSag() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SonCalmaListesiSag"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SonCalmaListesiSag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SecilenEfektListesi() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SecilenEfektListesi"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SecilenEfektListesi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")>  _
        Public Property IsikRengi() As Global.System.Drawing.Color
            Get
                Return CType(Me("IsikRengi"),Global.System.Drawing.Color)
            End Get
            Set
                Me("IsikRengi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("equalizer"&Global.Microsoft.VisualBasic.ChrW(10))>  _
        Public Property DeckGorseliAdi() As String
            Get
                Return CType(Me("DeckGorseliAdi"),String)
            End Get
            Set
                Me("DeckGorseliAdi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("plak6")>  _
        Public Property PlakGorseliAdi() As String
            Get
                Return CType(Me("PlakGorseliAdi"),String)
            End Get
            Set
                Me("PlakGorseliAdi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("plak6")>  _
        Public Property PlakGorseliAdiA() As String
            Get
                Return CType(Me("PlakGorseliAdiA"),String)
            End Get
            Set
                Me("PlakGorseliAdiA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Plak6")>  _
        Public Property PlakGorseliAdiB() As String
            Get
                Return CType(Me("PlakGorseliAdiB"),String)
            End Get
            Set
                Me("PlakGorseliAdiB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")>  _
        Public Property IsikRengiA() As Global.System.Drawing.Color
            Get
                Return CType(Me("IsikRengiA"),Global.System.Drawing.Color)
            End Get
            Set
                Me("IsikRengiA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")>  _
        Public Property IsikRengiB() As Global.System.Drawing.Color
            Get
                Return CType(Me("IsikRengiB"),Global.System.Drawing.Color)
            End Get
            Set
                Me("IsikRengiB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property eqVisualTypeA() As String
            Get
                Return CType(Me("eqVisualTypeA"),String)
            End Get
            Set
                Me("eqVisualTypeA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property eqVisualTypeB() As String
            Get
                Return CType(Me("eqVisualTypeB"),String)
            End Get
            Set
                Me("eqVisualTypeB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IsikEfektiAktifA() As Boolean
            Get
                Return CType(Me("IsikEfektiAktifA"),Boolean)
            End Get
            Set
                Me("IsikEfektiAktifA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IsikEfektiAktifB() As Boolean
            Get
                Return CType(Me("IsikEfektiAktifB"),Boolean)
            End Get
            Set
                Me("IsikEfektiAktifB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OzelEfektYollari() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("OzelEfektYollari"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("OzelEfektYollari") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Hiç yedek alınmadı.")>  _
        Public Property SonYedeklemeTarihi() As String
            Get
                Return CType(Me("SonYedeklemeTarihi"),String)
            End Get
            Set
                Me("SonYedeklemeTarihi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OtomatikYerelYedekAktif() As Boolean
            Get
                Return CType(Me("OtomatikYerelYedekAktif"),Boolean)
            End Get
            Set
                Me("OtomatikYerelYedekAktif") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property YerelYedekAralikIndex() As Integer
            Get
                Return CType(Me("YerelYedekAralikIndex"),Integer)
            End Get
            Set
                Me("YerelYedekAralikIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OtomatikDriveYedekAktif() As Boolean
            Get
                Return CType(Me("OtomatikDriveYedekAktif"),Boolean)
            End Get
            Set
                Me("OtomatikDriveYedekAktif") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DriveYedekAralikIndex() As Integer
            Get
                Return CType(Me("DriveYedekAralikIndex"),Integer)
            End Get
            Set
                Me("DriveYedekAralikIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property YerelYedeklemeYolu() As String
            Get
                Return CType(Me("YerelYedeklemeYolu"),String)
            End Get
            Set
                Me("YerelYedeklemeYolu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AdminSifreHash() As String
            Get
                Return CType(Me("AdminSifreHash"),String)
            End Get
            Set
                Me("AdminSifreHash") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property GuvenlikSorusu() As String
            Get
                Return CType(Me("GuvenlikSorusu"),String)
            End Get
            Set
                Me("GuvenlikSorusu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property GuvenlikCevapHash() As String
            Get
                Return CType(Me("GuvenlikCevapHash"),String)
            End Get
            Set
                Me("GuvenlikCevapHash") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DodgerBlue")>  _
        Public Property TodayHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("TodayHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("TodayHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property WeekdayBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("WeekdayBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("WeekdayBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("242, 245, 250")>  _
        Public Property WeekendBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("WeekendBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("WeekendBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 173, 44")>  _
        Public Property EntryColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("EntryColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("EntryColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("239, 115, 115")>  _
        Public Property StayColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("StayColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("StayColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 210, 84")>  _
        Public Property HandoverColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HandoverColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HandoverColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("85, 180, 110")>  _
        Public Property ExitColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ExitColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ExitColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 0, 0")>  _
        Public Property RoomNameColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("RoomNameColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("RoomNameColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WhiteSmoke")>  _
        Public Property HeaderBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HeaderBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HeaderBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DimGray")>  _
        Public Property HeaderDayForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HeaderDayForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HeaderDayForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property HeaderDateForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HeaderDateForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HeaderDateForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WhiteSmoke")>  _
        Public Property LeftHeaderBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("LeftHeaderBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("LeftHeaderBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("185, 185, 185")>  _
        Public Property PendingCheckInColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("PendingCheckInColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("PendingCheckInColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightBlue")>  _
        Public Property TemizlikBekleniyorColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("TemizlikBekleniyorColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("TemizlikBekleniyorColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("224, 224, 224")>  _
        Public Property GecmisKonaklamaColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("GecmisKonaklamaColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("GecmisKonaklamaColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightGray")>  _
        Public Property HoverRowColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HoverRowColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HoverRowColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OnbelleklenmisOzelEfektler() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("OnbelleklenmisOzelEfektler"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("OnbelleklenmisOzelEfektler") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MutfakYazicisi() As String
            Get
                Return CType(Me("MutfakYazicisi"),String)
            End Get
            Set
                Me("MutfakYazicisi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BrileVex")>  _
        Public Property FirmaAdi() As String
            Get
                Return CType(Me("FirmaAdi"),String)
            End Get
            Set
                Me("FirmaAdi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("05550000000")>  _
        Public Property FirmaTelefon() As String
            Get
                Return CType(Me("FirmaTelefon"),String)
            End Get
            Set
                Me("FirmaTelefon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Merkez/Ornekil")>  _
        Public Property FirmaAdres() As String
            Get
                Return CType(Me("FirmaAdres"),String)
            End Get
            Set
                Me("FirmaAdres") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://example.com/")>  _
        Public Property FirmaWeb() As String
            Get
                Return CType(Me("FirmaWeb"),String)
            End Get
            Set
                Me("FirmaWeb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OzelResimYolu() As String
            Get
                Return CType(Me("OzelResimYolu"),String)
            End Get
            Set
                Me("OzelResimYolu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property SatirBasinaKartSayisi() As Integer
            Get
                Return CType(Me("SatirBasinaKartSayisi"),Integer)
            End Get
            Set
                Me("SatirBasinaKartSayisi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property BebekMaksYasi() As Integer
            Get
                Return CType(Me("BebekMaksYasi"),Integer)
            End Get
            Set
                Me("BebekMaksYasi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("11")>  _
        Public Property CocukMaksYasi() As Integer
            Get
                Return CType(Me("CocukMaksYasi"),Integer)
            End Get
            Set
                Me("CocukMaksYasi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8085/drive/v3/")>  _
        Public Property DriveSunucuAdresi() As String
            Get
                Return CType(Me("DriveSunucuAdresi"),String)
            End Get
            Set
                Me("DriveSunucuAdresi") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Sollavio.My.MySettings
            Get
                Return Global.Sollavio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
