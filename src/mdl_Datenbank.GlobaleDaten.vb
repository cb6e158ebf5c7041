' Reads and writes the program's Jet databases (orders, customers, articles and global settings),
' each kept in an encrypted .erp2 file in TelreNo_DatenOrdner and opened with DatenbankPasswort.
' Every method opens its own OleDbConnection, runs its statements and closes it again, so no
' connection is shared between calls. Loaders copy rows into module-level arrays that are filled
' from index 1, and the matching counters (MaxPosInVorschau, MaxSchnelltastenGeladen,
' Lieferantenzaehler) tell callers how many slots are valid. The save methods for employees and
' payment terms empty their table and rewrite it from the arrays that LadeGlobaleDaten fills.
Imports System.Data.OleDb
Imports System.IO

Partial Module mdl_Datenbank

#Region "Positionen laden"
    ''' <summary>
    ''' Fills AuftragsPositionenKundenVorschau with all positions of one order and sets
    ''' MaxPosInVorschau to their count, showing a wait cursor while it runs.
    ''' </summary>
    Public Sub LadeAuftragsPositionenFuerVorschau(Auftragsnummer As String)
        frm_Hauptform.Cursor = Cursors.WaitCursor
        ' Reset first, so callers see zero positions if the query throws before the count is set.
        MaxPosInVorschau = 0
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim myCommand As New OleDbCommand
        myCommand.Connection = myDB
        myDB.Open()
        ' ReDim discards the previous preview; indices 0 to 3000 exist and slot 0 is left unused.
        ReDim AuftragsPositionenKundenVorschau(3000)
        Dim myReader As OleDbDataReader = Nothing
        Dim i As Integer = 1
        Try
        myCommand.CommandText = "SELECT * FROM Artikel WHERE auftragsnummer =?"
        ' A Nothing order number becomes an empty string, so it only matches rows whose
        ' auftragsnummer is an empty string.
        myCommand.Parameters.AddWithValue("?", If(Auftragsnummer, ""))
        myReader = myCommand.ExecuteReader()
        While myReader.Read
            AuftragsPositionenKundenVorschau(i).Auftragsnummer = myReader("auftragsnummer").ToString

            ' Numeric columns are assigned directly, so they must not be NULL; the text columns go
            ' through ToString, which turns DBNull into an empty string.
            AuftragsPositionenKundenVorschau(i).dbPosition = myReader("dbPosition")
            AuftragsPositionenKundenVorschau(i).Menge = myReader("Menge")

            AuftragsPositionenKundenVorschau(i).Einheit = myReader("Einheit").ToString

            AuftragsPositionenKundenVorschau(i).Preis = myReader("Preis")
            AuftragsPositionenKundenVorschau(i).Normalpreis = myReader("Normalpreis")
            AuftragsPositionenKundenVorschau(i).Artikelnummer = myReader("Artikelnummer").ToString
            AuftragsPositionenKundenVorschau(i).Artikelbezeichnung = myReader("Artikelbezeichnung").ToString
            AuftragsPositionenKundenVorschau(i).Seriennummer = myReader("Seriennummer").ToString
            AuftragsPositionenKundenVorschau(i).Warengruppe = myReader("Warengruppe").ToString

            i = i + 1
        End While
        myReader.Close()
        ' i starts at 1 and is incremented after each row, so three rows leave i at 4 and
        ' MaxPosInVorschau at 3.
        MaxPosInVorschau = i - 1
        Finally
        If myReader IsNot Nothing Then myReader.Close()
        myDB.Close()
        myCommand.Dispose()

        ' Restoring the cursor in Finally keeps the main form from staying busy after a failed
        ' query.
        frm_Hauptform.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Kunden löschen"
    ''' <summary>
    ''' Deletes every customer row with this Kundennummer; DELETE * is the Jet form of DELETE.
    ''' </summary>
    Public Sub LoescheKundenAusDerDatenbank(Kundennummer As String)
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort)
        myDB.Open()
        Dim SQLString As String = "DELETE * FROM Kunden WHERE Kundennummer=?;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        ' As in the other deletes, Nothing is turned into an empty string rather than passed as a
        ' null parameter.
        CMD.Parameters.AddWithValue("?", If(Kundennummer, ""))
        CMD.ExecuteNonQuery()
        myDB.Close()
        CMD.Dispose()
    End Sub
#End Region

#Region "Artikel löschen"
    ''' <summary>
    ''' Deletes every article row with the given article number from the article database.
    ''' </summary>
    Public Sub LoescheArtikelAusDerDatenbank(Artikelnummer As String)
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort)
        myDB.Open()
        Dim SQLString As String = "DELETE * FROM Artikel WHERE artikelnummer=?;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        CMD.Parameters.AddWithValue("?", If(Artikelnummer, ""))
        CMD.ExecuteNonQuery()
        myDB.Close()
        CMD.Dispose()
    End Sub
