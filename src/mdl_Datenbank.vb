Imports System.Data.OleDb
Imports System.Web
Imports System.Web.Script.Serialization

Partial Module mdl_Datenbank
    ''' <summary>
    ''' Module-wide stopwatch shared by every call to SpeichereAuftragUndPositionen. It is started
    ''' at the beginning of a save and reset at the end, so each call measures only its own
    ''' duration.
    ''' </summary>
    Dim stpw As New Stopwatch 'Zeitmesser
    ''' <summary>
    ''' Writes AktuellerArtikel(1) into the artikel table of Artikel_DB.erp2 by delete-then-insert,
    ''' not by UPDATE. It first counts the rows with that article number and deletes them if there
    ''' are any. It then inserts one fresh row carrying every column. The method takes no argument,
    ''' so the caller must fill AktuellerArtikel(1) beforehand.
    ''' </summary>
    Public Sub SpeichereAktuellenArtikel()
        ' A new connection is built on every call from TelreNo_DatenOrdner and DatenbankPasswort.
        ' Nothing is kept open between calls.
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim cmd As New OleDbCommand
        Dim Menge As Long
        Dim SQL As String
        cmd.Connection = Con
        ' Retry counter for opening the database. Each failed Open closes the connection, calls
        ' Warte(2), increments i and tries again. A successful Open leaves the loop through Exit
        ' While. Worked example: failures raise i to 1, 2, … 10, and at i = 10 the message is
        ' shown and the method jumps to Ende. So Open is attempted at most ten times.
        Dim i As Integer = 0
        While True
            Try
                Con.Open()
            Catch
                ' Closing after a failed Open puts the connection back into the closed state
                ' before the next Open attempt.
                Con.Close()
                Warte(2)
                i += 1
                If i >= 10 Then
                    MessageBox.Show("Die Datenbank konnte nicht geöffnet werden, der Artikel wurde nicht gespeichert.", "Artikel nicht gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Jumping to Ende skips every SQL statement, so nothing is written. Ende still
                    ' closes the connection and disposes the empty command created at the start.
                    GoTo Ende
                End If
                Continue While
            End Try
            Exit While
        End While
        ' OleDb binds "?" placeholders by position, not by name. The "@artikelnummer" name only
        ' labels the value, and parameter order must match placeholder order.
        SQL = "SELECT COUNT(artikelnummer) FROM artikel WHERE artikelnummer=?"
        cmd = New OleDbCommand(SQL, Con)
        ' A Nothing article number is bound as an empty string, so the query still runs and simply
        ' matches rows with an empty number.
        cmd.Parameters.AddWithValue("@artikelnummer", If(AktuellerArtikel(1).Artikelnummer, ""))
        ' ExecuteScalar returns an Object holding the count, which is converted implicitly to
        ' Long.
        Menge = cmd.ExecuteScalar()
        cmd.Dispose()
        ' Any nonzero count deletes every row with that number, duplicates included. After the
        ' insert below exactly one row remains for the article.
        If Menge <> 0 Then
            SQL = "DELETE FROM artikel WHERE artikelnummer=?"
            cmd = New OleDbCommand(SQL, Con)
            cmd.Parameters.AddWithValue("@artikelnummer", If(AktuellerArtikel(1).Artikelnummer, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        End If
        ' Each column in the list pairs positionally with the value in the same position below.
        ' Adding or removing a column means changing both lists at the same place. Text values
        ' have single quotes doubled by Replace, so a value O'Neil becomes 'O''Neil' inside the
        ' literal. Numeric and Boolean values are written with ToString inside quotes, using the
        ' current culture's formatting.
        SQL = "INSERT INTO artikel (Artikelnummer, Bezeichnung,Zusatztext,VK,VK1,VK2,VK3, hek, hek1, hek2, hek3, ghek, ghek1, ghek2, ghek3, sek, sek1, sek2, sek3,EK,Warengruppe,Warengruppe2,Steuersatz,Einheit,Gewicht,Lagerartikel,Bestand,Mindestbestand,WebBestand,WebText,WebkurzText, WebWert, Webflag ,Web,Lieferant,LieferantenName,lieferantartikelnummer,EAN,Stueckliste,LieferantBestellmenge,Lieferzeit,staffelmengen,gesperrt,Herstellerbezeichnung,keinRabatt,GarantieMonate,Schnellverkauf) values (" _
               & "'" & Replace(AktuellerArtikel(1).Artikelnummer, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).Bezeichnung, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).Zusatztext, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).VK.Einzelpreis.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK.Staffelpreis1.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK.Staffelpreis2.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK.staffelpreis3.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe1.Einzelpreis.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe1.Staffelpreis1.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe1.Staffelpreis2.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe1.staffelpreis3.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe2.Einzelpreis.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe2.Staffelpreis1.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe2.Staffelpreis2.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe2.staffelpreis3.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe3.Einzelpreis.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe3.Staffelpreis1.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe3.Staffelpreis2.ToString & "', " _
               & "'" & AktuellerArtikel(1).VK_Preisgruppe3.staffelpreis3.ToString & "', " _
               & "'" & AktuellerArtikel(1).EK.ToString & "', " _
               & "'" & Replace(AktuellerArtikel(1).Warengruppe, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).Warengruppe2, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).Steuersatz.ToString & "', " _
               & "'" & Replace(AktuellerArtikel(1).Einheit, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).Gewicht.ToString & "', " _
               & "'" & AktuellerArtikel(1).Lagerartikel.ToString & "', " _
               & "'" & AktuellerArtikel(1).Bestand.ToString & "'," _
               & "'" & AktuellerArtikel(1).Mindestbestand.ToString & "', " _
               & "'" & AktuellerArtikel(1).WebBestand.ToString & "', " _
               & "'" & Replace(AktuellerArtikel(1).WebText, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).WebKurzText, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).WebWert.ToString & "', " _
               & "'" & Replace(AktuellerArtikel(1).WebFlag, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).Web.ToString & "', " _
               & "'" & AktuellerArtikel(1).Lieferant & "', " _
               & "'" & Replace(AktuellerArtikel(1).LieferantenName, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).lieferantartikelnummer, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).EAN, "'", "''") & "', " _
               & "'" & Replace(AktuellerArtikel(1).Stueckliste, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).LieferantBestellmenge.ToString & "', " _
               & "'" & AktuellerArtikel(1).Lieferzeit.ToString & "', " _
               & "'" & AktuellerArtikel(1).staffelmengen & "', " _
               & "'" & AktuellerArtikel(1).gesperrt.ToString & "', " _
               & "'" & Replace(AktuellerArtikel(1).Herstellerbezeichnung, "'", "''") & "', " _
               & "'" & AktuellerArtikel(1).keinRabatt.ToString & "', " _
               & "'" & AktuellerArtikel(1).GarantieMonate.ToString & "', " _
               & "'" & AktuellerArtikel(1).Schnellverkauf.ToString & "');"
        ' Reuses the cmd variable for the insert. The delete above has already run on the same
        ' connection at this point.
        cmd = New OleDbCommand(SQL, Con)
        cmd.ExecuteNonQuery()
' Reached both after a successful insert and when all ten open attempts failed.
Ende:
        Con.Close()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Changes only the VK column of the article Artnr in Artikel_DB.erp2. There is no existence
    ''' check: if no row matches, the UPDATE affects zero rows and nothing is inserted. Unlike the
    ''' other save methods, it gives up silently after ten failed open attempts, with no message
    ''' box.
    ''' </summary>
    Public Sub SpeichereArtikelPreis(ByVal Artnr As String, ByVal Preis As Double)
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim cmd As New OleDbCommand
        Dim SQL As String
        cmd.Connection = Con
        Dim i As Integer = 0
        While True
            Try
                Con.Open()
            Catch
                Con.Close()
                Warte(2)
                i += 1
                If i >= 10 Then GoTo Ende
                Continue While
            End Try
            Exit While
        End While
        ' The price is spliced into the SQL text while the article number is bound as a parameter.
        ' Under a culture with a decimal comma, Preis.ToString yields "12,5"; Replace turns it
        ' into "12.5", so the SQL sees a numeric literal instead of two values.
        SQL = "UPDATE artikel SET VK = " & Replace(Preis.ToString, ",", ".") & " WHERE Artikelnummer=?"
        cmd = New OleDbCommand(SQL, Con)
        cmd.Parameters.AddWithValue("@Artikelnummer", If(Artnr, ""))
        cmd.ExecuteNonQuery()
Ende:
        Con.Close()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Saves AktuellerKunde(1) into the Kunden table of Kunden_DB.erp2 using the same open-retry,
    ''' count, delete and insert sequence as the article save. The lookup and delete use KdNr, while
    ''' the inserted row takes AktuellerKunde(1).Kundennummer. When the two differ, the row stored
    ''' under KdNr is removed and the customer is written under its current number.
    ''' </summary>
    Public Sub SpeichereAktuellenKunden(ByVal KdNr As String)
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim cmd As New OleDbCommand
        Dim SQL As String
        Dim Menge As Long
        cmd.Connection = Con
        Dim i As Integer = 0
        While True
            Try
                Con.Open()
            Catch
                Con.Close()
                Warte(2)
                i += 1
                ' After the tenth failed open the user is told the customer was not saved, and the
                ' method jumps to Ende without touching the table.
                If i >= 10 Then
                    MessageBox.Show("Die Datenbank konnte nicht geöffnet werden, der Kunde wurde nicht gespeichert.", "Kunde nicht gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Ende
                End If
                Continue While
            End Try
            Exit While
        End While
        SQL = "SELECT COUNT(kundennummer) FROM Kunden WHERE kundennummer=?"
        cmd = New OleDbCommand(SQL, Con)
        cmd.Parameters.AddWithValue("@kundennummer", If(KdNr, ""))
        ' The count decides whether a delete is needed. A zero count means the insert below
        ' creates the customer for the first time.
        Menge = cmd.ExecuteScalar()
        cmd.Dispose()
        ' Every existing row for KdNr is deleted, so repeated saves never accumulate duplicate
        ' customer rows.
        If Menge <> 0 Then
            SQL = "DELETE FROM kunden WHERE kundennummer=?"
            cmd = New OleDbCommand(SQL, Con)
            cmd.Parameters.AddWithValue("@kundennummer", If(KdNr, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        End If
        ' Free-text fields pass through STZENTF before being quoted. Codes such as Kundennummer,
        ' Anrede, Postleitzahl, Land, Telefon, UID, IBAN and BIC are inserted as they stand.
        ' SteuerbareUmsaetze is the only value written without surrounding quotes. As with the
        ' article insert, column order and value order must stay aligned.
        SQL = "INSERT INTO Kunden (Kundennummer, Anrede,Vorname,Nachname,Firma,Ansprechpartner,Zusatz,Postleitzahl,Ort,Strasse,Land,Telefon,Email,Freifeld1,Freifeld2,Freifeld3,Freifeld4,Gesamtumsatz,IstLieferant,LieferVorname,LieferNachname,Lieferfirma,LieferAnsprechpartner,LieferZusatz,LieferPostleitzahl,LieferOrt,LieferStrasse,LieferLand,Preisgruppe,UID,Rabatt,SteuerbareUmsaetze,ZahlungsBedingungen,Zahlart,IBAN,BIC,Einzugsermaechtigung,Versandart,gesperrt,Ansprechpartner2,Ansprechpartner3,AnsprechpartnerTelefon2,AnsprechpartnerTelefon3,AnsprechpartnerEmail2,AnsprechpartnerEmail3,StandardAnsprechPartner) values (" _
               & "'" & AktuellerKunde(1).Kundennummer & "', " _
               & "'" & AktuellerKunde(1).Anrede & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Vorname) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Nachname) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Firma) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Ansprechpartner) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Zusatz) & "', " _
               & "'" & AktuellerKunde(1).Postleitzahl & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Ort) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Strasse) & "', " _
               & "'" & AktuellerKunde(1).Land & "', " _
               & "'" & AktuellerKunde(1).Telefon & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Email) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Freifeld1) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Freifeld2) & "'," _
               & "'" & STZENTF(AktuellerKunde(1).Freifeld3) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Freifeld4) & "', " _
               & "'" & AktuellerKunde(1).Gesamtumsatz.ToString & "', " _
               & "'" & AktuellerKunde(1).IstLieferant.ToString & "', " _
               & "'" & STZENTF(AktuellerKunde(1).LieferVorname) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).LieferNachname) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Lieferfirma) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).LieferAnsprechpartner) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).LieferZusatz) & "', " _
               & "'" & AktuellerKunde(1).LieferPostleitzahl & "', " _
               & "'" & STZENTF(AktuellerKunde(1).LieferOrt) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).LieferStrasse) & "', " _
               & "'" & AktuellerKunde(1).LieferLand & "', " _
               & "'" & AktuellerKunde(1).Preisgruppe.ToString & "', " _
               & "'" & AktuellerKunde(1).UID & "', " _
               & "'" & AktuellerKunde(1).Rabatt.ToString & "', " _
               & "" & AktuellerKunde(1).SteuerbareUmsaetze.ToString & ", " _
               & "'" & AktuellerKunde(1).ZahlungsBedingungen & "', " _
               & "'" & AktuellerKunde(1).Zahlart & "', " _
               & "'" & AktuellerKunde(1).IBAN & "', " _
               & "'" & AktuellerKunde(1).BIC & "', " _
               & "'" & AktuellerKunde(1).Einzugsermaechtigung.ToString & "', " _
               & "'" & AktuellerKunde(1).Versandart & "', " _
               & "'" & AktuellerKunde(1).gesperrt.ToString & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Ansprechpartner2) & "', " _
               & "'" & STZENTF(AktuellerKunde(1).Ansprechpartner3) & "', " _
               & "'" & AktuellerKunde(1).AnsprechpartnerTelefon2 & "', " _
               & "'" & AktuellerKunde(1).AnsprechpartnerTelefon3 & "', " _
               & "'" & AktuellerKunde(1).AnsprechpartnerEmail2 & "', " _
               & "'" & AktuellerKunde(1).AnsprechpartnerEmail3 & "', " _
               & "'" & AktuellerKunde(1).StandardAnsprechPartner.ToString & "');"
        ' The insert is executed once the delete, if any, has finished.
        cmd = New OleDbCommand(SQL, Con)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
Ende:
        Con.Close()
        ' Disposes cmd again at Ende because the GoTo path jumps past the Dispose directly after
        ' the insert.
        cmd.Dispose()
    End Sub
    '*********************************************************************************************************************************
    '*********************************************************************************************************************************
    Public Sub SpeichereAuftragUndPositionen(ByVal TempAuftragsNummer As String)
        ' Timing covers the whole save: both deletes, the header insert and all position inserts.
        stpw.Start() 'Zeitmesser

        ' The orders database is opened once with no retry loop, unlike the article and customer
        ' saves. A failing Open raises straight to the caller before any row is touched.
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim cmd As New OleDbCommand
        Dim SQL As String
        cmd.Connection = Con
        Con.Open()
        ' AuftragIstNeu is module state. When it is False the order already exists, so its header
        ' row in auftrag is removed before being written again.
        If AuftragIstNeu = False Then
            SQL = "DELETE FROM auftrag WHERE auftragsnummer=?;"
            cmd = New OleDbCommand(SQL, Con)
            cmd.Parameters.AddWithValue("@auftragsnummer", If(TempAuftragsNummer, ""))
            cmd.ExecuteNonQuery()
        End If
        If AuftragIstNeu = False Then
            ' This artikel table belongs to Auftraege_DB and holds the order positions, not the
            ' article master data. All position rows of the order are dropped so the loop below
            ' can rewrite the current set without leaving stale lines.
            SQL = "DELETE FROM artikel WHERE auftragsnummer=?;"
            cmd = New OleDbCommand(SQL, Con)
            cmd.Parameters.AddWithValue("@auftragsnummer", If(TempAuftragsNummer, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        End If
        ' Header values come from AktuellerAuftrag(1), but the deletes above and the position rows
        ' use TempAuftragsNummer. The two must carry the same number for a later save to find and
        ' replace this header. Gedruckt, Geemailt and Mahnstatus are written unquoted; dates are
        ' written with ToString in quotes.
        SQL = "INSERT INTO auftrag (auftragsnummer, art,bearbeiter,auftragsdatum,zahldatum,faelligkeitsdatum,mahndatum1,mahndatum2,mahndatum3,lieferdatum,gedruckt,geemailt,mahnstatus,bruttobetrag,nettobetrag,erloes,abschlag,rabatt,bestellreferenz,footer,freifeld1, zahlungsbedingungen,lieferart,zahlart,kundennummer,vorname,nachname,firma,zusatz,ansprechpartner,strasse,postleitzahl,ort,land,Liefervorname,Liefernachname,Lieferfirma,Lieferansprechpartner,Lieferzusatz,Lieferstrasse,Lieferpostleitzahl,Lieferort,Lieferland, uid,steuerbar,aktiv,beleghistory,preisgruppe,kundenrabatt,email,telefon,IGText, Anrede) values (" _
                & "'" & STZENTF(AktuellerAuftrag(1).Auftragsnummer) & "', " _
                & "'" & AktuellerAuftrag(1).Art.ToString & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Bearbeiter) & "', " _
                & "'" & AktuellerAuftrag(1).Auftragsdatum.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Zahldatum.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Faelligkeitsdatum.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Mahndatum1.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Mahndatum2.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Mahndatum3.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Lieferdatum.ToString & "', " _
                & "" & AktuellerAuftrag(1).Gedruckt.ToString & ", " _
                & "" & AktuellerAuftrag(1).Geemailt.ToString & ", " _
                & "" & AktuellerAuftrag(1).Mahnstatus.ToString & ", " _
                & "'" & AktuellerAuftrag(1).Bruttobetrag.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Nettobetrag.ToString & "'," _
                & "'" & AktuellerAuftrag(1).Erloes.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Abschlag.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Rabatt.ToString & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Bestellreferenz) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Footer) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Freifeld1) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Zahlungsbedingungen) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferart) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Zahlart) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Kundennummer) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Vorname) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Nachname) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Firma) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Zusatz) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Ansprechpartner) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Strasse) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).PostLeitZahl) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Ort) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Land) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Liefervorname) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Liefernachname) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferfirma) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferansprechpartner) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferzusatz) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferstrasse) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferpostleitzahl) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferort) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Lieferland) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).UId) & "', " _
                & "'" & AktuellerAuftrag(1).steuerbar.ToString & "', " _
                & "'" & AktuellerAuftrag(1).aktiv.ToString & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Beleghistory) & "', " _
                & "'" & AktuellerAuftrag(1).Preisgruppe.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Kundenrabatt.ToString & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Email) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Telefon) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).IGText) & "', " _
                & "'" & STZENTF(AktuellerAuftrag(1).Anrede) & "');"

        cmd = New OleDbCommand(SQL, Con)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Scans position slots 1 to MaxAuftragsPosAnzeige; index 0 is never used. Slots with an
        ' empty Artikelnummer are skipped, so blank lines are not stored. Example: with three
        ' slots where 1 and 3 are filled, two rows are inserted. They keep their own dbPosition
        ' values and are not renumbered.
        For pos As Integer = 1 To MaxAuftragsPosAnzeige
            If AuftragsPositionen(pos).Artikelnummer <> "" Then
                ' Every position row repeats the header's Auftragsdatum and Art, the latter as
                ' Auftragsart. This lets position queries filter by date and document type without
                ' joining auftrag.
                SQL = "INSERT INTO artikel (auftragsnummer,dbPosition,Menge,Einheit,Preis,Normalpreis,Einkaufspreis,Steuer,Art,Artikelnummer,Artikelbezeichnung,Artikeltext,Seriennummer,Auftragsdatum,Aktiv,Auftragsart,GarantieInMonaten,EAN,Gewicht, Warengruppe) values (" _
                & "'" & STZENTF(TempAuftragsNummer) & "', " _
                & "'" & AuftragsPositionen(pos).dbPosition.ToString & "', " _
                & "'" & AuftragsPositionen(pos).Menge.ToString & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).Einheit) & "', " _
                & "'" & AuftragsPositionen(pos).Preis.ToString & "', " _
                & "'" & AuftragsPositionen(pos).Normalpreis.ToString & "', " _
                & "'" & AuftragsPositionen(pos).Einkaufspreis.ToString & "', " _
                & "'" & AuftragsPositionen(pos).Steuer.ToString & "', " _
                & "'" & AuftragsPositionen(pos).Art.ToString & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).Artikelnummer) & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).Artikelbezeichnung) & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).Artikeltext) & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).Seriennummer) & "', " _
                & "'" & AktuellerAuftrag(1).Auftragsdatum.ToString & "', " _
                & "'" & AuftragsPositionen(pos).Aktiv.ToString & "', " _
                & "'" & AktuellerAuftrag(1).Art.ToString & "', " _
                & "'" & AuftragsPositionen(pos).GarantieInMonaten.ToString & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).EAN) & "', " _
                & "'" & AuftragsPositionen(pos).Gewicht.ToString & "', " _
                & "'" & STZENTF(AuftragsPositionen(pos).Warengruppe) & "');"
                cmd = New OleDbCommand(SQL, Con)
                cmd.ExecuteNonQuery()
                cmd.Dispose()
            End If
        Next
        ' Marking the order as no longer new makes the next save of the same order delete these
        ' rows first instead of inserting duplicates.
        AuftragIstNeu = False
        cmd.Dispose()
        Con.Close()
        Con.Dispose()
        cmd.Dispose()
        ' Stopwatch.Start resumes accumulated time, so Reset below is what makes each call start
        ' counting from zero. Saves taking more than 3000 ms are written to ErrorLog with their
        ' duration. For example, 4200 elapsed ms logs "…3 Sekunden:4200 ms".
        stpw.Stop()
        If stpw.ElapsedMilliseconds > 3000 Then
            ErrorLog("Dauer Auftrag speichern wenn länger als 3 Sekunden:" & stpw.ElapsedMilliseconds.ToString & " ms")
        End If
        stpw.Reset() 'Zeitmesser
    End Sub
    ''' <summary>
    ''' Builds a document number from the nummernkreise row in Global_DB.erp2 whose bezeichnung
    ''' matches, as Prefix &amp; Nummer &amp; Suffix. The returned number is the value read before
    ''' any increment. Example: nummer 1005, prefix "P", suffix "S" returns "P1005S"; with
    ''' ErhoeheNummer True the stored counter becomes 1006, so the next call returns "P1006S".
    ''' Without ErhoeheNummer, repeated calls return the same number. If no row matches, the result
    ''' is "0" with empty prefix and suffix.
    ''' </summary>
    Public Function GetNextBelegnummer(ByVal BelegBezeichnung As String, Optional ByVal ErhoeheNummer As Boolean = False) As String
        ' Proforma invoices draw from the same counter as "Auftragsbestätigung", so both document
        ' types share one number sequence.
        If BelegBezeichnung = "Proforma-Rechnung" Then BelegBezeichnung = "Auftragsbestätigung"
        Dim NewID As Long = 0
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim cmd As New OleDbCommand
        Dim theReader As OleDbDataReader
        Dim Nummer As Long = 0
        Dim Prefix As String = ""
        Dim Suffix As String = ""
        Dim SQL As String
        cmd.Connection = Con
        Con.Open()
        ' The command reuses the connection assigned above; the single "?" is bound positionally
        ' to the bezeichnung value.
        cmd.CommandText = "SELECT * From nummernkreise WHERE bezeichnung=?"
        cmd.Parameters.AddWithValue("@bezeichnung", If(BelegBezeichnung, ""))
        theReader = cmd.ExecuteReader
        ' Only the first matching row is read. If nothing matches, Nummer, Prefix and Suffix keep
        ' their initial values.
        If theReader.Read Then
            Nummer = theReader("nummer")
            Prefix = theReader("prefix").ToString
            Suffix = theReader("suffix").ToString
        End If
        ' The reader must be closed before another command runs on the same connection, which the
        ' UPDATE below needs.
        theReader.Close()
        ' The increment runs after the read, so the caller receives the current number and the
        ' stored counter moves on for the next request.
        If ErhoeheNummer = True Then
            SQL = "UPDATE nummernkreise SET nummer = (nummer + 1) WHERE bezeichnung=?"
            cmd = New OleDbCommand(SQL, Con)
            cmd.Parameters.AddWithValue("@bezeichnung", If(BelegBezeichnung, ""))
            cmd.ExecuteNonQuery()
        End If
        Con.Close()
        ' Disposes whichever command cmd refers to last: the UPDATE command when the number was
        ' increased, otherwise the SELECT command.
        cmd.Dispose()
        GetNextBelegnummer = Prefix & Nummer.ToString & Suffix
    End Function

End Module
