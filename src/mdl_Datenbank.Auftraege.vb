' Reads orders and their line items from a password-protected Jet database in the data folder into
' shared module arrays, and checks whether the next invoice number in the number-range settings is
' already used by an order. LadeAuftragUndPositionen resets AktuellerAuftrag and
' AuftragsPositionen and fills them. LadeNurPositionenFuerZusammenfuehren appends another order's
' items behind the filled slots without resetting, so it relies on AuftragsPositionen already
' being sized and cleared by the full loader. LadeNurPositionenfuerVorschau fills separate preview
' arrays and MaxPosInVorschau. Each loader retries opening its connection up to ten times, half a
' second apart, and skips all reads when it gives up.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Module mdl_Datenbank

    ''' <summary>
    ''' Returns the number of order rows with this order number, not a Boolean, so callers test for
    ''' a count of 1 or more. A Nothing argument is queried as an empty string.
    ''' </summary>
    Public Function DieRechnungExistiertBereits(ByVal Auftragsnummer As String) As Long

        Dim datenbank As OleDbConnection
        Dim Befehl As OleDbCommand

        ' Mode=Read opens the orders file read-only, since this method only counts.
        datenbank = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        datenbank.Open()

        Dim SQL As String 'SQL-Abfrage

        SQL = "SELECT COUNT(auftragsnummer) FROM auftrag WHERE auftragsnummer=?"

        'Anwort in ID schreiben

        Befehl = New OleDbCommand(SQL, datenbank)
        ' OleDb binds "?" placeholders by position, not by name, so the order of AddWithValue
        ' calls must match the placeholders.
        Befehl.Parameters.AddWithValue("?", If(Auftragsnummer, ""))
        Dim ID As Long
        ' ExecuteScalar returns the count as Object, and Option Strict Off lets it convert to Long
        ' implicitly. COUNT over no matching rows yields 0.
        ID = Befehl.ExecuteScalar()

        datenbank.Close()
        Befehl.Dispose()
        datenbank.Dispose()

        Return ID

    End Function

    ''' <summary>
    ''' Reads the invoice row of the number-range settings, rebuilds the next invoice number from
    ''' prefix, counter and suffix, and returns True after showing an error dialog if an order with
    ''' that number already exists.
    ''' </summary>
    Public Function ExistierenNummernKreisUeberlappungen() As Boolean


        Dim Datenbank As OleDbConnection
        Dim Befehl As OleDbCommand
        Dim NK_Dreader As OleDbDataReader
        Dim Vergleichsnummer As Long = 0
        Dim Prefix As String = ""
        Dim Suffix As String = ""

        Datenbank = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Befehl = New OleDbCommand()

        Befehl.Connection = Datenbank
        Datenbank.Open()

        ' Only the row whose bezeichnung is exactly 'Rechnung' is wanted, and only its first match
        ' is read.
        Befehl.CommandText = "SELECT * From nummernkreise WHERE bezeichnung='Rechnung'"

        NK_Dreader = Befehl.ExecuteReader

        ' If the row is missing, the counter stays 0 and prefix and suffix stay empty, so the
        ' check below looks for the number "0".
        If NK_Dreader.Read Then
            Vergleichsnummer = NK_Dreader("nummer") 'Rechnungsnummerstand als Vergleichsnummer nehmen
            Prefix = NK_Dreader("prefix").ToString
            Suffix = NK_Dreader("suffix").ToString
        End If

        ' The reader and connection are closed before DieRechnungExistiertBereits opens its own
        ' connection to the orders file.
        NK_Dreader.Close()

        Datenbank.Close()
        Befehl.Dispose()

        ' The setting holds the next invoice number to issue; with prefix "RE-", nummer 1005 and
        ' an empty suffix this checks "RE-1005". A count of 1 or more raises the warning and
        ' returns True.
        If DieRechnungExistiertBereits(Prefix & Vergleichsnummer.ToString & Suffix) >= 1 Then
            ' The dialog is modal, so the True result reaches the caller only after the user
            ' confirms it.
            MessageBox.Show("Achtung!!!" & vbNewLine & vbNewLine & "Belegnummernkreise sind überlappend. Überprüfen Sie die Nummernkreise bevor Sie neue Aufträge erstellen!" & vbNewLine & vbNewLine & "Die nächste Belegnummer in den Nummernkreiseinstellungen mus um 1 höher sein als die zuletzt verwendete Belegnummer. Beleg '" & Prefix & Vergleichsnummer.ToString & Suffix & "' wurde bereits erstellt und darf daher nicht in der Einstellung verwendet werden, da sonst diese Belegnummer doppelt vergeben wird!", "Nummernkreise überlappend!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Loads one order into AktuellerAuftrag(1) and its items, sorted by dbPosition, into
    ''' AuftragsPositionen from index 1, then marks the loaded order as not new.
    ''' </summary>
    Public Sub LadeAuftragUndPositionen(ByVal TempAuftragsNummer As String)

        Dim Datenbank As OleDbConnection
        Dim Befehl As OleDbCommand
        Dim DR As OleDbDataReader
        Dim LadeZaehler As Integer = 0

        Datenbank = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Befehl = New OleDbCommand()

        Befehl.Connection = Datenbank

        ' Bound 1 gives slots 0 and 1; only slot 1 is used. The ReDim also discards the previously
        ' loaded order.
        ReDim AktuellerAuftrag(1)

        ' Resets every slot to defaults, so unused slots have an empty Artikelnummer, which the
        ' merge loader uses to find its append point.
        ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)

VerbindungOeffnen:

        Try

            ' A failed open is retried: close, show a debug box, wait 0.5 seconds, log, count. The
            ' tenth failure reaches 10 and jumps to cleanup, leaving the arrays freshly emptied
            ' and AuftragIstNeu unchanged.
            Datenbank.Open()

        Catch

            Datenbank.Close()
            MsgBox("Debug: Datenbank beschäftigt")
            Warte(0.5)
            ErrorLog("Warteschleife LadeAuftragUndPositionen " & TempAuftragsNummer)
            LadeZaehler += 1
            If LadeZaehler < 10 Then
                GoTo VerbindungOeffnen
            Else
                GoTo FehlerSprungmarke
            End If

        End Try

        ' The parameter added here stays in the command's collection and is reused by the item
        ' query below, which has the same single placeholder.
        Befehl.CommandText = "SELECT * FROM Auftrag WHERE auftragsnummer=?"
        Befehl.Parameters.AddWithValue("?", If(TempAuftragsNummer, ""))

        DR = Befehl.ExecuteReader

        ' If no order matches, slot 1 keeps its default values but the item query still runs.
        If DR.Read Then
            AktuellerAuftrag(1).Auftragsnummer = DR("auftragsnummer").ToString
            ' Columns assigned without ToString are converted implicitly and need a non-null
            ' value; the ToString columns turn a database null into an empty string.
            AktuellerAuftrag(1).Art = DR("art")
            AktuellerAuftrag(1).Bearbeiter = DR("bearbeiter").ToString
            AktuellerAuftrag(1).Auftragsdatum = DR("auftragsdatum")
            AktuellerAuftrag(1).Zahldatum = DR("zahldatum")
            AktuellerAuftrag(1).Faelligkeitsdatum = DR("faelligkeitsdatum")
            AktuellerAuftrag(1).Mahndatum1 = DR("mahndatum1")
            AktuellerAuftrag(1).Mahndatum2 = DR("mahndatum2")
            AktuellerAuftrag(1).Mahndatum3 = DR("mahndatum3")
            AktuellerAuftrag(1).Lieferdatum = DR("lieferdatum")
            AktuellerAuftrag(1).Gedruckt = DR("gedruckt")
            AktuellerAuftrag(1).Geemailt = DR("geemailt")
            AktuellerAuftrag(1).Mahnstatus = DR("mahnstatus")
            AktuellerAuftrag(1).Bruttobetrag = DR("bruttobetrag")
            AktuellerAuftrag(1).Nettobetrag = DR("nettobetrag")
            AktuellerAuftrag(1).Erloes = DR("erloes")
            AktuellerAuftrag(1).Abschlag = DR("abschlag")
            AktuellerAuftrag(1).Rabatt = DR("rabatt")
            AktuellerAuftrag(1).Bestellreferenz = DR("bestellreferenz").ToString
            AktuellerAuftrag(1).Footer = DR("footer").ToString
            AktuellerAuftrag(1).Freifeld1 = DR("freifeld1").ToString
            AktuellerAuftrag(1).Zahlungsbedingungen = DR("zahlungsbedingungen").ToString
            AktuellerAuftrag(1).Lieferart = DR("lieferart").ToString
            AktuellerAuftrag(1).Zahlart = DR("zahlart").ToString
            AktuellerAuftrag(1).Kundennummer = DR("kundennummer").ToString
            AktuellerAuftrag(1).Anrede = DR("Anrede").ToString
            AktuellerAuftrag(1).Vorname = DR("vorname").ToString
            AktuellerAuftrag(1).Nachname = DR("nachname").ToString
            AktuellerAuftrag(1).Firma = DR("firma").ToString
            AktuellerAuftrag(1).Zusatz = DR("zusatz").ToString
            AktuellerAuftrag(1).Ansprechpartner = DR("ansprechpartner").ToString
            AktuellerAuftrag(1).Strasse = DR("strasse").ToString
            AktuellerAuftrag(1).PostLeitZahl = DR("postleitzahl").ToString
            AktuellerAuftrag(1).Ort = DR("ort").ToString
            AktuellerAuftrag(1).Land = DR("land").ToString
            AktuellerAuftrag(1).Liefervorname = DR("Liefervorname").ToString
            AktuellerAuftrag(1).Liefernachname = DR("Liefernachname").ToString
            AktuellerAuftrag(1).Lieferfirma = DR("Lieferfirma").ToString
            AktuellerAuftrag(1).Lieferansprechpartner = DR("Lieferansprechpartner").ToString
            AktuellerAuftrag(1).Lieferzusatz = DR("Lieferzusatz").ToString
            AktuellerAuftrag(1).Lieferstrasse = DR("Lieferstrasse").ToString
            AktuellerAuftrag(1).Lieferpostleitzahl = DR("Lieferpostleitzahl").ToString
            AktuellerAuftrag(1).Lieferort = DR("Lieferort").ToString
            AktuellerAuftrag(1).Lieferland = DR("Lieferland").ToString
            AktuellerAuftrag(1).UId = DR("uid").ToString
            AktuellerAuftrag(1).steuerbar = DR("steuerbar")
            AktuellerAuftrag(1).aktiv = DR("aktiv")
            AktuellerAuftrag(1).Beleghistory = DR("beleghistory").ToString
            AktuellerAuftrag(1).Preisgruppe = DR("preisgruppe")
            AktuellerAuftrag(1).Kundenrabatt = DR("kundenrabatt")
            AktuellerAuftrag(1).Email = DR("email").ToString
            AktuellerAuftrag(1).Telefon = DR("telefon").ToString
            AktuellerAuftrag(1).IGText = DR("IGText").ToString

        End If

        DR.Close()

        ' Same command object, so the order number parameter bound above applies here too.
        Befehl.CommandText = "SELECT * From artikel WHERE auftragsnummer=? ORDER by dbPosition"

        DR = Befehl.ExecuteReader

        ' Items start at index 1; slot 0 stays unused.
        Dim PositionsZaehler As Integer = 1


        ' One slot per row; at most MaxAuftragsPosAnzeige rows fit in the array.
        While DR.Read

            AuftragsPositionen(PositionsZaehler).Auftragsnummer = DR("auftragsnummer").ToString
            AuftragsPositionen(PositionsZaehler).dbPosition = DR("dbPosition")

            AuftragsPositionen(PositionsZaehler).Menge = DR("Menge")
            AuftragsPositionen(PositionsZaehler).Einheit = DR("Einheit").ToString
            AuftragsPositionen(PositionsZaehler).Preis = DR("Preis")
            AuftragsPositionen(PositionsZaehler).Normalpreis = DR("Normalpreis")
            AuftragsPositionen(PositionsZaehler).Einkaufspreis = DR("Einkaufspreis")
            AuftragsPositionen(PositionsZaehler).Steuer = DR("Steuer")
            AuftragsPositionen(PositionsZaehler).Art = DR("Art")
            AuftragsPositionen(PositionsZaehler).Artikelnummer = DR("Artikelnummer").ToString
            AuftragsPositionen(PositionsZaehler).Artikelbezeichnung = DR("Artikelbezeichnung").ToString
            AuftragsPositionen(PositionsZaehler).Artikeltext = DR("Artikeltext").ToString
            AuftragsPositionen(PositionsZaehler).Seriennummer = DR("Seriennummer").ToString
            AuftragsPositionen(PositionsZaehler).Warengruppe = DR("Warengruppe").ToString
            AuftragsPositionen(PositionsZaehler).Aktiv = DR("Aktiv")

            ' These three columns may be null; in that case the slot keeps the default from the
            ' ReDim.
            If IsDBNull(DR("GarantieInMonaten")) = False Then
                AuftragsPositionen(PositionsZaehler).GarantieInMonaten = DR("GarantieInMonaten")
            End If

            If IsDBNull(DR("EAN")) = False Then
                AuftragsPositionen(PositionsZaehler).EAN = DR("EAN").ToString
            End If

            If IsDBNull(DR("Gewicht")) = False Then
                AuftragsPositionen(PositionsZaehler).Gewicht = DR("Gewicht")
            End If

            PositionsZaehler += 1

        End While

        ' Reached only after both reads, so a failed connection does not change this flag.
        AuftragIstNeu = False

        DR.Close()

' Cleanup target for both the normal path and the retry limit; the connection is closed either
' way.
FehlerSprungmarke:

        Datenbank.Close()
        Befehl.Dispose()

    End Sub

    'Lädt nur die Positionen filtert sie auf die Artikelnummer und Auftragsnummer um sie dann hinter die 1 bis x-position setzen zu können
    Public Sub LadeNurPositionenFuerZusammenfuehren(ByVal TempAuftragsNummer As String)

        ' Unlike the full loader, this one does not ReDim anything, so existing slots must survive
        ' the call.
        Dim Datenbank As OleDbConnection
        Dim Befehl As OleDbCommand
        Dim DR As OleDbDataReader
        Dim LadeZaehler As Integer = 0

        Datenbank = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Befehl = New OleDbCommand()

        Befehl.Connection = Datenbank

VerbindungOeffnen:

        Try

            Datenbank.Open()

        Catch

            Datenbank.Close()
            ' This loader shows the debug box on each failed attempt but writes no log entry.
            MsgBox("Debug: Datenbank beschäftigt")
            Warte(0.5)
            LadeZaehler += 1
            If LadeZaehler < 10 Then
                GoTo VerbindungOeffnen
            Else
                GoTo FehlerSprungmarke
            End If

        End Try

        ' Loads every item row of the other order, in stored order, to append after the current
        ' items.
        Befehl.CommandText = "SELECT * From artikel WHERE auftragsnummer=? ORDER by dbPosition"
        Befehl.Parameters.AddWithValue("?", If(TempAuftragsNummer, ""))

        DR = Befehl.ExecuteReader

        Dim PositionsZaehler As Integer = MaxAuftragsPosAnzeige + 1

        ' The array is not reset, because merged rows are appended after the positions already
        ' loaded. The first slot with an empty article number is the append point. If every slot
        ' is filled, the counter points past the last slot.
        For i As Integer = 1 To MaxAuftragsPosAnzeige
            If AuftragsPositionen(i).Artikelnummer = "" Then
                PositionsZaehler = i
                Exit For
            End If
        Next

        While DR.Read

            AuftragsPositionen(PositionsZaehler).Auftragsnummer = DR("auftragsnummer").ToString
            ' The stored dbPosition is replaced by the slot index, so merged rows continue the
            ' numbering. Example: with three current items, slot 4 is the first empty one and the
            ' merged rows get dbPosition 4, 5, and so on.
            AuftragsPositionen(PositionsZaehler).dbPosition = PositionsZaehler

            AuftragsPositionen(PositionsZaehler).Menge = DR("Menge")
            AuftragsPositionen(PositionsZaehler).Einheit = DR("Einheit").ToString
            AuftragsPositionen(PositionsZaehler).Preis = DR("Preis")
            AuftragsPositionen(PositionsZaehler).Normalpreis = DR("Normalpreis")
            AuftragsPositionen(PositionsZaehler).Einkaufspreis = DR("Einkaufspreis")
            AuftragsPositionen(PositionsZaehler).Steuer = DR("Steuer")
            AuftragsPositionen(PositionsZaehler).Art = DR("Art")
            AuftragsPositionen(PositionsZaehler).Artikelnummer = DR("Artikelnummer").ToString
            AuftragsPositionen(PositionsZaehler).Artikelbezeichnung = DR("Artikelbezeichnung").ToString
            AuftragsPositionen(PositionsZaehler).Artikeltext = DR("Artikeltext").ToString
            AuftragsPositionen(PositionsZaehler).Seriennummer = DR("Seriennummer").ToString
            AuftragsPositionen(PositionsZaehler).Warengruppe = DR("Warengruppe").ToString
            AuftragsPositionen(PositionsZaehler).Aktiv = DR("Aktiv")

            If IsDBNull(DR("GarantieInMonaten")) = False Then
                AuftragsPositionen(PositionsZaehler).GarantieInMonaten = DR("GarantieInMonaten")
            End If

            If IsDBNull(DR("EAN")) = False Then
                AuftragsPositionen(PositionsZaehler).EAN = DR("EAN").ToString
            End If

            If IsDBNull(DR("Gewicht")) = False Then
                AuftragsPositionen(PositionsZaehler).Gewicht = DR("Gewicht")
            End If

            PositionsZaehler += 1

        End While

        ' Positions filled here keep their slots; AktuellerAuftrag and AuftragIstNeu are not
        ' touched.
        DR.Close()

FehlerSprungmarke:

        Datenbank.Close()
        Befehl.Dispose()

    End Sub

    'Lädt die Positionen ohne Artikeltext für das Anzeigefenster in RE_Vorschau
    Public Sub LadeNurPositionenfuerVorschau(ByVal TempAuftragsNummer As String)

        Dim Datenbank As OleDbConnection
        Dim Befehl As OleDbCommand
        Dim DR As OleDbDataReader
        Dim LadeZaehler As Integer = 0

        Datenbank = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & ";Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Befehl = New OleDbCommand()

        Befehl.Connection = Datenbank

        ' The preview header array is reset here but not filled by this method.
        ReDim AktuellerAuftragVorschau(1)


VerbindungOeffnen:

        Try

            Datenbank.Open()

        Catch

            Datenbank.Close()
            ' Failed attempts are only logged, without a message box, so the preview retries
            ' silently.
            ErrorLog("Schleife LadeNurPositionenfuerVorschau " & TempAuftragsNummer)
            Warte(0.5)
            LadeZaehler += 1

            If LadeZaehler < 10 Then
                GoTo VerbindungOeffnen
            Else
                GoTo FehlerSprungmarke
            End If

        End Try

        ' Only the columns read below are selected, so reading any other column from this reader
        ' would fail.
        Befehl.CommandText = "SELECT dbPosition, Menge, Einheit, Preis, Artikelnummer, Artikelbezeichnung, Seriennummer, Warengruppe From artikel WHERE auftragsnummer=? ORDER by dbPosition"
        Befehl.Parameters.AddWithValue("?", If(TempAuftragsNummer, ""))

        DR = Befehl.ExecuteReader

        ' The preview array is reset only after the open succeeded, so when the retry limit is hit
        ' the previous preview data and MaxPosInVorschau remain.
        ReDim AuftragsPositionenVorschau(MaxAuftragsPosAnzeige)
        Dim PositionsZaehler As Integer = 1

        While DR.Read

            AuftragsPositionenVorschau(PositionsZaehler).dbPosition = DR("dbPosition")

            AuftragsPositionenVorschau(PositionsZaehler).Menge = DR("Menge")
            AuftragsPositionenVorschau(PositionsZaehler).Einheit = DR("Einheit").ToString
            AuftragsPositionenVorschau(PositionsZaehler).Preis = DR("Preis")

            AuftragsPositionenVorschau(PositionsZaehler).Artikelnummer = DR("Artikelnummer").ToString
            AuftragsPositionenVorschau(PositionsZaehler).Artikelbezeichnung = DR("Artikelbezeichnung").ToString

            AuftragsPositionenVorschau(PositionsZaehler).Seriennummer = DR("Seriennummer").ToString
            AuftragsPositionenVorschau(PositionsZaehler).Warengruppe = DR("Warengruppe").ToString

            PositionsZaehler += 1

        End While

        DR.Close()

        ' The counter ends one past the last filled slot: four rows leave it at 5, giving
        ' MaxPosInVorschau 4; no rows give 0.
        MaxPosInVorschau = PositionsZaehler - 1

FehlerSprungmarke:

        Datenbank.Close()
        Befehl.Dispose()

    End Sub


End Module