#End Region

#Region "Artikeldaten löschen"
    ''' <summary>
    ''' Empties the Artikel table completely; there is no filter and no confirmation.
    ''' </summary>
    Public Sub LoescheAlleArtikelAusDerDatenbank()
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort)
        myDB.Open()
        Dim SQLString As String = "DELETE * FROM Artikel;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        CMD.ExecuteNonQuery()
        myDB.Close()
        CMD.Dispose()
    End Sub
#End Region

#Region "Alle Kunden aus Datenbank löschen"
    ''' <summary>
    ''' Empties the Kunden table completely, which also removes the rows LadeLieferanten reads as
    ''' suppliers.
    ''' </summary>
    Public Sub LoescheAlleKundenAusDerDatenbank()
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort)
        myDB.Open()
        Dim SQLString As String = "DELETE * FROM Kunden;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        CMD.ExecuteNonQuery()
        myDB.Close()
        CMD.Dispose()
    End Sub
#End Region

#Region "Globale Daten speichern"
    ''' <summary>
    ''' Replaces the globaldaten table with slots 1 to 100 of Mitarbeiter, the same slots
    ''' LadeGlobaleDaten fills, so the table afterwards holds exactly the employees currently in
    ''' memory.
    ''' </summary>
    Public Sub SpeichereMitarbeiter()
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myDB.Open()
        Dim SQLString As String = "DELETE * FROM globaldaten;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        CMD.ExecuteNonQuery()
        CMD.Dispose()

        For i = 1 To 100
            ' In VB a Nothing string equals "", so both empty and never-set slots are skipped.
            If Not Mitarbeiter(i).Name = "" Then
                SQLString = "INSERT INTO globaldaten (Mitarbeiter,Rechte,Code) values (?, ?, ?);"
                CMD = New OleDbCommand(SQLString, myDB)
                CMD.Parameters.AddWithValue("?", Mitarbeiter(i).Name)
                ' Rechte is stored as text and converted back to a number when LadeGlobaleDaten
                ' reads it.
                CMD.Parameters.AddWithValue("?", Mitarbeiter(i).Rechte.ToString)
                CMD.Parameters.AddWithValue("?", If(Mitarbeiter(i).Code, ""))
                CMD.ExecuteNonQuery()
                CMD.Dispose()
            End If
        Next

        myDB.Close()
        CMD.Dispose()
    End Sub

    ''' <summary>
    ''' Replaces the Zahlungsbedingungen table with the named entries from slots 1 to 100 of the
    ''' array; slots without a Bezeichnung are dropped.
    ''' </summary>
    Public Sub SpeichereZahlungsbedingungen()
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")

        myDB.Open()
        Dim SQLString As String = "DELETE * FROM Zahlungsbedingungen;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        CMD.ExecuteNonQuery()
        CMD.Dispose()

        For i = 1 To 100

            If Not Zahlungsbedingungen(i).Bezeichnung = "" Then
                SQLString = "INSERT INTO Zahlungsbedingungen (Bezeichnung,langtext) values (?, ?);"
                CMD = New OleDbCommand(SQLString, myDB)
                CMD.Parameters.AddWithValue("?", Zahlungsbedingungen(i).Bezeichnung)
                CMD.Parameters.AddWithValue("?", If(Zahlungsbedingungen(i).Text, ""))
                CMD.ExecuteNonQuery()
                CMD.Dispose()
            End If
        Next
        myDB.Close()

    End Sub
