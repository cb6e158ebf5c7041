' Upgrades the schemas of several Jet (.erp2) database files and loads lookup data into
' module-level arrays. Each migration sub opens its own OleDb connection to one file in
' TelreNo_DatenOrdner and runs a fixed list of ALTER, UPDATE and DROP statements in order. A
' column is renamed or retyped by adding a new column, copying the data across, then dropping the
' old one. The loaders fill arrays from index 1 and record how many rows they read, and
' SpeichereNebenLeistungen writes Nebenleistungen back. No statement runs in a transaction, so
' when one fails the exception leaves the sub and the statements before it stay applied.
Imports System.Data.OleDb
Imports System.IO


Partial Module mdl_Datenbank

    Public Sub DatenbankFeldEinfuegenFiscal()
        ' The connection string joins the data folder, the file name, DatenbankPasswort and
        ' SpeedUpString; only the file name changes between the migration subs. The loaders
        ' further down add Mode=Read and leave out SpeedUpString.
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        DatenbankCon.Open()

        ' Barbelegnummer is dropped together with the other columns further down, so its values
        ' are first saved in BarbelegnummerTemp. Jet raises an error if a column already exists,
        ' so running this sub a second time fails here.
        sql = "ALTER TABLE Kommunikation Add Column BarbelegnummerTemp INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' This copy must run before the DROP below. If the order changes, every receipt number is
        ' lost.
        sql = "UPDATE Kommunikation SET BarbelegnummerTemp = Barbelegnummer;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' One statement drops seven columns, including the original Barbelegnummer. The saved
        ' values survive in BarbelegnummerTemp.
        sql = "ALTER TABLE Kommunikation DROP COLUMN belegzusatztext, EFSTA_Register, EFSTA_Sendstring, EFSTA_Warning, EFSTA_Result, EFSTA_Link, Barbelegnummer;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' The column is recreated as INTEGER under its old name and then refilled from the
        ' temporary column. The last step removes that temporary column.
        sql = "ALTER TABLE Kommunikation Add Column Barbelegnummer INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Kommunikation SET Barbelegnummer = BarbelegnummerTemp;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kommunikation DROP COLUMN BarbelegnummerTemp;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        DatenbankCon.Close()
        DatenbankCom.Dispose()
    End Sub
    Public Sub DatenbankFeldEinfuegenAuftrag()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        ' Intern Bereich
        DatenbankCon.Open()

        ' druckvorlage is moved into the new IGText column through a copy and then a drop, with
        ' the same add, copy, drop pattern used for Freifeld3 into Telefon below.
        sql = "ALTER TABLE Auftrag Add Column IGText Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Auftrag SET IGText = druckvorlage;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Auftrag DROP COLUMN druckvorlage;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' This statement changes the artikel table, not Auftrag. Both tables live in
        ' Auftraege_DB.erp2.
        sql = "ALTER TABLE artikel DROP COLUMN lieferdatum;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Auftrag Add Column Telefon Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' The copy has to come before Freifeld3 is dropped, or the phone numbers are lost.
        sql = "UPDATE Auftrag SET Telefon = Freifeld3;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "Alter TABLE Auftrag drop column Freifeld3;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "Alter TABLE Auftrag drop column Freifeld2;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "Alter TABLE Auftrag drop column header;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' From here on, new columns are added to Artikel and Auftrag without any copied data, so
        ' they start as Null in existing rows.
        sql = "ALTER TABLE Artikel ADD COLUMN GarantieInMonaten INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel ADD COLUMN EAN TEXT(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Auftrag ADD COLUMN Anrede TEXT(50);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel ADD COLUMN Gewicht DOUBLE;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel ADD COLUMN Warengruppe Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' erstellt and geaendert are dropped with their data, and nothing copies them anywhere
        ' first.
        sql = "ALTER TABLE Auftrag DROP COLUMN erstellt;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Auftrag DROP COLUMN geaendert;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        DatenbankCon.Close()
    End Sub
    Public Sub DatenbankFeldEinfuegenKunde()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)

        Dim sql As String
        DatenbankCon.Open()

        ' This merge has to run before telefon2, telefax and liefertelefon are dropped further
        ' down. Example: telefon "0123", telefon2 Null, telefax "456" and liefertelefon Null give
        ' "0123  456 ", and trim turns that into "0123  456".
        sql = "UPDATE Kunden SET Telefon = trim(telefon & ' ' & telefon2 & ' ' & telefax & ' ' & liefertelefon) ;"
        Dim DatenbankCom As New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' Tempfeld keeps the old freifeld4 text so that freifeld4 can be dropped and recreated as
        ' MEMO. The merged text written into it below is then not bound to Text(255).
        sql = "ALTER TABLE Kunden ADD COLUMN Tempfeld STRING(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Kunden SET Tempfeld = freifeld4;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden DROP COLUMN freifeld4;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' The recreated Freifeld4 starts as Null in every row until the next UPDATE fills it from
        ' Tempfeld and the other fields.
        sql = "ALTER TABLE Kunden ADD COLUMN Freifeld4 MEMO;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' The old freifeld4 (kept in Tempfeld), the four free fields and bemerkung are joined with
        ' single spaces. Null parts leave doubled spaces inside, as in the Telefon update.
        sql = "UPDATE Kunden SET freifeld4 = trim(Tempfeld & ' '  & freifeld5 & ' '  & freifeld6 & ' '  & freifeld7 & ' '  & freifeld8 & ' '& bemerkung);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' This large drop has to come after both merging UPDATEs, because it removes their source
        ' columns and Tempfeld. Bank data, credit limits and payment terms are deleted with no
        ' copy.
        sql = "ALTER TABLE Kunden DROP COLUMN Kontonummer, Bankleitzahl, Bank, Anlagedatum, letzteaenderung, kundennummer_ubl, Matchcode, Kreditrahmen, lieferstopp, freifeld5, freifeld6, freifeld7, freifeld8, derzeitinarbeit, internet, zahlungsziel, skonto, skontotage, telefon2, telefax, bemerkung, liefertelefon, Tempfeld;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' These columns add a default contact and two more contact slots, each with a name, phone
        ' and email. They all start as Null.
        sql = "ALTER TABLE Kunden ADD COLUMN Standardansprechpartner INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden ADD COLUMN Ansprechpartner2 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden ADD COLUMN AnsprechpartnerTelefon2 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden ADD COLUMN AnsprechpartnerEmail2 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden ADD COLUMN Ansprechpartner3 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden ADD COLUMN AnsprechpartnerTelefon3 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Kunden ADD COLUMN AnsprechpartnerEmail3 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        DatenbankCon.Close()
        DatenbankCom.Dispose()
    End Sub
    Public Sub DatenbankFeldEinfuegenGlobal()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        ' Intern Bereich
        DatenbankCon.Open()

        ' This statement drops ten columns from Globaldaten in one go. The numbering and header or
        ' footer data in them is not copied anywhere.
        sql = "ALTER TABLE Globaldaten DROP auftragsheader, auftragsfooter, bearbeiter1, bearbeiter2, bearbeiter3, bearbeiter4, bearbeiter5, bearbeiter6, nummernkreisartikel, nummernkreiskunden;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Globaldaten Add Column Mitarbeiter Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Globaldaten Add Column Rechte INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Globaldaten Add Column Code Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' DROP TABLE removes importvorlagen along with all of its rows. emailvorlagen is removed
        ' the same way further down.
        sql = "DROP TABLE importvorlagen;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' bisgewicht and Land are the columns that LadeNebenleistungen sorts by and reads, and
        ' that SpeichereNebenLeistungen writes.
        sql = "ALTER TABLE nebenleistungen Add Column bisgewicht DOUBLE;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE nebenleistungen Add Column Land Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "DROP TABLE emailvorlagen;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' Langtext receives a MEMO copy of text. Unlike the column moves elsewhere, the text
        ' column is kept; only the skonto, Skontotage and nettotage columns are dropped.
        sql = "ALTER TABLE Zahlungsbedingungen Add Column Langtext MEMO;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Zahlungsbedingungen SET Langtext = text;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Zahlungsbedingungen DROP skonto, Skontotage, nettotage;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' Textbausteine gets the same MEMO copy of text into Langtext, and again text is not
        ' dropped.
        sql = "ALTER TABLE Textbausteine Add Column Langtext MEMO;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Textbausteine SET Langtext = text;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        'nummernkreise
        sql = "ALTER TABLE nummernkreise Add Column kopftext MEMO;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE nummernkreise Add Column fusstext MEMO;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        DatenbankCon.Close()
    End Sub
    ''' <summary>
    ''' Rewrites every webtext in Onlineshop.erp2 from RTF to an HTML fragment. Running it a second
    ''' time feeds already converted text back into the converter.
    ''' </summary>
    Public Sub OnlineShopDatenbankInHTMLUmwandlen()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Onlineshop.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim DatenbankReader As OleDbDataReader
        Dim sql As String = ""

        DatenbankCon.Open()

        ' Every artikel row is read, and each row gets its own UPDATE while the reader stays open
        ' on the same connection.
        sql = "SELECT * FROM artikel;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankReader = DatenbankCom.ExecuteReader

        Dim RTF As String
        Dim Artikelnummer As String

        Do While DatenbankReader.Read
            Artikelnummer = DatenbankReader.Item("Artikelnummer").ToString

            ' ToString turns a Null webtext into an empty string, so the converter always receives
            ' a String.
            RTF = DatenbankReader.Item("webtext").ToString

            RTF = ConvertRTFToHTMLFuerOnlineshop(RTF)
            ' Both patterns are case-sensitive and lazy, so they remove only uppercase BODY tags,
            ' each up to the first ">". Example: "<BODY bgcolor=x><P>a</P></BODY>" becomes
            ' "<P>a</P>".
            RTF = System.Text.RegularExpressions.Regex.Replace(RTF, "<BODY.*?>", "")
            RTF = System.Text.RegularExpressions.Regex.Replace(RTF, "</BODY.*?>", "")

            ' The HTML is written into the SQL as a quoted literal with each ' doubled. The
            ' article number is bound to the ? placeholder, and OleDb matches parameters by their
            ' position, not by the "@artikelnummer" name.
            sql = "UPDATE artikel SET webtext='" & Replace(RTF, "'", "''") & "' WHERE artikelnummer=?;"
            DatenbankCom = New OleDbCommand(sql, DatenbankCon)
            DatenbankCom.Parameters.AddWithValue("@artikelnummer", Artikelnummer)
            DatenbankCom.ExecuteNonQuery()
        Loop

        DatenbankReader.Close()
        DatenbankCon.Close()
        DatenbankCom.Dispose()
    End Sub
    Public Sub DatenbankFeldAusOnlineShopEntfernen()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Onlineshop.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        ' Intern Bereich
        DatenbankCon.Open()
        ' Price tiers, purchase prices, stock and supplier columns are removed from the shop copy
        ' of Artikel in a single statement.
        sql = "ALTER TABLE Artikel DROP COLUMN zusatztext, vk1, vk2, vk3, hek1, hek2, hek3, ghek, ghek1, ghek2, ghek3, sek, sek1, sek2, sek3, ek, mindestbestand, lieferant, lieferantartikelnummer, stueckliste, lieferantbestellmenge, lieferzeit, staffelmengen, schnellverkauf;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()
        ' A row is deleted only when gesperrt equals 1 or web equals 0. A row where both are Null
        ' matches neither comparison and is kept.
        sql = "DELETE FROM Artikel WHERE (gesperrt=1 or web=0);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()
        DatenbankCon.Close()

    End Sub
    Public Sub DatenbankFeldEinfuegenArtikel()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        DatenbankCon.Open()

        ' WebFlag and Warengruppe2 are new, while Webkurztext starts out as a copy of Bezeichnung.
        ' Each copy below has to run before its source column is dropped.
        sql = "ALTER TABLE Artikel Add Column WebFlag Text(255);"

        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel Add Column Webkurztext Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Artikel SET Webkurztext = Bezeichnung;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel Add Column Warengruppe2 Text(255);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "UPDATE Artikel SET Warengruppe2 = infotext2;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' The flag column added here is what LadeWarengruppen reads into Warengruppen(Temp).Flag
        ' when it is not Null.
        sql = "ALTER TABLE Warengruppen Add Column flag INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel Add Column staffelmengen Text(50);"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' staffelmengen takes over infotext1, and Warengruppe2 takes over infotext2. Both source
        ' columns disappear in the drop that follows.
        sql = "UPDATE Artikel SET staffelmengen = infotext1;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' Eleven columns, including the four Bild fields and aktiv, are dropped without being
        ' copied anywhere.
        sql = "ALTER TABLE Artikel DROP COLUMN infotext1, infotext2, sperrgrund, LetzteAenderung, Bild1, Bild2, Bild3, Bild4, infowert1, infowert2, aktiv;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        sql = "ALTER TABLE Artikel ADD COLUMN schnellverkauf INTEGER;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        DatenbankCon.Close()
    End Sub
    Public Sub RTFTexteAusArtikeldatenbankEntfernen()
        ' This sub opens "Artikel_DB.erp2_b", a different file from the Artikel_DB.erp2 used by
        ' the sub above.
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2_b") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        ' Intern Bereich
        DatenbankCon.Open()

        ' webkurztext and staffelmengen, two of the columns dropped here, are among those the sub
        ' above adds to Artikel_DB.erp2.
        sql = "ALTER TABLE Artikel DROP COLUMN zusatztext, webtext, webkurztext, staffelmengen, stueckliste;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()

        DatenbankCon.Close()
        DatenbankCom.Dispose()
    End Sub
    Public Sub LadeWarengruppen()

        ' ReDim without Preserve resets every element, so a Flag whose row is Null keeps the
        ' type's default value. The array covers indices 0 to MaxWarenGruppenAnzeige, and only 1
        ' and up are filled.
        ReDim Warengruppen(MaxWarenGruppenAnzeige)
        Dim ContWarenGruppen As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim CmdWarengruppen As New OleDbCommand

        With CmdWarengruppen
            .Connection = ContWarenGruppen
            .CommandText = "SELECT * FROM Warengruppen"
        End With

        ContWarenGruppen.Open()

        Dim DrWarengruppen As OleDbDataReader = CmdWarengruppen.ExecuteReader()
        Dim Temp As Integer = 1
        ' No upper bound is checked. If the table has more than MaxWarenGruppenAnzeige rows,
        ' writing the next element throws IndexOutOfRangeException.
        Do While DrWarengruppen.Read

            Warengruppen(Temp).Kuerzel = DrWarengruppen("kuerzel").ToString
            Warengruppen(Temp).Bezeichnung = DrWarengruppen("Bezeichnung").ToString
            Warengruppen(Temp).MWST = DrWarengruppen("MWST")
            If Not IsDBNull(DrWarengruppen("flag")) = True Then Warengruppen(Temp).Flag = DrWarengruppen("flag")

            Temp = Temp + 1

        Loop


        ' Temp always points one past the last filled slot. Example: three rows fill slots 1 to 3,
        ' leave Temp at 4, and give a count of 3.
        MaxWarenGruppenGeladen = Temp - 1
        DrWarengruppen.Close()
        ContWarenGruppen.Close()
        CmdWarengruppen.Dispose()
    End Sub
    Public Sub SpeichereNebenLeistungen()
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DatenbankCom As OleDbCommand
        Dim sql As String = ""

        DatenbankCon.Open()
        ' The whole table is cleared and then rebuilt from the array. If an INSERT fails partway,
        ' the table keeps only the rows inserted so far.
        sql = "DELETE * FROM nebenleistungen;"
        DatenbankCom = New OleDbCommand(sql, DatenbankCon)
        DatenbankCom.ExecuteNonQuery()
        DatenbankCom.Dispose()

        ' Only slots 1 to 100 are saved, and slot 0 is ignored. In VB a Bezeichnung of Nothing
        ' equals "", so unnamed slots are skipped.
        For I As Integer = 1 To 100
            If Nebenleistungen(I).Bezeichnung <> "" Then
                ' Every value, numbers included, goes in as a quoted string literal. ToString uses
                ' the current culture, so under a German culture a Preis of 4.5 is written as
                ' '4,5'.
                sql = "INSERT INTO nebenleistungen (Bezeichnung, kuerzel, preis, steuer, flag, bisgewicht, land) values ('" & Replace(Nebenleistungen(I).Bezeichnung, "'", "''") & "', '" & Replace(Nebenleistungen(I).Kuerzel, "'", "''") & "', '" & Nebenleistungen(I).Preis.ToString & "', '" & Nebenleistungen(I).Steuer.ToString & "', '" & Nebenleistungen(I).Flag.ToString & "', '" & Nebenleistungen(I).BisGewicht.ToString & "', '" & Replace(Nebenleistungen(I).Land, "'", "''") & "');"

                DatenbankCom = New OleDbCommand(sql, DatenbankCon)
                DatenbankCom.ExecuteNonQuery()
                DatenbankCom.Dispose()
            End If
        Next
        DatenbankCon.Close()
    End Sub
    Public Sub LadeNebenleistungen(Optional Preissortierung As Boolean = False)
        Dim DatenbankCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DatenbankCom As New OleDbCommand
        DatenbankCon.Open()
        DatenbankCom.Connection = DatenbankCon

        ' Each load starts from a fresh array of indices 0 to 100, so entries left over from an
        ' earlier load are cleared.
        ReDim Nebenleistungen(100)
        Dim NebenleistungenReader As OleDbDataReader
        Dim I As Integer
        Dim Versand As Boolean = False
        Dim Order As String = ""

        ' Without the flag, rows are ordered by bisgewicht only. With it, ties on bisgewicht are
        ' further sorted by preis, for example "ORDER BY bisgewicht, preis".
        If Preissortierung = True Then Order = ", preis"

        DatenbankCom.CommandText = "SELECT * FROM nebenleistungen ORDER BY bisgewicht" & Order

        NebenleistungenReader = DatenbankCom.ExecuteReader
        I = 1
        ' VB's And evaluates both sides, so Read is called before the bound is tested. At most 99
        ' rows are loaded into slots 1 to 99, while SpeichereNebenLeistungen saves up to 100.
        Do While NebenleistungenReader.Read And I < 100

            Nebenleistungen(I).Bezeichnung = NebenleistungenReader.Item("bezeichnung").ToString
            If Nebenleistungen(I).Bezeichnung = "Automatische Versandpreisberechnung" Then Versand = True
            Nebenleistungen(I).Steuer = NebenleistungenReader.Item("steuer")
            Nebenleistungen(I).Kuerzel = NebenleistungenReader.Item("kuerzel").ToString
            Nebenleistungen(I).Preis = NebenleistungenReader.Item("preis")
            Nebenleistungen(I).Flag = NebenleistungenReader.Item("flag")
            ' When bisgewicht or land is Null, the field keeps the default set by ReDim instead of
            ' failing the assignment.
            If Not IsDBNull(NebenleistungenReader.Item("bisgewicht")) Then Nebenleistungen(I).BisGewicht = NebenleistungenReader.Item("bisgewicht")
            If Not IsDBNull(NebenleistungenReader.Item("land")) Then Nebenleistungen(I).Land = NebenleistungenReader.Item("land").ToString

            I = I + 1
        Loop
        NebenleistungenReader.Close()
        DatenbankCon.Close()
        DatenbankCom.Dispose()
    End Sub
    Public Sub LadeAuftraegeEinesKunden(Kundennummer As String)

        frm_Hauptform.Cursor = Cursors.WaitCursor

        ' The count is cleared first, so callers see zero entries until this read finishes.
        MaxPosInVorschau = 0

        Dim DatenbankCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DatenbankCom As New OleDbCommand
        DatenbankCom.Connection = DatenbankCon
        DatenbankCon.Open()

        ReDim AuftragslisteFuerKundenVorschau(3000)
        DatenbankCom.CommandText = "SELECT TOP 3000 * FROM Auftrag WHERE kundennummer = ? ORDER BY auftragsdatum"
        ' If() replaces a Nothing customer number with "", so the parameter always carries a
        ' String.
        DatenbankCom.Parameters.AddWithValue("@kundennummer", If(Kundennummer, ""))
        Dim DatenbankReader As OleDbDataReader = DatenbankCom.ExecuteReader
        Dim I As Integer = 1

        Do While DatenbankReader.Read And I < 3000

            AuftragslisteFuerKundenVorschau(I).Auftragsnummer = DatenbankReader.Item("auftragsnummer").ToString
            AuftragslisteFuerKundenVorschau(I).Auftragsdatum = DatenbankReader.Item("Auftragsdatum")
            AuftragslisteFuerKundenVorschau(I).Art = DatenbankReader.Item("Art")
            AuftragslisteFuerKundenVorschau(I).Zahldatum = DatenbankReader.Item("Zahldatum")
            AuftragslisteFuerKundenVorschau(I).Bruttobetrag = DatenbankReader.Item("Bruttobetrag")
            AuftragslisteFuerKundenVorschau(I).Nettobetrag = DatenbankReader.Item("Nettobetrag")
            AuftragslisteFuerKundenVorschau(I).Rabatt = DatenbankReader.Item("Rabatt")
            AuftragslisteFuerKundenVorschau(I).Abschlag = DatenbankReader.Item("Abschlag")
            AuftragslisteFuerKundenVorschau(I).Erloes = DatenbankReader.Item("Erloes")

            I = I + 1

        Loop

        DatenbankReader.Close()
        MaxPosInVorschau = I - 1
        DatenbankCon.Close()
        DatenbankCom.Dispose()

        frm_Hauptform.Cursor = Cursors.Default

    End Sub

End Module
