' Loads article and customer records from password-protected Jet databases in TelreNo_DatenOrdner
' into module-level arrays: Artikelliste with its count MaxArtikelGeladen, AktuellerKunde(1) and
' AktuellerArtikel(1). Each method builds a parameterized OleDb command and opens the connection
' in read mode, making up to ten attempts with Warte(2) called between them. It then copies each
' reader column into the matching structure field. Results come back only through these shared
' arrays, each re-created by ReDim during a call, so callers must read them after the call and
' before the next call replaces them.
Option Explicit On
Imports System.Data.OleDb
Imports System.IO
Imports System.Web.Script.Serialization

Partial Module mdl_Datenbank


    ''' <summary>
    ''' Fills Artikelliste from Artikel_DB.erp2 for a list: an optional free-text filter over eight
    ''' text columns, an optional product-group filter, and an order given by Sortierung, which is
    ''' inserted verbatim after ORDER BY and so must be a valid column list for the Artikel table.
    ''' </summary>
    Public Sub LadeArtikelDatenbankFuerArtikelliste(ByVal Suchstring As String, ByVal Sortierung As String, Optional ByVal WarenGruppenSuche As String = "")
        Dim x As Integer
        ' A search string whose first 13 characters are "Volltextsuche" is treated as no search at
        ' all, so the query falls to the unfiltered or group-only branch.
        If Left(Suchstring, 13) = "Volltextsuche" Then Suchstring = ""

        Dim dbconalt As OleDbConnection
        dbconalt = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")

        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand
        cmd.Connection = dbconalt

        Dim Daten As OleDbDataReader

        ' Holds the extra WHERE fragment for the product-group filter and stays empty when
        ' WarenGruppenSuche is empty; the later SQL and parameter choices all test it.
        Dim Zusatzsuche As String = ""
        If Not WarenGruppenSuche = "" Then
            ' Translates a group display name into its Kuerzel by scanning
            ' Warengruppen(1..MaxWarenGruppenAnzeige). The first match wins, and if none matches,
            ' the passed text is used unchanged in the LIKE pattern.
            For i As Integer = 1 To MaxWarenGruppenAnzeige
                If Warengruppen(i).Bezeichnung = WarenGruppenSuche Then
                    WarenGruppenSuche = Warengruppen(i).Kuerzel
                    Exit For
                End If
            Next
            Zusatzsuche = " AND (warengruppe like ? or warengruppe2 like ?) "
        End If


        If Not Suchstring = "" Then
            ' OleDb binds "?" placeholders by position, so the eight search parameters must be
            ' added before the two group parameters. That matches their order in this SQL, where
            ' Zusatzsuche follows the eight-column clause.
            cmd.CommandText = "SELECT TOP " & MaxArtikelAnzeige.ToString & " * FROM Artikel WHERE (artikelnummer like ? or bezeichnung like ? " & _
                    "or zusatztext like ? or herstellerbezeichnung like ? or webtext like ? or lieferantenname like ? " _
                    & "or lieferantartikelnummer like ? or ean like ?) " & Zusatzsuche & " ORDER BY " & Sortierung
            ' One parameter per placeholder: Suchstring "Kabel" binds "%Kabel%" eight times, so a
            ' row matches if any of the eight columns contains Kabel.
            For i As Integer = 1 To 8
                cmd.Parameters.AddWithValue("?", "%" & Suchstring & "%")
            Next
        Else
            If Zusatzsuche = "" Then 'normaler SQL Befehl
                cmd.CommandText = "SELECT TOP " & MaxArtikelAnzeige.ToString & " * FROM Artikel ORDER BY " & Sortierung
            Else
                ' Group-only query: there is no text clause, so only the two group placeholders
                ' exist, and they are filled below.
                cmd.CommandText = "SELECT TOP " & MaxArtikelAnzeige.ToString & " * FROM Artikel WHERE warengruppe like ? or warengruppe2 like ? ORDER BY " & Sortierung
            End If
        End If
        ' Runs after any search parameters in both branches that use the group filter, which keeps
        ' the positional order correct.
        If Not Zusatzsuche = "" Then
            cmd.Parameters.AddWithValue("?", "%" & WarenGruppenSuche & "%")
            cmd.Parameters.AddWithValue("?", "%" & WarenGruppenSuche & "%")
        End If

        ' Open is tried up to ten times: the counter starts at 0, rises after each failure, and a
        ' retry happens while it is below 10. After the tenth failure control jumps past the query
        ' to DB_schliessen, leaving Artikelliste as it was.
        Dim WiederholungsZaehler As Integer = 0
Db_Oeffnen:
        Try
            dbconalt.Open()
        Catch
            ' Closing before the retry puts the connection back into a closed state, so the next
            ' Open starts from there.
            dbconalt.Close()
            Warte(2)
            WiederholungsZaehler = WiederholungsZaehler + 1
            If WiederholungsZaehler < 10 Then
                GoTo Db_Oeffnen
            Else
                GoTo DB_schliessen
            End If
        End Try
        ' This Try has no Catch. An exception from the query or from a field conversion closes the
        ' reader and connection in Finally and then propagates to the caller, skipping the
        ' MaxArtikelGeladen update.
        Try
        Daten = cmd.ExecuteReader
        x = 1

        ' ReDim without Preserve discards the previous list; index 0 is left unused and rows are
        ' stored from index 1.
        ReDim Artikelliste(MaxArtikelAnzeige)
        ' The loop stops once x reaches MaxArtikelAnzeige, so at most MaxArtikelAnzeige - 1 rows
        ' are stored although TOP may return one more. With 100, rows fill indices 1 to 99 and x
        ' ends at 100.
        While Daten.Read And x < MaxArtikelAnzeige
            Artikelliste(x).Artikelnummer = Daten("Artikelnummer").ToString
            Artikelliste(x).Bezeichnung = Daten("Bezeichnung").ToString
            Artikelliste(x).Zusatztext = Daten("Zusatztext").ToString

            ' ToString turns a null text column into an empty string, but the price and numeric
            ' columns from here on are assigned directly. They rely on each column holding a value
            ' convertible to the field's type.
            Artikelliste(x).VK.Einzelpreis = Daten("vk")
            Artikelliste(x).VK.Staffelpreis1 = Daten("vk1")
            Artikelliste(x).VK.Staffelpreis2 = Daten("vk2")
            Artikelliste(x).VK.staffelpreis3 = Daten("vk3")

            Artikelliste(x).VK_Preisgruppe1.Einzelpreis = Daten("hek")
            Artikelliste(x).VK_Preisgruppe1.Staffelpreis1 = Daten("hek1")
            Artikelliste(x).VK_Preisgruppe1.Staffelpreis2 = Daten("hek2")
            Artikelliste(x).VK_Preisgruppe1.staffelpreis3 = Daten("hek3")

            Artikelliste(x).VK_Preisgruppe2.Einzelpreis = Daten("ghek")
            Artikelliste(x).VK_Preisgruppe2.Staffelpreis1 = Daten("ghek1")
            Artikelliste(x).VK_Preisgruppe2.Staffelpreis2 = Daten("ghek2")
            Artikelliste(x).VK_Preisgruppe2.staffelpreis3 = Daten("ghek3")

            Artikelliste(x).VK_Preisgruppe3.Einzelpreis = Daten("sek")
            Artikelliste(x).VK_Preisgruppe3.Staffelpreis1 = Daten("sek1")
            Artikelliste(x).VK_Preisgruppe3.Staffelpreis2 = Daten("sek2")
            Artikelliste(x).VK_Preisgruppe3.staffelpreis3 = Daten("sek3")


            Artikelliste(x).EK = Daten("EK")


            Artikelliste(x).Warengruppe = Daten("Warengruppe").ToString
            Artikelliste(x).Warengruppe2 = Daten("Warengruppe2").ToString

            Artikelliste(x).Steuersatz = Daten("Steuersatz")
            Artikelliste(x).Einheit = Daten("Einheit").ToString
            Artikelliste(x).Gewicht = Daten("Gewicht")
            Artikelliste(x).Lagerartikel = Daten("Lagerartikel")

            Artikelliste(x).Bestand = Daten("Bestand")
            Artikelliste(x).Mindestbestand = Daten("Mindestbestand")
            Artikelliste(x).WebBestand = Daten("WebBestand")
            Artikelliste(x).WebText = Daten("WebText").ToString
            Artikelliste(x).WebWert = Daten("WebWert")
            Artikelliste(x).WebKurzText = Daten("WebKurzText").ToString
            Artikelliste(x).WebFlag = Daten("WebFlag").ToString
            Artikelliste(x).Web = Daten("Web")

            Artikelliste(x).Lieferant = Daten("Lieferant").ToString
            Artikelliste(x).LieferantenName = Daten("LieferantenName").ToString
            Artikelliste(x).lieferantartikelnummer = Daten("lieferantartikelnummer").ToString
            Artikelliste(x).EAN = Daten("EAN").ToString
            Artikelliste(x).Stueckliste = Daten("Stueckliste").ToString

            Artikelliste(x).LieferantBestellmenge = Daten("LieferantBestellmenge")

            Artikelliste(x).Lieferzeit = Daten("Lieferzeit")
            Artikelliste(x).staffelmengen = Daten("staffelmengen").ToString
            Artikelliste(x).gesperrt = Daten("gesperrt")
            Artikelliste(x).Herstellerbezeichnung = Daten("Herstellerbezeichnung").ToString
            Artikelliste(x).keinRabatt = Daten("keinRabatt")

            Artikelliste(x).GarantieMonate = Daten("GarantieMonate")
            ' Schnellverkauf is the only column in this loop checked for DBNull; when it is null,
            ' the field keeps the default from the ReDim.
            If Not IsDBNull(Daten("Schnellverkauf")) Then Artikelliste(x).Schnellverkauf = Daten("Schnellverkauf")

            x = x + 1
        End While
        Finally
            If Daten IsNot Nothing Then Daten.Close()
            dbconalt.Close()
        End Try

' Reached after a normal read and directly after ten failed opens. Close on an already closed
' OleDbConnection does nothing.
DB_schliessen:
        dbconalt.Close()
        ' x is one past the last stored index, so x - 1 is the number of loaded rows: three rows
        ' leave x at 4 and the count at 3. If every open failed, x is still 0 and the count
        ' becomes -1.
        MaxArtikelGeladen = x - 1

    End Sub

    ''' <summary>
    ''' Loads the single customer whose kundennummer equals the argument exactly into
    ''' AktuellerKunde(1), showing the wait cursor on frm_Hauptform during the lookup.
    ''' </summary>
    Public Sub LadeEinzelKundenInfo(ByVal Kundennummer As String)

        frm_Hauptform.Cursor = Cursors.WaitCursor

        Dim dbconalt As OleDbConnection
        dbconalt = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")

        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand
        cmd.Connection = dbconalt

        Dim Daten As OleDbDataReader


        cmd.CommandText = "SELECT TOP 1 * FROM Kunden WHERE kundennummer = ?"
        cmd.Parameters.AddWithValue("?", Kundennummer)


        ' Uses the same ten-attempt open loop as the article list loader. On final failure it
        ' jumps to Db_schliessen, skipping both the ReDim and the query.
        Dim wiederholungszaehler As Integer = 0
Db_Oeffnen:
        Try
            dbconalt.Open()
        Catch
            dbconalt.Close()
            Warte(2)
            wiederholungszaehler = wiederholungszaehler + 1
            If wiederholungszaehler < 10 Then
                GoTo Db_Oeffnen
            Else
                GoTo Db_schliessen
            End If
        End Try
        ' Clears any earlier customer before the query, so when no row matches, element 1 holds
        ' default values. After ten failed opens this line is skipped and the previous customer
        ' remains.
        ReDim AktuellerKunde(1)
        Try
        Daten = cmd.ExecuteReader
        ' TOP 1 limits the result to one row, so the loop body runs at most once.
        While Daten.Read

            AktuellerKunde(1).Kundennummer = Daten("Kundennummer").ToString
            AktuellerKunde(1).Anrede = Daten("anrede").ToString
            AktuellerKunde(1).Vorname = Daten("Vorname").ToString
            AktuellerKunde(1).Nachname = Daten("Nachname").ToString
            AktuellerKunde(1).Firma = Daten("Firma").ToString
            AktuellerKunde(1).Postleitzahl = Daten("Postleitzahl").ToString
            AktuellerKunde(1).Land = Daten("Land").ToString
            AktuellerKunde(1).Strasse = Daten("Strasse").ToString
            AktuellerKunde(1).Ort = Daten("Ort").ToString
            AktuellerKunde(1).Land = Daten("Land").ToString
            AktuellerKunde(1).Ansprechpartner = Daten("Ansprechpartner").ToString
            AktuellerKunde(1).Zusatz = Daten("Zusatz").ToString

            AktuellerKunde(1).Freifeld1 = Daten("Freifeld1").ToString
            AktuellerKunde(1).Freifeld2 = Daten("Freifeld2").ToString
            AktuellerKunde(1).Freifeld3 = Daten("Freifeld3").ToString
            AktuellerKunde(1).Freifeld4 = Daten("Freifeld4").ToString

            AktuellerKunde(1).LieferVorname = Daten("LieferVorname").ToString
            AktuellerKunde(1).LieferNachname = Daten("LieferNachname").ToString
            AktuellerKunde(1).Lieferfirma = Daten("LieferFirma").ToString
            AktuellerKunde(1).LieferPostleitzahl = Daten("LieferPostleitzahl").ToString
            AktuellerKunde(1).LieferLand = Daten("LieferLand").ToString
            AktuellerKunde(1).LieferStrasse = Daten("LieferStrasse").ToString
            AktuellerKunde(1).LieferOrt = Daten("LieferOrt").ToString
            AktuellerKunde(1).LieferLand = Daten("LieferLand").ToString
            AktuellerKunde(1).LieferAnsprechpartner = Daten("LieferAnsprechpartner").ToString

            AktuellerKunde(1).LieferZusatz = Daten("LieferZusatz").ToString

            AktuellerKunde(1).Preisgruppe = Daten("preisgruppe")
            AktuellerKunde(1).UID = Daten("UID").ToString
            AktuellerKunde(1).Rabatt = Daten("rabatt")
            AktuellerKunde(1).Telefon = Daten("Telefon").ToString
            AktuellerKunde(1).Email = Daten("Email").ToString
            AktuellerKunde(1).Gesamtumsatz = Daten("Gesamtumsatz")
            AktuellerKunde(1).SteuerbareUmsaetze = Daten("steuerbareumsaetze")

            AktuellerKunde(1).IstLieferant = Daten("istlieferant")
            AktuellerKunde(1).ZahlungsBedingungen = Daten("ZahlungsBedingungen").ToString

            AktuellerKunde(1).Zahlart = Daten("Zahlart").ToString
            AktuellerKunde(1).IBAN = Daten("IBAN").ToString
            AktuellerKunde(1).BIC = Daten("BIC").ToString
            AktuellerKunde(1).Einzugsermaechtigung = Daten("Einzugsermaechtigung")

            AktuellerKunde(1).Versandart = Daten("versandart").ToString
            AktuellerKunde(1).gesperrt = Daten("gesperrt")
            ' The contact-person columns are copied only when not null; otherwise they keep the
            ' defaults set by the ReDim.
            If Not IsDBNull(Daten("Ansprechpartner2")) Then AktuellerKunde(1).Ansprechpartner2 = Daten("Ansprechpartner2").ToString
            If Not IsDBNull(Daten("Ansprechpartner3")) Then AktuellerKunde(1).Ansprechpartner3 = Daten("Ansprechpartner3").ToString
            If Not IsDBNull(Daten("AnsprechpartnerTelefon2")) Then AktuellerKunde(1).AnsprechpartnerTelefon2 = Daten("AnsprechpartnerTelefon2").ToString
            If Not IsDBNull(Daten("AnsprechpartnerTelefon3")) Then AktuellerKunde(1).AnsprechpartnerTelefon3 = Daten("AnsprechpartnerTelefon3").ToString
            If Not IsDBNull(Daten("AnsprechpartnerEmail2")) Then AktuellerKunde(1).AnsprechpartnerEmail2 = Daten("AnsprechpartnerEmail2").ToString
            If Not IsDBNull(Daten("AnsprechpartnerEmail3")) Then AktuellerKunde(1).AnsprechpartnerEmail3 = Daten("AnsprechpartnerEmail3").ToString
            If Not IsDBNull(Daten("StandardAnsprechPartner")) Then AktuellerKunde(1).StandardAnsprechPartner = Daten("StandardAnsprechPartner")

        End While
        Finally
            If Daten IsNot Nothing Then Daten.Close()
            dbconalt.Close()
            ' Resets the cursor on the normal path and when an exception propagates out of the
            ' read.
            frm_Hauptform.Cursor = Cursors.Default
        End Try

' Reached after the Finally block and directly after ten failed opens. The cursor is reset again
' here because the failed-open path never enters the Finally.
Db_schliessen:
        dbconalt.Close()
        cmd.Dispose()
        frm_Hauptform.Cursor = Cursors.Default



    End Sub

    ''' <summary>
    ''' Loads one article into AktuellerArtikel(1) by exact article number, or, when EAN is
    ''' non-empty, also from any row whose EAN contains that text.
    ''' </summary>
    Public Sub LadeEinzelArtikelInfo(ByVal Artikel As String, ByVal EAN As String)


        Dim dbconalt As OleDbConnection
        dbconalt = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")

        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand
        cmd.Connection = dbconalt

        Dim Daten As OleDbDataReader

        If Not EAN = "" Then
            ' The two conditions are OR-ed and TOP 1 has no ORDER BY. The query therefore leaves
            ' open which row is returned when the number matches one article and the EAN another.
            cmd.CommandText = "SELECT TOP 1 * FROM Artikel WHERE (artikelnummer = ? or EAN like ?)"
            cmd.Parameters.AddWithValue("?", Artikel)
            cmd.Parameters.AddWithValue("?", "%" & EAN & "%")
        Else
            cmd.CommandText = "SELECT TOP 1 * FROM Artikel WHERE artikelnummer = ?"
            cmd.Parameters.AddWithValue("?", Artikel)
        End If


        ReDim AktuellerArtikel(1)

        ' "n/a" marks "not found". It remains when no row matches and when every open fails,
        ' because it is set before the connection is opened.
        AktuellerArtikel(1).Bezeichnung = "n/a"

        ' Same retry rule: 10 attempts, then the query is skipped and
        ' AktuellerArtikel stays marked as not found.
        Dim wiederholungszaehler As Integer = 0
Db_Oeffnen:
        Try
            dbconalt.Open()
        Catch
            dbconalt.Close()
            Warte(2)
            wiederholungszaehler = wiederholungszaehler + 1
            If wiederholungszaehler < 10 Then
                GoTo Db_Oeffnen
            Else
                GoTo Db_schliessen
            End If
        End Try
        ' Reached only after a successful Open; TOP 1 lets the loop body run at most once.
        Daten = cmd.ExecuteReader
        While Daten.Read

            AktuellerArtikel(1).Artikelnummer = Daten("Artikelnummer").ToString
            AktuellerArtikel(1).Bezeichnung = Daten("Bezeichnung").ToString
            AktuellerArtikel(1).Zusatztext = Daten("Zusatztext").ToString
            ' The nullable text columns become empty strings through ToString, while this and the
            ' numeric and flag columns are assigned directly from the reader value.
            AktuellerArtikel(1).GarantieMonate = Daten("Garantiemonate")

            AktuellerArtikel(1).VK.Einzelpreis = Daten("vk")
            AktuellerArtikel(1).VK.Staffelpreis1 = Daten("vk1")
            AktuellerArtikel(1).VK.Staffelpreis2 = Daten("vk2")
            AktuellerArtikel(1).VK.staffelpreis3 = Daten("vk3")

            AktuellerArtikel(1).VK_Preisgruppe1.Einzelpreis = Daten("hek")
            AktuellerArtikel(1).VK_Preisgruppe1.Staffelpreis1 = Daten("hek1")
            AktuellerArtikel(1).VK_Preisgruppe1.Staffelpreis2 = Daten("hek2")
            AktuellerArtikel(1).VK_Preisgruppe1.staffelpreis3 = Daten("hek3")

            AktuellerArtikel(1).VK_Preisgruppe2.Einzelpreis = Daten("ghek")
            AktuellerArtikel(1).VK_Preisgruppe2.Staffelpreis1 = Daten("ghek1")
            AktuellerArtikel(1).VK_Preisgruppe2.Staffelpreis2 = Daten("ghek2")
            AktuellerArtikel(1).VK_Preisgruppe2.staffelpreis3 = Daten("ghek3")

            AktuellerArtikel(1).VK_Preisgruppe3.Einzelpreis = Daten("sek")
            AktuellerArtikel(1).VK_Preisgruppe3.Staffelpreis1 = Daten("sek1")
            AktuellerArtikel(1).VK_Preisgruppe3.Staffelpreis2 = Daten("sek2")
            AktuellerArtikel(1).VK_Preisgruppe3.staffelpreis3 = Daten("sek3")


            AktuellerArtikel(1).EK = Daten("EK")

            AktuellerArtikel(1).Warengruppe = Daten("Warengruppe").ToString
            AktuellerArtikel(1).Warengruppe2 = Daten("Warengruppe2").ToString

            AktuellerArtikel(1).Steuersatz = Daten("Steuersatz")
            AktuellerArtikel(1).Einheit = Daten("Einheit").ToString
            AktuellerArtikel(1).Gewicht = Daten("Gewicht")
            AktuellerArtikel(1).Lagerartikel = Daten("Lagerartikel")


            AktuellerArtikel(1).Bestand = Daten("Bestand")
            AktuellerArtikel(1).Mindestbestand = Daten("Mindestbestand")
            AktuellerArtikel(1).WebBestand = Daten("WebBestand")
            AktuellerArtikel(1).WebText = Daten("WebText").ToString
            AktuellerArtikel(1).WebKurzText = Daten("WebKurzText").ToString
            AktuellerArtikel(1).WebWert = Daten("WebWert")
            AktuellerArtikel(1).WebFlag = Daten("WebFlag").ToString
            AktuellerArtikel(1).Web = Daten("Web")
            AktuellerArtikel(1).Lieferant = Daten("Lieferant").ToString
            AktuellerArtikel(1).LieferantenName = Daten("LieferantenName").ToString
            AktuellerArtikel(1).lieferantartikelnummer = Daten("lieferantartikelnummer").ToString
            AktuellerArtikel(1).EAN = Daten("EAN").ToString
            AktuellerArtikel(1).Stueckliste = Daten("Stueckliste").ToString
            AktuellerArtikel(1).LieferantBestellmenge = Daten("LieferantBestellmenge")

            AktuellerArtikel(1).Lieferzeit = Daten("Lieferzeit")
            AktuellerArtikel(1).staffelmengen = Daten("staffelmengen").ToString
            AktuellerArtikel(1).gesperrt = Daten("gesperrt")
            AktuellerArtikel(1).Herstellerbezeichnung = Daten("Herstellerbezeichnung").ToString
            AktuellerArtikel(1).keinRabatt = Daten("keinRabatt")

            AktuellerArtikel(1).GarantieMonate = Daten("GarantieMonate")
            ' Schnellverkauf is the only column here checked for DBNull; when it is null, the
            ' field keeps its default from the ReDim.
            If Not IsDBNull(Daten("Schnellverkauf")) Then AktuellerArtikel(1).Schnellverkauf = Daten("Schnellverkauf")

        End While
        Daten.Close()

' Reached after the reader closes or straight after ten failed opens. In the second case
' AktuellerArtikel(1) holds only the "n/a" marker.
Db_schliessen:
        dbconalt.Close()
        cmd.Dispose()


    End Sub


End Module