#End Region

#Region "Globale Daten laden"
    ''' <summary>
    ''' Loads employees, surcharges, number ranges, text blocks and payment terms into their arrays
    ''' over one read-only connection, adding defaults where the data is missing; it must run before
    ''' the save methods, which write these arrays back.
    ''' </summary>
    Public Sub LadeGlobaleDaten()

        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim myCommand As New OleDbCommand
        myDB.Open()
        myCommand.Connection = myDB
        ' ReDim clears any previously loaded employees, so every slot not filled below has an
        ' empty name.
        ReDim Mitarbeiter(100)

        'Mitarbeiter und Passwörter
        myCommand.CommandText = "SELECT * FROM globaldaten ORDER BY Rechte"

        Dim reader As OleDbDataReader
        reader = myCommand.ExecuteReader()
        Dim i = 1

        ' Fills at most slots 1 to 100, the same slots SpeichereMitarbeiter writes.
        While reader.Read And i < 101
            ' Doubled single quotes are turned back into one quote.
            If Not IsDBNull(reader("Mitarbeiter")) Then Mitarbeiter(i).Name = Replace(reader("Mitarbeiter").ToString, "''", "'")
            If Not IsDBNull(reader("Rechte")) Then Mitarbeiter(i).Rechte = reader("Rechte")
            If Not IsDBNull(reader("code")) Then Mitarbeiter(i).Code = Replace(reader("code").ToString, "''", "'")
            i = i + 1
        End While
        reader.Close()

        ' An empty first slot means the table had no usable rows, so three default users with
        ' codes 100, 111 and 222 are created in memory only; they reach the database only when
        ' SpeichereMitarbeiter runs.
        If Mitarbeiter(1).Name = "" Then
            Mitarbeiter(1).Name = "Chef (100)"
            Mitarbeiter(1).Code = "100"
            Mitarbeiter(1).Rechte = 1
            Mitarbeiter(2).Name = "Mitarbeiter 1 (111)"
            Mitarbeiter(2).Code = "111"
            Mitarbeiter(2).Rechte = 2
            Mitarbeiter(3).Name = "Mitarbeiter 2 (222)"
            Mitarbeiter(3).Code = "222"
            Mitarbeiter(3).Rechte = 2
        End If

        ' Only the labels for rights 1 and 2 are set here, although rights value 3 is also treated
        ' as a manager below.
        BenutzerRechte(1) = "Manager"
        BenutzerRechte(2) = "Sales Assistent"

        ' Wenn es keinen Manager oder Administrator gibt erstelle einen
        Dim ManagerEnthalten As Boolean = False
        For j As Integer = 1 To 100
            ' Rights 1 or 3 count as manager; if none of the 100 slots has either, the first
            ' employee is given rights 3 so the program is never left without one.
            If Mitarbeiter(j).Rechte = 1 Or Mitarbeiter(j).Rechte = 3 Then
                ManagerEnthalten = True
                Exit For
            End If
        Next
        If Not ManagerEnthalten Then Mitarbeiter(1).Rechte = 3

        ' Nebenleistungen

        ReDim Nebenleistungen(100)
        ' Tracks whether the automatic shipping price entry is already in the table.
        Dim Versandberechnung As Boolean = False
        myCommand.CommandText = "SELECT * FROM nebenleistungen ORDER BY bisgewicht"
        reader = myCommand.ExecuteReader()
        i = 1
        ' VB And does not short-circuit, so Read is called even once i reaches 100; at most slots
        ' 1 to 99 are filled.
        While reader.Read And i < 100
            Nebenleistungen(i).Bezeichnung = reader("bezeichnung").ToString
            If Nebenleistungen(i).Bezeichnung = "Automatische Versandpreisberechnung" Then Versandberechnung = True
            ' steuer, preis and flag are assigned without a DBNull check and must hold values;
            ' bisgewicht and land may be NULL and keep their defaults.
            Nebenleistungen(i).Steuer = reader("steuer")
            Nebenleistungen(i).Kuerzel = reader("kuerzel").ToString
            Nebenleistungen(i).Preis = reader("preis")
            Nebenleistungen(i).Flag = reader("flag")
            If Not IsDBNull(reader("bisgewicht")) Then Nebenleistungen(i).BisGewicht = reader("bisgewicht")
            If Not IsDBNull(reader("land")) Then Nebenleistungen(i).Land = reader("land").ToString
            i = i + 1
        End While
        reader.Close()
        ' The missing entry is added in the first free slot: with five rows loaded, i is 6 and the
        ' entry goes into slot 6. Because at most 99 rows are read, i is at most 100 and stays
        ' inside the array.
        If Versandberechnung = False Then
            ' Versandberechnung
            Nebenleistungen(i).Bezeichnung = "Automatische Versandpreisberechnung"
            Nebenleistungen(i).Kuerzel = "AVB"
            Nebenleistungen(i).Preis = 0.0#
            Nebenleistungen(i).Flag = 1
            Nebenleistungen(i).BisGewicht = 0
            Nebenleistungen(i).Land = ""
            Nebenleistungen(i).Steuer = 0

        End If

        ' Nummernkreise
        ReDim Nummernkreise(100)
        ' Number ranges are read in type order into slots 1 to 99; nummer and type must not be
        ' NULL.
        myCommand.CommandText = "SELECT * FROM Nummernkreise ORDER BY type"
        reader = myCommand.ExecuteReader()
        i = 1
        While reader.Read And i < 100
            Nummernkreise(i).Bezeichnung = reader("bezeichnung").ToString
            Nummernkreise(i).Prefix = reader("prefix").ToString
            Nummernkreise(i).Nummer = reader("nummer")
            Nummernkreise(i).Suffix = reader("suffix").ToString
            Nummernkreise(i).Type = reader("type")
            Nummernkreise(i).Kopftext = reader("kopftext").ToString
            Nummernkreise(i).Fusstext = reader("fusstext").ToString

            i = i + 1
        End While
        reader.Close()

        'Textbausteine
        ReDim Textbausteine(100)
        ' Text blocks are read by name into slots 1 to 99, with the langtext column going into
        ' Text.
        myCommand.CommandText = "SELECT * FROM Textbausteine ORDER BY bezeichnung"
        reader = myCommand.ExecuteReader()
        i = 1
        While reader.Read And i < 100
            Textbausteine(i).Bezeichnung = reader("bezeichnung").ToString
            Textbausteine(i).Text = reader("langtext").ToString

            i = i + 1
        End While
        reader.Close()

        ' Zahlungsbedingungen
        ReDim Zahlungsbedingungen(100)
        ' Payment terms are loaded into slots 1 to 99 only, while SpeichereZahlungsbedingungen
        ' writes slots 1 to 100.
        myCommand.CommandText = "SELECT * FROM Zahlungsbedingungen ORDER BY bezeichnung"
        reader = myCommand.ExecuteReader()
        i = 1
        While reader.Read And i < 100
            Zahlungsbedingungen(i).Bezeichnung = Replace(reader("bezeichnung").ToString, "''", "'")
            Zahlungsbedingungen(i).Text = Replace(reader("langtext").ToString, "''", "'")
            i = i + 1
        End While
        reader.Close()
        myDB.Close()
        myCommand.Dispose()

    End Sub
#End Region


#Region "Schnelltasten - Deklaration"
    'Ändert das Flag für die Schnelltaste
    Public Sub ZuSchnellVerkaufHinzufuegen(Artikelnummer As String, FarbFlag As Integer)
        ' Writes FarbFlag into the schnellverkauf column of the given article; a value of 0
        ' removes the article from the quick keys, because LadeSchnellTastenInhalt only selects
        ' non-zero values.
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort)
        myDB.Open()
        ' FarbFlag is an Integer, so its text holds only digits and a sign; Jet converts the
        ' quoted value to the column's type.
        Dim SQLString As String = "UPDATE Artikel SET schnellverkauf='" & FarbFlag.ToString & "' WHERE artikelnummer=?;"
        Dim CMD As New OleDbCommand(SQLString, myDB)
        CMD.Parameters.AddWithValue("?", If(Artikelnummer, ""))
        CMD.ExecuteNonQuery()
        myDB.Close()
        CMD.Dispose()
    End Sub

    ''' <summary>
    ''' Loads up to 100 quick-key articles, grouped by Warengruppe, into SchnellArtikelListe and
    ''' stores their count in MaxSchnelltastenGeladen.
    ''' </summary>
    Public Sub LadeSchnellTastenInhalt()
        ReDim SchnellArtikelListe(100)

        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim myCommand As New OleDbCommand
        myCommand.Connection = myDB
        myDB.Open()
        Dim myReader As OleDbDataReader
        Dim i As Integer = 1

        ' TOP 100 and the i < 101 check both cap the list at slots 1 to 100.
        myCommand.CommandText = "SELECT TOP 100 * FROM Artikel WHERE schnellverkauf <> 0 ORDER BY warengruppe"
        myReader = myCommand.ExecuteReader()
        While myReader.Read And i < 101
            SchnellArtikelListe(i).Artikelnummer = myReader("Artikelnummer").ToString
            SchnellArtikelListe(i).Bezeichnung = myReader("Bezeichnung").ToString
            SchnellArtikelListe(i).Zusatztext = myReader("Zusatztext").ToString
            ' The prices, EK, tax, weight and flag columns are assigned without DBNull checks, so
            ' they must hold values for every quick-key article.
            SchnellArtikelListe(i).VK.Einzelpreis = myReader("vk")
            SchnellArtikelListe(i).VK.Staffelpreis1 = myReader("vk1")
            SchnellArtikelListe(i).VK.Staffelpreis2 = myReader("vk2")
            SchnellArtikelListe(i).VK.staffelpreis3 = myReader("vk3")

            SchnellArtikelListe(i).VK_Preisgruppe1.Einzelpreis = myReader("hek")
            SchnellArtikelListe(i).VK_Preisgruppe1.Staffelpreis1 = myReader("hek1")
            SchnellArtikelListe(i).VK_Preisgruppe1.Staffelpreis2 = myReader("hek2")
            SchnellArtikelListe(i).VK_Preisgruppe1.staffelpreis3 = myReader("hek3")
            SchnellArtikelListe(i).VK_Preisgruppe2.Einzelpreis = myReader("ghek")
            SchnellArtikelListe(i).VK_Preisgruppe2.Staffelpreis1 = myReader("ghek1")
            SchnellArtikelListe(i).VK_Preisgruppe2.Staffelpreis2 = myReader("ghek2")
            SchnellArtikelListe(i).VK_Preisgruppe2.staffelpreis3 = myReader("ghek3")

            SchnellArtikelListe(i).VK_Preisgruppe3.Einzelpreis = myReader("sek")
            SchnellArtikelListe(i).VK_Preisgruppe3.Staffelpreis1 = myReader("sek1")
            SchnellArtikelListe(i).VK_Preisgruppe3.Staffelpreis2 = myReader("sek2")
            SchnellArtikelListe(i).VK_Preisgruppe3.staffelpreis3 = myReader("sek3")

            SchnellArtikelListe(i).EK = myReader("EK")

            SchnellArtikelListe(i).Warengruppe = myReader("Warengruppe").ToString
            SchnellArtikelListe(i).Warengruppe2 = myReader("Warengruppe2").ToString

            SchnellArtikelListe(i).Steuersatz = myReader("Steuersatz")
            SchnellArtikelListe(i).Einheit = myReader("Einheit").ToString
            SchnellArtikelListe(i).Gewicht = myReader("Gewicht")
            SchnellArtikelListe(i).Web = myReader("Web")
            SchnellArtikelListe(i).EAN = myReader("EAN").ToString
            SchnellArtikelListe(i).Stueckliste = myReader("Stueckliste").ToString
            SchnellArtikelListe(i).keinRabatt = myReader("keinRabatt")
            SchnellArtikelListe(i).GarantieMonate = myReader("GarantieMonate")
            SchnellArtikelListe(i).Schnellverkauf = myReader("Schnellverkauf")


            i = i + 1
        End While
        ' i is one past the last filled slot, so 12 articles give 12.
        MaxSchnelltastenGeladen = i - 1
        myReader.Close()
        myDB.Close()
        myCommand.Dispose()


    End Sub

    ''' <summary>
    ''' Compacts a Jet database into a temporary copy next to it, then replaces the original with
    ''' that copy; JRO needs the source file not to be open elsewhere while compacting.
    ''' </summary>
    Public Sub CompactDatabase(ByVal CurrentDatabasePath As String, ByVal DBPasswort As String)
        ' A leftover .tmp from an earlier run is removed first, because CompactDatabase will not
        ' write over an existing file.
        Dim DestinationFileName As String = CurrentDatabasePath & ".tmp"
        If File.Exists(DestinationFileName) Then
            File.Delete(DestinationFileName)
        End If
        Try
            Dim CompactDB As New JRO.JetEngine
            ' The same password is used for source and destination, so the compacted file stays
            ' encrypted with it.
            Dim sCurrent As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CurrentDatabasePath & "; Jet OLEDB:Database Password=" & DBPasswort & ";"
            Dim sDestination As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DestinationFileName & "; Jet OLEDB:Database Password=" & DBPasswort & ";"

            CompactDB.CompactDatabase(sCurrent, sDestination)

            ' Löschen der nicht komprimierten Datei
            System.IO.File.Delete(CurrentDatabasePath)
            ' The compacted file is copied back over the original path, and the temporary file is
            ' removed only if that copy exists.
            System.IO.File.Copy(DestinationFileName, CurrentDatabasePath)

            ' Jetzt das Temporäre Zeugs wieder löschen
            If (System.IO.File.Exists(CurrentDatabasePath)) Then
                System.IO.File.Delete(DestinationFileName)
            End If
        Catch ex As Exception
            ' Any failure in these steps is only reported by a message box; the caller gets no
            ' exception.
            MsgBox("Fehler bei der Komprimierung von " & CurrentDatabasePath)
        End Try
    End Sub

#End Region

#Region "Lieferanten laden"
    ''' <summary>
    ''' Loads up to 1000 suppliers (customers with istlieferant=1) into LieferantenNummern and
    ''' LieferantenNamen from index 1, retrying the connection while the file cannot be opened.
    ''' </summary>
    Public Sub LadeLieferanten()
        Dim myDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")


        Dim myCommand As New OleDbCommand

        myCommand.Connection = myDB
        myCommand.CommandText = "SELECT TOP 1000 * FROM Kunden WHERE istlieferant=1"

        ' i counts failed Open attempts: failures 1 to 9 wait and retry, and the tenth gives up.
        Dim i = 0
        While True
            Try
                myDB.Open()
            Catch
                ' Closing a connection that failed to open does nothing and leaves it ready for
                ' the next attempt.
                myDB.Close()
                Warte(2)

                i = i + 1
                If i < 10 Then
                    Continue While
                Else
                    ' On giving up, the reader is skipped, so Lieferantenzaehler and both arrays
                    ' keep their previous contents.
                    GoTo Ende
                End If
            End Try

            Exit While
        End While

        Dim myReader As OleDbDataReader
        myReader = myCommand.ExecuteReader()
        ' The arrays are not resized here; they must already hold index 1000 when the query
        ' returns that many rows.
        Lieferantenzaehler = 0
        While myReader.Read And Lieferantenzaehler < 1000
            Lieferantenzaehler = Lieferantenzaehler + 1
            LieferantenNummern(Lieferantenzaehler) = myReader("Kundennummer").ToString
            LieferantenNamen(Lieferantenzaehler) = myReader("Firma").ToString
        End While
        myReader.Close()
' Reached both after a normal read and after the retries give up, so the connection and command
' are always released here.
Ende:
        myDB.Close()
        myCommand.Dispose()

    End Sub


#End Region


End Module
