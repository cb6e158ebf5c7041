Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Funktion zum automatischen Speichern von My.Settings"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Praesentationsmodus() As Boolean
            Get
                Return CType(Me("Praesentationsmodus"),Boolean)
            End Get
            Set
                Me("Praesentationsmodus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Erloes() As Double
            Get
                Return CType(Me("Erloes"),Double)
            End Get
            Set
                Me("Erloes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Brutto() As Double
            Get
                Return CType(Me("Brutto"),Double)
            End Get
            Set
                Me("Brutto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Suchvorschlag() As Boolean
            Get
                Return CType(Me("Suchvorschlag"),Boolean)
            End Get
            Set
                Me("Suchvorschlag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DetailsucheInDenPositionen() As Boolean
            Get
                Return CType(Me("DetailsucheInDenPositionen"),Boolean)
            End Get
            Set
                Me("DetailsucheInDenPositionen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FensterPositionX() As Integer
            Get
                Return CType(Me("FensterPositionX"),Integer)
            End Get
            Set
                Me("FensterPositionX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FensterPositionY() As Integer
            Get
                Return CType(Me("FensterPositionY"),Integer)
            End Get
            Set
                Me("FensterPositionY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1280")>  _
        Public Property FensterBreite() As Integer
            Get
                Return CType(Me("FensterBreite"),Integer)
            End Get
            Set
                Me("FensterBreite") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800")>  _
        Public Property FensterHoehe() As Integer
            Get
                Return CType(Me("FensterHoehe"),Integer)
            End Get
            Set
                Me("FensterHoehe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property maximiert() As Integer
            Get
                Return CType(Me("maximiert"),Integer)
            End Get
            Set
                Me("maximiert") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BeschriftungAusblenden() As Boolean
            Get
                Return CType(Me("BeschriftungAusblenden"),Boolean)
            End Get
            Set
                Me("BeschriftungAusblenden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ExpandPanel1() As Boolean
            Get
                Return CType(Me("ExpandPanel1"),Boolean)
            End Get
            Set
                Me("ExpandPanel1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ExpandPanel3() As Boolean
            Get
                Return CType(Me("ExpandPanel3"),Boolean)
            End Get
            Set
                Me("ExpandPanel3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExpandPanel4() As Boolean
            Get
                Return CType(Me("ExpandPanel4"),Boolean)
            End Get
            Set
                Me("ExpandPanel4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ExpandPanel5() As Boolean
            Get
                Return CType(Me("ExpandPanel5"),Boolean)
            End Get
            Set
                Me("ExpandPanel5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SucheAuftraege() As Boolean
            Get
                Return CType(Me("SucheAuftraege"),Boolean)
            End Get
            Set
                Me("SucheAuftraege") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SucheArtikel() As Boolean
            Get
                Return CType(Me("SucheArtikel"),Boolean)
            End Get
            Set
                Me("SucheArtikel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SucheKunden() As Boolean
            Get
                Return CType(Me("SucheKunden"),Boolean)
            End Get
            Set
                Me("SucheKunden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SucheMailbox() As Boolean
            Get
                Return CType(Me("SucheMailbox"),Boolean)
            End Get
            Set
                Me("SucheMailbox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StartAufgabeLadeAuftraege() As Boolean
            Get
                Return CType(Me("StartAufgabeLadeAuftraege"),Boolean)
            End Get
            Set
                Me("StartAufgabeLadeAuftraege") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StartAufgabeLadeKunden() As Boolean
            Get
                Return CType(Me("StartAufgabeLadeKunden"),Boolean)
            End Get
            Set
                Me("StartAufgabeLadeKunden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StartAufgabeLadeArtikel() As Boolean
            Get
                Return CType(Me("StartAufgabeLadeArtikel"),Boolean)
            End Get
            Set
                Me("StartAufgabeLadeArtikel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StartAufgabeLadeMailbox() As Boolean
            Get
                Return CType(Me("StartAufgabeLadeMailbox"),Boolean)
            End Get
            Set
                Me("StartAufgabeLadeMailbox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StartAufgabeLadeFirmenübersicht() As Boolean
            Get
                Return CType(Me("StartAufgabeLadeFirmenübersicht"),Boolean)
            End Get
            Set
                Me("StartAufgabeLadeFirmenübersicht") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StartAufgabeZeigeAnWelcheDaten() As Integer
            Get
                Return CType(Me("StartAufgabeZeigeAnWelcheDaten"),Integer)
            End Get
            Set
                Me("StartAufgabeZeigeAnWelcheDaten") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UserAnmeldungErforderlich() As Boolean
            Get
                Return CType(Me("UserAnmeldungErforderlich"),Boolean)
            End Get
            Set
                Me("UserAnmeldungErforderlich") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AuftragAutoVorschau() As Boolean
            Get
                Return CType(Me("AuftragAutoVorschau"),Boolean)
            End Get
            Set
                Me("AuftragAutoVorschau") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ArtikelAutoVorschau() As Boolean
            Get
                Return CType(Me("ArtikelAutoVorschau"),Boolean)
            End Get
            Set
                Me("ArtikelAutoVorschau") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property KundenAutoVorschauAuftraege() As Boolean
            Get
                Return CType(Me("KundenAutoVorschauAuftraege"),Boolean)
            End Get
            Set
                Me("KundenAutoVorschauAuftraege") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ZuletztAngemeldeterUser() As String
            Get
                Return CType(Me("ZuletztAngemeldeterUser"),String)
            End Get
            Set
                Me("ZuletztAngemeldeterUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property KundenAutovorschauNixBeiAuftrag() As Boolean
            Get
                Return CType(Me("KundenAutovorschauNixBeiAuftrag"),Boolean)
            End Get
            Set
                Me("KundenAutovorschauNixBeiAuftrag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GewichtInPosZeigen() As Boolean
            Get
                Return CType(Me("GewichtInPosZeigen"),Boolean)
            End Get
            Set
                Me("GewichtInPosZeigen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OfflineModusAktiv() As Boolean
            Get
                Return CType(Me("OfflineModusAktiv"),Boolean)
            End Get
            Set
                Me("OfflineModusAktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelreNoDatenordner() As String
            Get
                Return CType(Me("TelreNoDatenordner"),String)
            End Get
            Set
                Me("TelreNoDatenordner") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ZeigeStaffelPreiseBrutto() As Boolean
            Get
                Return CType(Me("ZeigeStaffelPreiseBrutto"),Boolean)
            End Get
            Set
                Me("ZeigeStaffelPreiseBrutto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EmailsAutomatischAbrufen() As Boolean
            Get
                Return CType(Me("EmailsAutomatischAbrufen"),Boolean)
            End Get
            Set
                Me("EmailsAutomatischAbrufen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LetzteAnlage1() As String
            Get
                Return CType(Me("LetzteAnlage1"),String)
            End Get
            Set
                Me("LetzteAnlage1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LetzteAnlage2() As String
            Get
                Return CType(Me("LetzteAnlage2"),String)
            End Get
            Set
                Me("LetzteAnlage2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LokalePostAdresse() As String
            Get
                Return CType(Me("LokalePostAdresse"),String)
            End Get
            Set
                Me("LokalePostAdresse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StandardZahlungsbedingungen() As String
            Get
                Return CType(Me("StandardZahlungsbedingungen"),String)
            End Get
            Set
                Me("StandardZahlungsbedingungen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StandardVersandart() As String
            Get
                Return CType(Me("StandardVersandart"),String)
            End Get
            Set
                Me("StandardVersandart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StandardZahlart() As String
            Get
                Return CType(Me("StandardZahlart"),String)
            End Get
            Set
                Me("StandardZahlart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LokalerStandardUser() As String
            Get
                Return CType(Me("LokalerStandardUser"),String)
            End Get
            Set
                Me("LokalerStandardUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SucheWiedervorlagen() As Boolean
            Get
                Return CType(Me("SucheWiedervorlagen"),Boolean)
            End Get
            Set
                Me("SucheWiedervorlagen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StartAufgabeLadeWiedervorlagen() As Boolean
            Get
                Return CType(Me("StartAufgabeLadeWiedervorlagen"),Boolean)
            End Get
            Set
                Me("StartAufgabeLadeWiedervorlagen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property WiederVorlageSortierung() As Integer
            Get
                Return CType(Me("WiederVorlageSortierung"),Integer)
            End Get
            Set
                Me("WiederVorlageSortierung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSBrutto() As Boolean
            Get
                Return CType(Me("OSBrutto"),Boolean)
            End Get
            Set
                Me("OSBrutto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSPreisgruppe2() As Boolean
            Get
                Return CType(Me("OSPreisgruppe2"),Boolean)
            End Get
            Set
                Me("OSPreisgruppe2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSVerfuegbarkeit() As Boolean
            Get
                Return CType(Me("OSVerfuegbarkeit"),Boolean)
            End Get
            Set
                Me("OSVerfuegbarkeit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSBestand() As Boolean
            Get
                Return CType(Me("OSBestand"),Boolean)
            End Get
            Set
                Me("OSBestand") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSWebbestand() As Boolean
            Get
                Return CType(Me("OSWebbestand"),Boolean)
            End Get
            Set
                Me("OSWebbestand") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSKombination() As Boolean
            Get
                Return CType(Me("OSKombination"),Boolean)
            End Get
            Set
                Me("OSKombination") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSStueckzahlen() As Boolean
            Get
                Return CType(Me("OSStueckzahlen"),Boolean)
            End Get
            Set
                Me("OSStueckzahlen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSVorkasse() As Boolean
            Get
                Return CType(Me("OSVorkasse"),Boolean)
            End Get
            Set
                Me("OSVorkasse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSNachnahme() As Boolean
            Get
                Return CType(Me("OSNachnahme"),Boolean)
            End Get
            Set
                Me("OSNachnahme") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSSelbstabholung() As Boolean
            Get
                Return CType(Me("OSSelbstabholung"),Boolean)
            End Get
            Set
                Me("OSSelbstabholung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSPayPal() As Boolean
            Get
                Return CType(Me("OSPayPal"),Boolean)
            End Get
            Set
                Me("OSPayPal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSKreditkarte() As Boolean
            Get
                Return CType(Me("OSKreditkarte"),Boolean)
            End Get
            Set
                Me("OSKreditkarte") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSSofortueberweisung() As Boolean
            Get
                Return CType(Me("OSSofortueberweisung"),Boolean)
            End Get
            Set
                Me("OSSofortueberweisung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSAufRechnung() As Boolean
            Get
                Return CType(Me("OSAufRechnung"),Boolean)
            End Get
            Set
                Me("OSAufRechnung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OSPayPalEmail() As String
            Get
                Return CType(Me("OSPayPalEmail"),String)
            End Get
            Set
                Me("OSPayPalEmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSVersandKostenAutomatisch() As Boolean
            Get
                Return CType(Me("OSVersandKostenAutomatisch"),Boolean)
            End Get
            Set
                Me("OSVersandKostenAutomatisch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSVersandKostenPauschal() As Boolean
            Get
                Return CType(Me("OSVersandKostenPauschal"),Boolean)
            End Get
            Set
                Me("OSVersandKostenPauschal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6.9")>  _
        Public Property OSVersandKosten() As Double
            Get
                Return CType(Me("OSVersandKosten"),Double)
            End Get
            Set
                Me("OSVersandKosten") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OSURL() As String
            Get
                Return CType(Me("OSURL"),String)
            End Get
            Set
                Me("OSURL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OSFTPServer() As String
            Get
                Return CType(Me("OSFTPServer"),String)
            End Get
            Set
                Me("OSFTPServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OSFTPLogin() As String
            Get
                Return CType(Me("OSFTPLogin"),String)
            End Get
            Set
                Me("OSFTPLogin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OSFTPPasswort() As String
            Get
                Return CType(Me("OSFTPPasswort"),String)
            End Get
            Set
                Me("OSFTPPasswort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OSAktivierung() As String
            Get
                Return CType(Me("OSAktivierung"),String)
            End Get
            Set
                Me("OSAktivierung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSExpertCodeEinbinden() As Boolean
            Get
                Return CType(Me("OSExpertCodeEinbinden"),Boolean)
            End Get
            Set
                Me("OSExpertCodeEinbinden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSZeigeEAN() As Boolean
            Get
                Return CType(Me("OSZeigeEAN"),Boolean)
            End Get
            Set
                Me("OSZeigeEAN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSZeigeGarantie() As Boolean
            Get
                Return CType(Me("OSZeigeGarantie"),Boolean)
            End Get
            Set
                Me("OSZeigeGarantie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSZeigeGewicht() As Boolean
            Get
                Return CType(Me("OSZeigeGewicht"),Boolean)
            End Get
            Set
                Me("OSZeigeGewicht") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSZeigeHersteller() As Boolean
            Get
                Return CType(Me("OSZeigeHersteller"),Boolean)
            End Get
            Set
                Me("OSZeigeHersteller") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSZeigeLieferant() As Boolean
            Get
                Return CType(Me("OSZeigeLieferant"),Boolean)
            End Get
            Set
                Me("OSZeigeLieferant") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OSVersandKostenSteuer() As Double
            Get
                Return CType(Me("OSVersandKostenSteuer"),Double)
            End Get
            Set
                Me("OSVersandKostenSteuer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("### Firmenname hier einsetzen  (Einstellungen) ###")>  _
        Public Property Firmenbezeichnung() As String
            Get
                Return CType(Me("Firmenbezeichnung"),String)
            End Get
            Set
                Me("Firmenbezeichnung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CC() As String
            Get
                Return CType(Me("CC"),String)
            End Get
            Set
                Me("CC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BCC() As String
            Get
                Return CType(Me("BCC"),String)
            End Get
            Set
                Me("BCC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSNurArtikelMitLagerstand() As Boolean
            Get
                Return CType(Me("OSNurArtikelMitLagerstand"),Boolean)
            End Get
            Set
                Me("OSNurArtikelMitLagerstand") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ZahlenMitCodeAktiv() As Boolean
            Get
                Return CType(Me("ZahlenMitCodeAktiv"),Boolean)
            End Get
            Set
                Me("ZahlenMitCodeAktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("... bitte Etikettendrucker wählen ...")>  _
        Public Property Etikettendrucker() As String
            Get
                Return CType(Me("Etikettendrucker"),String)
            End Get
            Set
                Me("Etikettendrucker") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1 Barcode, Preis, Text, 30 * 60 mm")>  _
        Public Property EtikettenLayout() As String
            Get
                Return CType(Me("EtikettenLayout"),String)
            End Get
            Set
                Me("EtikettenLayout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Etiketten29mm() As Boolean
            Get
                Return CType(Me("Etiketten29mm"),Boolean)
            End Get
            Set
                Me("Etiketten29mm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property KundenSpezifischeFunktion() As String
            Get
                Return CType(Me("KundenSpezifischeFunktion"),String)
            End Get
            Set
                Me("KundenSpezifischeFunktion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PfadATrustASIGN() As String
            Get
                Return CType(Me("PfadATrustASIGN"),String)
            End Get
            Set
                Me("PfadATrustASIGN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PfadATrustChip() As String
            Get
                Return CType(Me("PfadATrustChip"),String)
            End Get
            Set
                Me("PfadATrustChip") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.shopvendor.example/")>  _
        Public Property PayPalZielseiteErfolgreich() As String
            Get
                Return CType(Me("PayPalZielseiteErfolgreich"),String)
            End Get
            Set
                Me("PayPalZielseiteErfolgreich") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ShopURLBezahlSeite() As String
            Get
                Return CType(Me("ShopURLBezahlSeite"),String)
            End Get
            Set
                Me("ShopURLBezahlSeite") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.shopvendor.example/")>  _
        Public Property PayPalZielseiteFehlgeschlagen() As String
            Get
                Return CType(Me("PayPalZielseiteFehlgeschlagen"),String)
            End Get
            Set
                Me("PayPalZielseiteFehlgeschlagen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ZahlCodeIBAN() As String
            Get
                Return CType(Me("ZahlCodeIBAN"),String)
            End Get
            Set
                Me("ZahlCodeIBAN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ZahlCodeBIC() As String
            Get
                Return CType(Me("ZahlCodeBIC"),String)
            End Get
            Set
                Me("ZahlCodeBIC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ZahlCodeEmpfaenger() As String
            Get
                Return CType(Me("ZahlCodeEmpfaenger"),String)
            End Get
            Set
                Me("ZahlCodeEmpfaenger") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MahnungLangtextDrucken() As Boolean
            Get
                Return CType(Me("MahnungLangtextDrucken"),Boolean)
            End Get
            Set
                Me("MahnungLangtextDrucken") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EFSTA_IP() As String
            Get
                Return CType(Me("EFSTA_IP"),String)
            End Get
            Set
                Me("EFSTA_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5618")>  _
        Public Property EFSTA_Port() As String
            Get
                Return CType(Me("EFSTA_Port"),String)
            End Get
            Set
                Me("EFSTA_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EFSTA_Kassennummer() As String
            Get
                Return CType(Me("EFSTA_Kassennummer"),String)
            End Get
            Set
                Me("EFSTA_Kassennummer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property EFSTA_StatusFensterAnzeigen() As Boolean
            Get
                Return CType(Me("EFSTA_StatusFensterAnzeigen"),Boolean)
            End Get
            Set
                Me("EFSTA_StatusFensterAnzeigen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EFSTA_Aktiv() As Boolean
            Get
                Return CType(Me("EFSTA_Aktiv"),Boolean)
            End Get
            Set
                Me("EFSTA_Aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LagerBuchungBeiLieferschein() As Boolean
            Get
                Return CType(Me("LagerBuchungBeiLieferschein"),Boolean)
            End Get
            Set
                Me("LagerBuchungBeiLieferschein") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseInternPDFViewer() As Boolean
            Get
                Return CType(Me("UseInternPDFViewer"),Boolean)
            End Get
            Set
                Me("UseInternPDFViewer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BildgroesseEinschraenken() As Boolean
            Get
                Return CType(Me("BildgroesseEinschraenken"),Boolean)
            End Get
            Set
                Me("BildgroesseEinschraenken") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property JPEGKomprimierung() As Integer
            Get
                Return CType(Me("JPEGKomprimierung"),Integer)
            End Get
            Set
                Me("JPEGKomprimierung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Programmseriennummer() As String
            Get
                Return CType(Me("Programmseriennummer"),String)
            End Get
            Set
                Me("Programmseriennummer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property KundenDividerStatus() As Boolean
            Get
                Return CType(Me("KundenDividerStatus"),Boolean)
            End Get
            Set
                Me("KundenDividerStatus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NotizAutomatischAnordnen() As Boolean
            Get
                Return CType(Me("NotizAutomatischAnordnen"),Boolean)
            End Get
            Set
                Me("NotizAutomatischAnordnen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GrosseNotizen() As Boolean
            Get
                Return CType(Me("GrosseNotizen"),Boolean)
            End Get
            Set
                Me("GrosseNotizen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property TestSettingsFarbe() As Global.System.Drawing.Color
            Get
                Return CType(Me("TestSettingsFarbe"),Global.System.Drawing.Color)
            End Get
            Set
                Me("TestSettingsFarbe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DatenpfadIstProgrammpfad() As Boolean
            Get
                Return CType(Me("DatenpfadIstProgrammpfad"),Boolean)
            End Get
            Set
                Me("DatenpfadIstProgrammpfad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DatensicherungsPfad() As String
            Get
                Return CType(Me("DatensicherungsPfad"),String)
            End Get
            Set
                Me("DatensicherungsPfad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LetzteAbsenderEmail() As String
            Get
                Return CType(Me("LetzteAbsenderEmail"),String)
            End Get
            Set
                Me("LetzteAbsenderEmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OSVersandkostenfreiAb() As Double
            Get
                Return CType(Me("OSVersandkostenfreiAb"),Double)
            End Get
            Set
                Me("OSVersandkostenfreiAb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OSVersandkostenfrei() As Boolean
            Get
                Return CType(Me("OSVersandkostenfrei"),Boolean)
            End Get
            Set
                Me("OSVersandkostenfrei") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PG2Anzeigen() As Boolean
            Get
                Return CType(Me("PG2Anzeigen"),Boolean)
            End Get
            Set
                Me("PG2Anzeigen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DatensicherungsZaehler() As Integer
            Get
                Return CType(Me("DatensicherungsZaehler"),Integer)
            End Get
            Set
                Me("DatensicherungsZaehler") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OfflineCounter() As Integer
            Get
                Return CType(Me("OfflineCounter"),Integer)
            End Get
            Set
                Me("OfflineCounter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Deutschland() As Boolean
            Get
                Return CType(Me("Deutschland"),Boolean)
            End Get
            Set
                Me("Deutschland") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EigeneKundennummernAktiv() As Boolean
            Get
                Return CType(Me("EigeneKundennummernAktiv"),Boolean)
            End Get
            Set
                Me("EigeneKundennummernAktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10000")>  _
        Public Property EigeneKundennummer() As Long
            Get
                Return CType(Me("EigeneKundennummer"),Long)
            End Get
            Set
                Me("EigeneKundennummer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property EtikettenBrutto() As Boolean
            Get
                Return CType(Me("EtikettenBrutto"),Boolean)
            End Get
            Set
                Me("EtikettenBrutto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrackingLink() As String
            Get
                Return CType(Me("TrackingLink"),String)
            End Get
            Set
                Me("TrackingLink") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ErrorLOG() As Boolean
            Get
                Return CType(Me("ErrorLOG"),Boolean)
            End Get
            Set
                Me("ErrorLOG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IGStandardText() As String
            Get
                Return CType(Me("IGStandardText"),String)
            End Get
            Set
                Me("IGStandardText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CSVListe1() As String
            Get
                Return CType(Me("CSVListe1"),String)
            End Get
            Set
                Me("CSVListe1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CSVListe2() As String
            Get
                Return CType(Me("CSVListe2"),String)
            End Get
            Set
                Me("CSVListe2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CSVListe3() As String
            Get
                Return CType(Me("CSVListe3"),String)
            End Get
            Set
                Me("CSVListe3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property KeineBerichtsDetails() As Boolean
            Get
                Return CType(Me("KeineBerichtsDetails"),Boolean)
            End Get
            Set
                Me("KeineBerichtsDetails") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette1_aktiv() As Boolean
            Get
                Return CType(Me("Etikette1_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette1_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette2_aktiv() As Boolean
            Get
                Return CType(Me("Etikette2_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette2_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette3_aktiv() As Boolean
            Get
                Return CType(Me("Etikette3_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette3_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette4_aktiv() As Boolean
            Get
                Return CType(Me("Etikette4_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette4_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette5_aktiv() As Boolean
            Get
                Return CType(Me("Etikette5_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette5_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette6_aktiv() As Boolean
            Get
                Return CType(Me("Etikette6_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette6_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette7_aktiv() As Boolean
            Get
                Return CType(Me("Etikette7_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette7_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette8_aktiv() As Boolean
            Get
                Return CType(Me("Etikette8_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette8_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette9_aktiv() As Boolean
            Get
                Return CType(Me("Etikette9_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette9_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Etikette10_aktiv() As Boolean
            Get
                Return CType(Me("Etikette10_aktiv"),Boolean)
            End Get
            Set
                Me("Etikette10_aktiv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PayLink() As String
            Get
                Return CType(Me("PayLink"),String)
            End Get
            Set
                Me("PayLink") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ZeitpunktDerLeistungDrucken() As Boolean
            Get
                Return CType(Me("ZeitpunktDerLeistungDrucken"),Boolean)
            End Get
            Set
                Me("ZeitpunktDerLeistungDrucken") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DruckeKopfzeile() As Boolean
            Get
                Return CType(Me("DruckeKopfzeile"),Boolean)
            End Get
            Set
                Me("DruckeKopfzeile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DruckeFusszeile() As Boolean
            Get
                Return CType(Me("DruckeFusszeile"),Boolean)
            End Get
            Set
                Me("DruckeFusszeile") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://finanzonline.bmf.gv.at/fon/ws/uidAbfrage/")>  _
        Public ReadOnly Property TelreNo_at_gv_bmf_finanzonline_uidAbfrageService() As String
            Get
                Return CType(Me("TelreNo_at_gv_bmf_finanzonline_uidAbfrageService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://finanzonline.bmf.gv.at:443/fonws/ws/session")>  _
        Public ReadOnly Property TelreNo_at_gv_bmf_finanzonline_session_sessionService() As String
            Get
                Return CType(Me("TelreNo_at_gv_bmf_finanzonline_session_sessionService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UID_TID() As String
            Get
                Return CType(Me("UID_TID"),String)
            End Get
            Set
                Me("UID_TID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UID_UID() As String
            Get
                Return CType(Me("UID_UID"),String)
            End Get
            Set
                Me("UID_UID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UID_Benutzer() As String
            Get
                Return CType(Me("UID_Benutzer"),String)
            End Get
            Set
                Me("UID_Benutzer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UID_Pin() As String
            Get
                Return CType(Me("UID_Pin"),String)
            End Get
            Set
                Me("UID_Pin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Programmistgestartet() As Boolean
            Get
                Return CType(Me("Programmistgestartet"),Boolean)
            End Get
            Set
                Me("Programmistgestartet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Onlineshop_Anbieter() As Integer
            Get
                Return CType(Me("Onlineshop_Anbieter"),Integer)
            End Get
            Set
                Me("Onlineshop_Anbieter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property WIX_URL() As String
            Get
                Return CType(Me("WIX_URL"),String)
            End Get
            Set
                Me("WIX_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WIX_Bruttopreise() As Boolean
            Get
                Return CType(Me("WIX_Bruttopreise"),Boolean)
            End Get
            Set
                Me("WIX_Bruttopreise") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WIX_Verfuegbarkeiten() As Boolean
            Get
                Return CType(Me("WIX_Verfuegbarkeiten"),Boolean)
            End Get
            Set
                Me("WIX_Verfuegbarkeiten") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WIX_OutOfStock() As Boolean
            Get
                Return CType(Me("WIX_OutOfStock"),Boolean)
            End Get
            Set
                Me("WIX_OutOfStock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WIX_ExakteStueckzahlen() As Boolean
            Get
                Return CType(Me("WIX_ExakteStueckzahlen"),Boolean)
            End Get
            Set
                Me("WIX_ExakteStueckzahlen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Proforma() As Boolean
            Get
                Return CType(Me("Proforma"),Boolean)
            End Get
            Set
                Me("Proforma") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Preisvorteilausblenden() As Boolean
            Get
                Return CType(Me("Preisvorteilausblenden"),Boolean)
            End Get
            Set
                Me("Preisvorteilausblenden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VorJahresSchnitt() As Boolean
            Get
                Return CType(Me("VorJahresSchnitt"),Boolean)
            End Get
            Set
                Me("VorJahresSchnitt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20")>  _
        Public Property SteuersatzInPreisberechnung() As Double
            Get
                Return CType(Me("SteuersatzInPreisberechnung"),Double)
            End Get
            Set
                Me("SteuersatzInPreisberechnung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property HR_SummeVorjahr() As Double
            Get
                Return CType(Me("HR_SummeVorjahr"),Double)
            End Get
            Set
                Me("HR_SummeVorjahr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property HR_ErloesVorjahr() As Double
            Get
                Return CType(Me("HR_ErloesVorjahr"),Double)
            End Get
            Set
                Me("HR_ErloesVorjahr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Hr_UmsatzHeuer() As Double
            Get
                Return CType(Me("Hr_UmsatzHeuer"),Double)
            End Get
            Set
                Me("Hr_UmsatzHeuer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Hr_ErloesHeuer() As Double
            Get
                Return CType(Me("Hr_ErloesHeuer"),Double)
            End Get
            Set
                Me("Hr_ErloesHeuer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.xxx.xx")>  _
        Public Property Shop24UploadURL() As String
            Get
                Return CType(Me("Shop24UploadURL"),String)
            End Get
            Set
                Me("Shop24UploadURL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Shop24Berechtigung() As String
            Get
                Return CType(Me("Shop24Berechtigung"),String)
            End Get
            Set
                Me("Shop24Berechtigung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutomatischeSicherung() As Boolean
            Get
                Return CType(Me("AutomatischeSicherung"),Boolean)
            End Get
            Set
                Me("AutomatischeSicherung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EFSTA_STATE_AnzahlAusgefallen() As Integer
            Get
                Return CType(Me("EFSTA_STATE_AnzahlAusgefallen"),Integer)
            End Get
            Set
                Me("EFSTA_STATE_AnzahlAusgefallen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")>  _
        Public Property LetzteDatensicherung() As Date
            Get
                Return CType(Me("LetzteDatensicherung"),Date)
            End Get
            Set
                Me("LetzteDatensicherung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EFSTA_STATE_AnzahlAusgefallenTotal() As Integer
            Get
                Return CType(Me("EFSTA_STATE_AnzahlAusgefallenTotal"),Integer)
            End Get
            Set
                Me("EFSTA_STATE_AnzahlAusgefallenTotal") = value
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
        Friend ReadOnly Property Settings() As Global.TelreNo.My.MySettings
            Get
                Return Global.TelreNo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
