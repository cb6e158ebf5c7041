Imports System.Collections.ObjectModel
Imports System.Diagnostics
Imports System.Security.Principal
Imports System.Text.RegularExpressions
Imports System.Net.NetworkInformation
Imports System.Net
Imports System.Net.Sockets
IMPORTS TelreNo.mdl_hauptmodul
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Threading 
Imports System.IO
Imports System.IO.Compression

Module mdl_AllgemeineFunktionen
    ''' <summary>
    ''' Filled by UebermittleLizenzdaten with the OS, bitness, rounded RAM in GiB, processor name
    ''' and core count, and then placed in the registration query; it stays empty until that method
    ''' runs.
    ''' </summary>
    Public ComputerInfostring As String

    ''' <summary>
    ''' Time of the last run of BerechneFirmenUebersichtUmsaetze. Together with LetzesStartJahr and
    ''' LetzteAnzahlJahre it lets a repeated call within three seconds return without querying
    ''' again.
    ''' </summary>
    Public LetzteStatistikBerechnung As DateTime 
    
    ''' <summary>
    ''' Throttle timestamp for LadeUndBerechneKundenumsaetze. Each statistics method keeps its own
    ''' time, but all three share LetzesStartJahr.
    ''' </summary>
    Public LetzteStatistikBerechnungKunde As DateTime 
    
    ''' <summary>
    ''' Throttle timestamp for LadeUndBerechneArtikelUmsaetze.
    ''' </summary>
    Public LetzteStatistikBerechnungArtikel As DateTime 
    
    ''' <summary>
    ''' Start year of the most recent run of any of the three statistics methods. A call for a
    ''' different year is never skipped, even inside the three-second window. Because the year is
    ''' shared, a run of one method changes the year another method's throttle compares against.
    ''' </summary>
    Public LetzesStartJahr As Integer = 0
    
    ''' <summary>
    ''' Year count of the last company overview run; only BerechneFirmenUebersichtUmsaetze reads and
    ''' writes it.
    ''' </summary>
    Public LetzteAnzahlJahre As Integer = 0
    
    ''' <summary>
    ''' Receives the Art argument of BerechneFirmenUebersichtUmsaetze; the query there does not use
    ''' the value, it is only kept here.
    ''' </summary>
    Public LetzterAbfragewert As String = ""
    
    ''' <summary>
    ''' Number of filled and sorted entries in AuftragPosAuswertung after
    ''' LadeUndBerechneArtikelUmsaetze, so valid indexes run from 0 to MaxPOSA - 1.
    ''' </summary>
    Public MaxPOSA As Integer = 0

#Region "Backgroundworker für Datensicherung"

    ''' <summary>
    ''' Status text written on the backup worker thread and read by its ProgressChanged and
    ''' RunWorkerCompleted handlers. ReportProgress is always called with 0, so these three fields
    ''' carry the actual progress data.
    ''' </summary>
    Public DatenSicherungsMeldungen As String
    
    ''' <summary>
    ''' Current backup progress, counted in copied files.
    ''' </summary>
    Public DatenSicherungsProgress As Integer
    
    ''' <summary>
    ''' Maximum for the backup progress bar, set to twice the number of files found in the data
    ''' folder.
    ''' </summary>
    Public DatenSicherungsProgressMax As Integer
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses of the three BGW_Datensicherung_ handlers
    ''' below bind to this instance; progress reporting is switched on for them.
    ''' </summary>
    Public WithEvents BGW_Datensicherung As New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}

#End Region

#Region "Datenstrukturen für Auswertungen Statistik Handels- und Herstellerbenchmark"
    
    ''' <summary>
    ''' Monthly totals of the company overview, 61 elements. Slot 0 stays unused; slots 1 to 60 hold
    ''' up to five years of twelve months each, newest year first.
    ''' </summary>
    Public Umsatzstatistik(60) As UmsatzAuswertungsStruct

    ''' <summary>
    ''' Serializable wrapper so that SaveNodes and LoadNodes can write a list of tree nodes with the
    ''' BinaryFormatter.
    ''' </summary>
    <Serializable>
    Public Class TNode
        
        ''' <summary>
        ''' The wrapped top-level node; its child nodes are serialized along with it as part of the
        ''' TreeNode.
        ''' </summary>
        Public tn As TreeNode
    End Class

    ''' <summary>
    ''' One month of the company overview: net turnover, revenue, and their ratio as a percentage.
    ''' </summary>
    <Serializable>
    Public Structure UmsatzAuswertungsStruct
        Public Erloes As Double
        Public Umsatz As Double
        ''' <summary>
        ''' Computed as 100 / Umsatz * Erloes, or 0 when Umsatz is 0.
        ''' </summary>
        Public RohertragInProzent As Double
    End Structure

#End Region

#Region "Warten"
    
    ''' <summary>
    ''' Blocks the caller by polling the clock as an OLE Automation date and calling
    ''' Application.DoEvents about every millisecond. The UI keeps repainting and handling input,
    ''' including clicks that start other code, while the caller waits. The 1 ms sleep keeps the
    ''' loop from spinning a full core.
    ''' </summary>
    Public Sub Warte(Sekunden As Double)
        Dim Startzeit, WartezeitInTagen As Double
        WartezeitInTagen = Sekunden / 100000
        
        Startzeit = Now.ToOADate
        
        Do While Now.ToOADate < Startzeit + WartezeitInTagen
            Threading.Thread.Sleep(1)
            
            Application.DoEvents()
        Loop
        
        Startzeit = 0
        WartezeitInTagen = 0
    End Sub

#End Region

#Region "AuswertungsFunktionen"

    ''' <summary>
    ''' Loads up to MaxAuftragsAnzeige orders of Art 1 or 3 for the year into Auftragsliste through
    ''' LadeAuftragsDatenbankFuerAuftragsliste. It then folds each customer's orders into one row
    ''' and sorts the rows by net amount, largest first. There is no return value: the result lives
    ''' only in the shared Auftragsliste.
    ''' </summary>
    Public Sub LadeUndBerechneKundenumsaetze(Startjahr As Integer)
        ' Eine einfache Zustellsperre um die Berechnungsdauer auf 3 Sekunden zu begrenzen
        If Now.Subtract(LetzteStatistikBerechnungKunde).TotalSeconds < 3 And LetzesStartJahr = Startjahr Then Return
        ' The year and time are stored before any work, so a run that fails later still blocks an
        ' identical call for the next three seconds.
        LetzesStartJahr = Startjahr
        LetzteStatistikBerechnungKunde = Now
        
        Dim VariName As String
        ' The year is matched with LIKE anywhere in the order date text, so 2023 selects every row
        ' whose date contains "2023". The rows arrive ordered by customer number.
        VariName = "SELECT TOP " & MaxAuftragsAnzeige.ToString & " * FROM Auftrag WHERE auftragsdatum like '%" & Startjahr & "%' and (art=1 or art=3) ORDER BY kundennummer"
        LadeAuftragsDatenbankFuerAuftragsliste("", Startjahr.ToString, "", "", VariName)
        
        Dim Kdnr, FA, ZU, PLZ, ORT, STR, vn, nn As String
        ' Merging pass. For each row that still has a customer number, every later row with the
        ' same number is added into it and then blanked by clearing its customer number, so each
        ' customer ends up in the first row where it appeared. Example: rows K1 100, K2 50, K1 30
        ' give K1 130, K2 50 and a blank third row. The scan is quadratic in MaxAuftraegeGeladen.
        For x As Integer = 1 To MaxAuftraegeGeladen
            ' Rows blanked by an earlier merge are skipped, which keeps them from being counted
            ' twice.
            If Auftragsliste(x).Kundennummer = "" Then Continue For
            
            ' Die Gewinnung der Kunden in Auftragsliste kann sonst Speicher verbrauchen
            '----------------------------------------------------------------------------
            For y As Integer = x + 1 To MaxAuftraegeGeladen
                If Auftragsliste(x).Kundennummer = Auftragsliste(y).Kundennummer And Auftragsliste(y).Kundennummer <> "" Then
                    Auftragsliste(x).Nettobetrag = Auftragsliste(x).Nettobetrag + Auftragsliste(y).Nettobetrag
                    Auftragsliste(x).Erloes = Auftragsliste(x).Erloes + Auftragsliste(y).Erloes
                    Auftragsliste(y).Kundennummer = ""
                End If
            Next
        Next
        
        '****************************************************************************************************************
        ' Alle Kunden sind nun nebeneinander in der Auftragsliste - Kundenstammdaten werden ggf. nicht immer nachgeführt!
        '****************************************************************************************************************
        
        
        ' Die Gewinnung der Top Kunden 
        '---------------------------------------------------------------
        For x As Integer = 1 To MaxAuftraegeGeladen
            ' Exchange sort over every pair (x, y): whenever row x holds a larger net amount than
            ' row y, the two swap, leaving the list in descending Nettobetrag order. Example 1, 3,
            ' 2: at x=2 the 3 swaps with the first row, giving 3, 1, 2; at x=3 the 2 swaps with
            ' the second row, giving 3, 2, 1.
            For y As Integer = 1 To MaxAuftraegeGeladen
                ' Only the fields copied below move with a swap; any other field of the order row
                ' keeps its old index. After sorting, only these customer and amount fields belong
                ' together per row.
                If Auftragsliste(x).Nettobetrag > Auftragsliste(y).Nettobetrag Then
                    
                    ' The temporaries hold row x while row y is copied over it.
                    Dim dbl1, dbl2 As Double
                    dbl1 = Auftragsliste(x).Nettobetrag
                    dbl2 = Auftragsliste(x).Erloes
                    Kdnr = Auftragsliste(x).Kundennummer
                    FA = Auftragsliste(x).Firma
                    ZU = Auftragsliste(x).Zusatz
                    PLZ = Auftragsliste(x).PostLeitZahl
                    ORT = Auftragsliste(x).Ort
                    STR = Auftragsliste(x).Strasse
                    vn = Auftragsliste(x).Vorname
                    nn = Auftragsliste(x).Nachname
                    Auftragsliste(x).Nettobetrag = Auftragsliste(y).Nettobetrag
                    Auftragsliste(x).Erloes = Auftragsliste(y).Erloes
                    Auftragsliste(x).Kundennummer = Auftragsliste(y).Kundennummer
                    Auftragsliste(x).Firma = Auftragsliste(y).Firma
                    Auftragsliste(x).Zusatz = Auftragsliste(y).Zusatz
                    Auftragsliste(x).PostLeitZahl = Auftragsliste(y).PostLeitZahl
                    Auftragsliste(x).Ort = Auftragsliste(y).Ort
                    Auftragsliste(x).Strasse = Auftragsliste(y).Strasse
                    Auftragsliste(x).Vorname = Auftragsliste(y).Vorname
                    Auftragsliste(x).Nachname = Auftragsliste(y).Nachname
                    Auftragsliste(y).Nettobetrag = dbl1
                    Auftragsliste(y).Erloes = dbl2
                    Auftragsliste(y).Kundennummer = Kdnr
                    Auftragsliste(y).Firma = FA
                    Auftragsliste(y).Zusatz = ZU
                    Auftragsliste(y).PostLeitZahl = PLZ
                    Auftragsliste(y).Ort = ORT
                    Auftragsliste(y).Strasse = STR
                    Auftragsliste(y).Vorname = vn
                    Auftragsliste(y).Nachname = nn
                End If
            Next
        Next     '--------------------------------------------------------------------------------------------------------------
    End Sub


    ''' <summary>
    ''' Sums net amount and revenue per month straight from the order database, for AnzJahre years
    ''' counting back from Startjahr, and writes the sums into Umsatzstatistik while showing
    ''' progress on the main form. Within each year the months run January to December, newest year
    ''' first.
    ''' </summary>
    Public Sub BerechneFirmenUebersichtUmsaetze(Startjahr As Integer, AnzJahre As Integer, Art As String)
        ' Eine einfache Zustellsperre um die Berechnungsdauer auf 3 Sekunden zu begrenzen
        If Now.Subtract(LetzteStatistikBerechnung).TotalSeconds < 3 And LetzesStartJahr = Startjahr And LetzteAnzahlJahre = AnzJahre Then Return
        ' --------------------------------------------------------------------------------------------------------------------------------
        LetzesStartJahr = Startjahr
        ' LetzteAnzahlJahre takes part in the throttle check above, so changing only the year
        ' count always recomputes.
        LetzteAnzahlJahre = AnzJahre
        LetzterAbfragewert = Art
        LetzteStatistikBerechnung = Now
        ' Clearing the array first means months without rows, and a run aborted by the connection
        ' retry, leave zeros instead of values from an earlier run.
        ReDim Umsatzstatistik(60)
        Dim Verbindung3 As New OleDb.OleDbConnection
        ' Jet OLE DB connection to the order database file in the data folder, opened with the
        ' database password.
        Verbindung3.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        Dim BefehlNormale As New OleDb.OleDbCommand
        Dim DatenLeserAU As OleDb.OleDbDataReader
        BefehlNormale.Connection = Verbindung3
        Dim ZaehlerNeu As Integer = 1
        ' One progress step per month.
        frm_Hauptform.ProgressBar_LadeAlles.Maximum = 12 * AnzJahre
            frm_Hauptform.ProgressBar_LadeAlles.Value = 0
        frm_Hauptform.ProgressBar_LadeAlles.Visible = True
        ' Up to ten attempts to open the connection. After each failure, Warte(2) pauses while
        ' keeping the UI responsive. The tenth failure jumps to EndOfSub, so the statistics stay
        ' zero.
        Dim Versuche As Integer = 0
            Versuche = 0
            Do 
                Try
                Verbindung3.Open()
                            Catch
                                Verbindung3.Close()
                Warte(2)
                Versuche += 1
                If Versuche >= 10 Then
                    GoTo EndOfSub
                Else
                    Continue Do
                End If
            End Try
            ' Reached only after Open succeeded; leaves the retry loop.
            Exit Do
                Loop
        
        ' Years run downward from Startjahr: 2024 with AnzJahre 2 visits 2024, then 2023. Only 60
        ' slots exist, so AnzJahre must not exceed 5.
        For i As Integer = Startjahr To Startjahr - AnzJahre + 1 Step -1
            For j As Integer = 1 To 12
                
                ' Berechnen der Auftragsumsätze
                BefehlNormale.CommandText = "SELECT SUM(nettobetrag) AS SummeNetto, SUM(erloes) AS SummeErloes From auftrag WHERE auftragsdatum like '%" & Format(j, "00") & "." & i & "%' and (art=1 or art=3)"
                ' The filter looks for "MM.yyyy" inside the date text, so month 3 of 2024 becomes
                ' LIKE '%03.2024%'. Dates must therefore be stored as text with a two-digit month,
                ' a dot and the year. Only Art 1 and 3 are included.
                DatenLeserAU = BefehlNormale.ExecuteReader()
                Do While DatenLeserAU.Read()
                    
                    ' SUM returns NULL when no order matches the month; the IsDBNull checks then
                    ' keep the zero left by the ReDim.
                    If Not (IsDBNull(DatenLeserAU.Item("SummeErloes"))) Then Umsatzstatistik(ZaehlerNeu).Erloes = DatenLeserAU.Item("SummeErloes")
                    If Not (IsDBNull(DatenLeserAU.Item("SummeNetto"))) Then Umsatzstatistik(ZaehlerNeu).Umsatz = DatenLeserAU.Item("SummeNetto")
                    
                Loop
                DatenLeserAU.Close()
                
                ' Margin as a percentage of turnover: Umsatz 2000 and Erloes 500 give 100 / 2000 *
                ' 500 = 25. A zero turnover sets 0 instead of dividing, which in Double arithmetic
                ' would yield Infinity or NaN.
                If Umsatzstatistik(ZaehlerNeu).Umsatz<>0 Then
                Umsatzstatistik(ZaehlerNeu).RohertragInProzent = (100/ Umsatzstatistik(ZaehlerNeu).Umsatz)* Umsatzstatistik(ZaehlerNeu).Erloes
                Else
                    Umsatzstatistik(ZaehlerNeu).RohertragInProzent = 0
                End If
                ' -------------------------------------------------------------------------------------
                ZaehlerNeu += 1
                ' Refresh repaints the bar at once, because this loop does not pump window
                ' messages.
                frm_Hauptform.ProgressBar_LadeAlles.Value += 1
                frm_Hauptform.ProgressBar_LadeAlles.Refresh()
            Next
        Next
' Reached after the loops and also from the failed-open path; Close on a connection that never
' opened does not throw.
EndOfSub:
        Verbindung3.Close()
        frm_Hauptform.ProgressBar_LadeAlles.Visible = False
    End Sub


    ''' <summary>
    ''' Aggregates one year's order positions per article number into AuftragPosAuswertung and sorts
    ''' them by turnover, largest first; MaxPOSA receives the number of filled entries. Rows of
    ''' Auftragsart 3 are subtracted and rows of type 1 are added. MaximaleDatensätze caps how many
    ''' position rows are read, with 0 meaning no cap.
    ''' </summary>
    Public Sub LadeUndBerechneArtikelUmsaetze(Startjahr As Integer, Optional MaximaleDatensätze As Integer = 0)
        ' Eine einfache Zustellsperre um die Berechnungsdauer auf 3 Sekunden zu begrenzen
        If Now.Subtract(LetzteStatistikBerechnungArtikel).TotalSeconds < 3 And LetzesStartJahr = Startjahr Then Return
        LetzesStartJahr = Startjahr
        LetzteStatistikBerechnungArtikel = Now
        
        ' The bar is not tied to a row count here: it advances while reading, wraps back, and
        ' jumps to 90 before sorting.
        frm_Hauptform.ProgressBar_LadeAlles.Maximum = 100
            frm_Hauptform.ProgressBar_LadeAlles.Value = 0
        frm_Hauptform.ProgressBar_LadeAlles.Visible = True
        
        Dim Verbindung3 As New OleDb.OleDbConnection
        Verbindung3.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        Dim BefehlNormale As New OleDb.OleDbCommand
        Dim DatenLeserAU As OleDb.OleDbDataReader
        BefehlNormale.Connection = Verbindung3
        
        Dim limit As String = ""
        ' With MaximaleDatensätze 500 the query starts "SELECT TOP 500 *"; 0 leaves the limit
        ' empty.
        If MaximaleDatensätze <> 0 Then limit = " TOP " & MaximaleDatensätze.ToString & " "
        
        ' Rows arrive in descending article-number order, so equal numbers come together and the
        ' downward search below finds them in the first slots it checks.
        BefehlNormale.CommandText = "SELECT " & limit & "* From artikel WHERE (auftragsdatum like '%" & Startjahr.ToString & "%') AND (auftragsart=1 or auftragsart=3) ORDER by artikelnummer DESC"
        ' Index 0 is used too, so there is room for MaxArtikelAnzeige + 1 distinct articles; the
        ' year must not contain more distinct article numbers than that.
        ReDim AuftragPosAuswertung(MaxArtikelAnzeige)
        ' Ende is both the next free index and the count of distinct articles found so far;
        ' ArtikelExists1 flags whether the current row matched an existing entry.
        Dim Ende, ArtikelExists1 As Integer
        Dim artnum As String
        Dim ArtAuftragsart As Integer
        ' The same ten-attempt open retry as in BerechneFirmenUebersichtUmsaetze; giving up jumps
        ' to EndOfSub with the array empty.
        Dim Versuche As Integer = 0
            Do 
                Try
                Verbindung3.Open()
                            Catch
                                Verbindung3.Close()
                Warte(2)
                Versuche += 1
                If Versuche >= 10 Then
                    GoTo EndOfSub
                Else
                    Continue Do
                End If
            End Try
            Exit Do
                Loop
        
        DatenLeserAU = BefehlNormale.ExecuteReader()
        Do While DatenLeserAU.Read()
            artnum = DatenLeserAU.Item("Artikelnummer").ToString
            ArtAuftragsart = CInt(DatenLeserAU.Item("Auftragsart"))
            ArtikelExists1 = 0
            
            ' The article numbers SPED and TEXT are left out of the statistics entirely.
            If artnum <> "SPED" And artnum <> "TEXT" Then
                ' The scan starts at Ende, the still empty next slot, which never matches a
                ' non-empty article number, and walks down to 0.
                For i As Integer = Ende To 0 Step -1
                    If AuftragPosAuswertung(i).Artikelnummer = artnum Then
                        
                        ' Preis, Normalpreis and Einkaufspreis accumulate line totals, unit value
                        ' times quantity. A type-1 row with menge 2 and preis 10 adds 20 to Preis.
                        ' A later type-3 row with menge 1 and preis 10 takes 10 off, leaving Menge
                        ' 1 and Preis 10.
                        If ArtAuftragsart = 3 Then
                            AuftragPosAuswertung(i).Menge -= DatenLeserAU.Item("menge")
                            AuftragPosAuswertung(i).Preis -= (DatenLeserAU.Item("preis") * DatenLeserAU.Item("menge"))
                            AuftragPosAuswertung(i).Normalpreis -= (DatenLeserAU.Item("normalpreis") * DatenLeserAU.Item("menge"))
                            AuftragPosAuswertung(i).Einkaufspreis -= (DatenLeserAU.Item("einkaufspreis") * DatenLeserAU.Item("menge"))
                            
                        Else
                            AuftragPosAuswertung(i).Menge += DatenLeserAU.Item("menge")
                            AuftragPosAuswertung(i).Preis += (DatenLeserAU.Item("preis") * DatenLeserAU.Item("menge"))
                            AuftragPosAuswertung(i).Normalpreis += (DatenLeserAU.Item("normalpreis") * DatenLeserAU.Item("menge"))
                            AuftragPosAuswertung(i).Einkaufspreis += (DatenLeserAU.Item("einkaufspreis") * DatenLeserAU.Item("menge"))
                        End If
                        
                        ArtikelExists1 = 1
                        Exit For
                    End If
                Next
                
                ' First occurrence of this article: the slot at Ende is filled, negated for
                ' Auftragsart 3, and Ende moves on by one.
                If ArtikelExists1 = 0 Then
                    
                    If ArtAuftragsart = 3 Then
                        AuftragPosAuswertung(Ende).Menge = DatenLeserAU.Item("menge") * -1
                        AuftragPosAuswertung(Ende).Preis = (DatenLeserAU.Item("preis") * DatenLeserAU.Item("menge")) * -1
                        AuftragPosAuswertung(Ende).Normalpreis = (DatenLeserAU.Item("normalpreis") * DatenLeserAU.Item("menge")) * -1
                        AuftragPosAuswertung(Ende).Einkaufspreis = (DatenLeserAU.Item("einkaufspreis") * DatenLeserAU.Item("menge")) * -1
                        AuftragPosAuswertung(Ende).Artikelnummer = DatenLeserAU.Item("artikelnummer").ToString
                        AuftragPosAuswertung(Ende).Artikelbezeichnung = DatenLeserAU.Item("artikelbezeichnung").ToString
                    Else
                        AuftragPosAuswertung(Ende).Menge = DatenLeserAU.Item("menge")
                        AuftragPosAuswertung(Ende).Preis = (DatenLeserAU.Item("preis") * DatenLeserAU.Item("menge"))
                        AuftragPosAuswertung(Ende).Normalpreis = (DatenLeserAU.Item("normalpreis") * DatenLeserAU.Item("menge"))
                        AuftragPosAuswertung(Ende).Einkaufspreis = (DatenLeserAU.Item("einkaufspreis") * DatenLeserAU.Item("menge"))
                        AuftragPosAuswertung(Ende).Artikelnummer = DatenLeserAU.Item("artikelnummer").ToString
                        AuftragPosAuswertung(Ende).Artikelbezeichnung = DatenLeserAU.Item("artikelbezeichnung").ToString
                    End If
                    Ende += 1
                End If
                
            End If
            
            ' Progress advances whenever Ende is a multiple of 10. That stays true for every row
            ' while Ende remains at such a value, so the bar is only an activity indicator.
            ' Reaching the maximum resets it to 1, and DoEvents keeps the UI alive during the
            ' read.
            If Ende Mod 10 = 0 Then
                frm_Hauptform.ProgressBar_LadeAlles.Value += 1
                If frm_Hauptform.ProgressBar_LadeAlles.Value = frm_Hauptform.ProgressBar_LadeAlles.Maximum Then frm_Hauptform.ProgressBar_LadeAlles.Value = 1
                Application.DoEvents()
            End If
        Loop
        DatenLeserAU.Close()
        BefehlNormale.Dispose()
        Verbindung3.Close()

        ' Suchen des höchsten Umsatzes
        MaxPOSA = Ende
        frm_Hauptform.ProgressBar_LadeAlles.Value = 90
        Application.DoEvents()
        ' The same all-pairs exchange sort as for the customers, here on Preis, giving descending
        ' turnover over indexes 0 to MaxPOSA - 1; slots beyond MaxPOSA are not touched.
        For x As Integer = 0 To MaxPOSA - 1
            For y As Integer = 0 To MaxPOSA - 1
                ' A swap moves all six fields filled above, so every entry stays consistent with
                ' its article.
                If AuftragPosAuswertung(x).Preis > AuftragPosAuswertung(y).Preis Then
                    
                    Dim dbl1, dbl2, dbl3, dbl4 As Double
                    Dim str1, str2 As String
                    dbl1 = AuftragPosAuswertung(x).Menge
                    dbl2 = AuftragPosAuswertung(x).Preis
                    dbl3 = AuftragPosAuswertung(x).Einkaufspreis
                    dbl4 = AuftragPosAuswertung(x).Normalpreis
                    str1 = AuftragPosAuswertung(x).Artikelnummer
                    str2 = AuftragPosAuswertung(x).Artikelbezeichnung
                    AuftragPosAuswertung(x).Menge = AuftragPosAuswertung(y).Menge
                    AuftragPosAuswertung(x).Preis = AuftragPosAuswertung(y).Preis
                    AuftragPosAuswertung(x).Einkaufspreis = AuftragPosAuswertung(y).Einkaufspreis
                    AuftragPosAuswertung(x).Normalpreis = AuftragPosAuswertung(y).Normalpreis
                    AuftragPosAuswertung(x).Artikelnummer = AuftragPosAuswertung(y).Artikelnummer
                    AuftragPosAuswertung(x).Artikelbezeichnung = AuftragPosAuswertung(y).Artikelbezeichnung
                    AuftragPosAuswertung(y).Menge = dbl1
                    AuftragPosAuswertung(y).Preis = dbl2
                    AuftragPosAuswertung(y).Einkaufspreis = dbl3
                    AuftragPosAuswertung(y).Normalpreis = dbl4
                    AuftragPosAuswertung(y).Artikelnummer = str1
                    AuftragPosAuswertung(y).Artikelbezeichnung = str2
                End If
            Next
        Next
        frm_Hauptform.ProgressBar_LadeAlles.Visible = False
        ' The success path ends here; the label below is only reached from the failed-open retry,
        ' before any reader was created.
        Return
EndOfSub:
        Verbindung3.Close()
        BefehlNormale.Dispose()
        
    End Sub

#End Region

#Region "Diverses"

    ''' <summary>
    ''' Returns True only when the data folder is a network path (it contains "\\"), at least one
    ''' Wi-Fi adapter is up, and no Ethernet or Gigabit Ethernet adapter is up. Wired and wireless
    ''' both up gives False, and so does neither up or a local data folder. Other adapter types play
    ''' no part.
    ''' </summary>
    Public Function PruefeObWLANVerbunden() As Boolean
        If InStr(TelreNo_DatenOrdner, "\\") = 0 Then Return False
        Dim DasKabelnetzwerk, DasKabellosnetzwerk As Boolean
        DasKabelnetzwerk = False
        DasKabellosnetzwerk = False
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
            If nic.OperationalStatus = OperationalStatus.Up Then
                If nic.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 Then
                    DasKabellosnetzwerk = True
                Else
                    If nic.NetworkInterfaceType = NetworkInterfaceType.Ethernet Or nic.NetworkInterfaceType = NetworkInterfaceType.GigabitEthernet Then DasKabelnetzwerk = True
                End If
            End If
        Next
        If DasKabelnetzwerk = False And DasKabellosnetzwerk = False Then
            Return False
        ElseIf DasKabellosnetzwerk = True And DasKabelnetzwerk = False Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Case-insensitive test for SELECT, INSERT or DELETE followed by a space: "select *" gives
    ''' True, but "SELECTION" gives False because no space follows. Only these three keywords are
    ''' tested.
    ''' </summary>
    Public Function PruefeSuchparameterAufSQLBefehle(txt As String) As Boolean
        If txt.ToUpper.Contains("SELECT ") Then Return True
        If txt.ToUpper.Contains("INSERT ") Then Return True
        If txt.ToUpper.Contains("DELETE ") Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Doubles every apostrophe so the text can sit inside a single-quoted SQL literal: Rock'n'Roll
    ''' becomes Rock''n''Roll.
    ''' </summary>
    Public Function STZENTF(tempstring As String) As String
        ' Stringzeichenentferner = STZENTF // Entfernt Hochkommata für die Suchfunktion  
        Return Replace(tempstring, "'", "''")
    End Function
    ''' <summary>
    ''' Writes each bundled resource into the application's base directory under its file name, but
    ''' only when no file of that name exists there, so an existing file is never replaced by the
    ''' embedded copy. The process needs write access to that directory.
    ''' </summary>
    Public Sub InstalliereLokaleDateien()
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "vpep3271.dll")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "vpep3271.dll"), My.Resources.vpep3271)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IDEALSoftware.VpeProfessional.dll")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IDEALSoftware.VpeProfessional.dll"), My.Resources.IDEALSoftwareVpeProfessional)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mail.dll")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mail.dll"), My.Resources.Maildll)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MailLicense.xml")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MailLicense.xml"), My.Resources.MailLicensexml)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "plz.dll")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "plz.dll"), My.Resources.plz)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sevMail32.ocx")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sevMail32.ocx"), My.Resources.sevMail32)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lc.dll")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lc.dll"), My.Resources.lc)
        If Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dbroot.dll")) Then File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dbroot.dll"), My.Resources.dbroot)
    End Sub
    ''' <summary>
    ''' Chooses a greeting for the current hour plus the user's name. Hours 4–9 get the morning
    ''' text, 10–14 the day text, 15–17 afternoon, 18–19 evening, and 20–3 the "still busy"
    ''' question, so all of 0–23 is covered. As side effects it sets the main form's user label,
    ''' which shows register data and version instead when EFSTA_Aktiv is set. It also rebuilds the
    ''' window title with current year, product version, user name and, in demo mode, a demo suffix.
    ''' </summary>
    Public Function GetBegruessung() As String
        Dim stunde As Integer
        Dim begruessung As String
        stunde = DateAndTime.Hour(Now)
        begruessung = ""
        Select Case stunde
            Case 4, 5, 6, 7, 8, 9
                begruessung = "Guten Morgen " & Mitarbeiter(AktuellerBenutzer).Name
            Case 10, 11, 12, 13, 14
                begruessung = "Guten Tag " & Mitarbeiter(AktuellerBenutzer).Name
            Case 15, 16, 17
                begruessung = "Schönen Nachmittag " & Mitarbeiter(AktuellerBenutzer).Name
            Case 18, 19
                begruessung = "Guten Abend " & Mitarbeiter(AktuellerBenutzer).Name
            Case 0, 1, 2, 3, 20, 21, 22, 23
                begruessung = "Noch immer fleißig " & Mitarbeiter(AktuellerBenutzer).Name & "?"
                
        End Select
        
        frm_Hauptform.lbl_UserInfoUnten.Text = Mitarbeiter(AktuellerBenutzer).Name
        If My.Settings.EFSTA_Aktiv Then
            frm_Hauptform.lbl_UserInfoUnten.Text = "EFSTA " & EFSTA_STATE_RNcloud & "." & My.Settings.EFSTA_Kassennummer & " Ver." & EFSTA_STATE_version
        End If
        frm_Hauptform.Text = "TelreNo Business-Software ©" & Year(Now).ToString & " torlevia.at Software OG" & " [" & VariableProduktVersion & "] " & "angemeldet als " & Mitarbeiter(AktuellerBenutzer).Name
        If DemoModus Then frm_Hauptform.Text &= " DEMOVERSION"
        
        Return begruessung
    End Function

#End Region
    
#Region "Combobox-Befüllungen"
    
    ''' <summary>
    ''' Each combo fill method below clears items and text first, so calling one again does not
    ''' duplicate entries. This one lists the non-empty names from slots 1 to 100; slot 0 is never
    ''' read.
    ''' </summary>
    Public Sub BefuelleComboMitNebenleistungen(cb As ComboBox)
        cb.Items.Clear()
        cb.Text = ""
        
        For x As Integer = 1 To 100
            If Nebenleistungen(x).Bezeichnung <> "" Then cb.Items.Add(Nebenleistungen(x).Bezeichnung)
        Next
        Return
    End Sub

    ''' <summary>
    ''' Lieferantenzaehler is the number of loaded suppliers. With 0 the box stays empty; otherwise
    ''' slots 1 to that count are listed, skipping empty names.
    ''' </summary>
    Public Sub BefuelleComboMitLieferanten(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Text = ""
        If Lieferantenzaehler = 0 Then
            Return
        End If
        For y As Integer = 1 To Lieferantenzaehler
            If LieferantenNamen(y) <> "" Then cb.Items.Add(LieferantenNamen(y))
        Next
        Return
    End Sub
    ''' <summary>
    ''' Lists the non-empty group names of slots 1 to MaxWarenGruppenGeladen.
    ''' </summary>
    Public Sub BefuelleComboMitWarengruppen(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Text = ""
        For y As Integer = 1 To MaxWarenGruppenGeladen
            If Warengruppen(y).Bezeichnung<>"" Then  cb.Items.Add(Warengruppen(y).Bezeichnung)
        Next
        Return
    End Sub

    ''' <summary>
    ''' A fixed list of placeholder tokens; the Text is set to a prompt that is not itself one of
    ''' the items.
    ''' </summary>
    Public Sub BefuelleComboMitPlatzhaltern(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Items.Add("<[Auftragsnummer]>")
        cb.Items.Add("<[Kundennummer]>")
        cb.Items.Add("<[Auftragsart]>")
        cb.Items.Add("<[Auftragsdatum]>")
        cb.Items.Add("<[Bearbeiter]>")
        cb.Items.Add("<[Gesamtsumme]>")
        cb.Items.Add("<[Briefanrede]>")
        cb.Items.Add("<[BestellteArtikel]>")
        cb.Items.Add("<[Zahlart]>")
        cb.Items.Add("<[Freifeld]>")
        cb.Items.Add("<[TrackingLink]>")
        cb.Items.Add("<[ShopZahlungSofortueberweisung]>")
        cb.Items.Add("<[ShopZahlungKreditkarte]>")
        cb.Items.Add("<[ShopZahlungVPos]>")
        cb.Items.Add("<[PayPalLink]>")
        
        cb.Text = "<[Platzhalter]>"
        Return
    End Sub
    
    ''' <summary>
    ''' Lists the named accounts of the ten slots 0 to 9 and preselects the one whose Mitarbeiter
    ''' equals the current user's name; if several match, the last one wins. For users with Rechte =
    ''' 2 the box is disabled, so they keep that preselection.
    ''' </summary>
    Public Sub BefuelleComboMitEmailkonten(cb As ComboBox)
        
        cb.Enabled = True
        cb.Items.Clear()
        cb.Text = ""
        For y As Integer = 0 To 9
            If EmailKonten(y).Kontoname <> "" Then
                cb.Items.Add(EmailKonten(y).Kontoname)
                If Mitarbeiter(AktuellerBenutzer).Name = EmailKonten(y).Mitarbeiter Then cb.Text=EmailKonten(y).Kontoname 
            End If
        Next
        If Mitarbeiter(AktuellerBenutzer).Rechte = 2 Then cb.Enabled = False
        Return
    End Sub

    ''' <summary>
    ''' Lists the non-empty names of slots 1 to 100.
    ''' </summary>
    Public Sub BefuelleComboMitZahlungsbedingungen(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Text = ""
        For y As Integer = 1 To 100
            If Zahlungsbedingungen(y).Bezeichnung <> "" Then cb.Items.Add(Zahlungsbedingungen(y).Bezeichnung)
        Next
        Return
    End Sub
    ''' <summary>
    ''' Preselects the template whose AlsStandard is 1; if several are flagged, the last in slot
    ''' order is shown.
    ''' </summary>
    Public Sub BefuelleComboMitEmailVorlagen(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Text = ""
        For y As Integer = 1 To 100
            If EmailVorlagen(y).Bezeichnung <> "" Then cb.Items.Add(EmailVorlagen(y).Bezeichnung)
            If EmailVorlagen(y).AlsStandard = 1 Then cb.Text = EmailVorlagen(y).Bezeichnung
            
        Next
        Return
    End Sub
    
    ''' <summary>
    ''' Lists the non-empty employee names of slots 1 to 100.
    ''' </summary>
    Public Sub BefuelleComboMitMitarbeitern(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Text = ""
        For y As Integer = 1 To 100
            If Mitarbeiter(y).Name <> "" Then cb.Items.Add(Mitarbeiter(y).Name)
        Next
        Return
    End Sub
    
    ''' <summary>
    ''' Reloads the payment types from disk on every call, then lists only the active, named entries
    ''' of slots 1 to 20, so the stored array must hold at least 21 elements.
    ''' </summary>
    Public Sub BefuelleComboMitZahlarten(cb As ComboBox)
        LadeZahlarten()
        cb.Items.Clear()
        cb.Text = ""
        For y As Integer = 1 To 20
            If Zahlarten(y).Aktiv=True And Zahlarten(y).Bezeichnung <> "" Then cb.Items.Add(Zahlarten(y).Bezeichnung)
        Next
        Return
    End Sub
    ''' <summary>
    ''' A fixed list of shipping types; nothing is preselected.
    ''' </summary>
    Public Sub BefuelleComboMitVersandarten(cb As ComboBox)
        
        cb.Items.Clear()
        cb.Text = ""
        cb.Items.Add("Vor Ort Service")
        cb.Items.Add("Lieferung frei Haus")
        cb.Items.Add("Lieferung per Postversand")
        cb.Items.Add("Lieferung per Spedition")
        cb.Items.Add("Lieferung von Drittfirma")
        cb.Items.Add("Nachnahme")
        cb.Items.Add("Selbstabholung")
        cb.Items.Add("Paketdienst")
        cb.Items.Add("DHL")
        cb.Items.Add("GLS")
        cb.Items.Add("DPD")
        cb.Items.Add("UPS")
        cb.Items.Add("Fedex")
        cb.Items.Add("Hermes")
        cb.Items.Add("EMS")
        
        Return
    End Sub

    ''' <summary>
    ''' Rewrites the four global price group labels on every call, so any other text stored in
    ''' PreisGruppenBezeichner(1) to (4) is replaced before the box is filled.
    ''' </summary>
    Public Sub BefuelleComboMitPreisgruppen(cb As ComboBox)
        mdl_hauptmodul.PreisGruppenBezeichner(1) = "Kundenpreis"
        mdl_hauptmodul.PreisGruppenBezeichner(2) = "Preisgruppe 2"
        mdl_hauptmodul.PreisGruppenBezeichner(3) = "Preisgruppe 3"
        mdl_hauptmodul.PreisGruppenBezeichner(4) = "Preisgruppe 4"
        cb.Items.Clear()
        cb.Text = ""
        
        For y As Integer = 1 To 4
            cb.Items.Add(mdl_hauptmodul.PreisGruppenBezeichner(y))
        Next
        Return
    End Sub

    ''' <summary>
    ''' Lists the printers installed on this machine; unlike the other fill methods, the Text is
    ''' left as it was.
    ''' </summary>
    Public Sub BefuelleComboMitDruckern(cb As ComboBox)
        cb.Items.Clear()
        For Each Drucker As String In PrinterSettings.InstalledPrinters
            cb.Items.Add(Drucker)
        Next
    End Sub

    ''' <summary>
    ''' Loads the article list sorted by designation when none is loaded yet, then adds at most the
    ''' first 400 designations.
    ''' </summary>
    Public Sub BefuelleComboMitArtikeln(cb As ComboBox)
        cb.Items.Clear()
        If MaxArtikelGeladen = 0 Then LadeArtikelDatenbankFuerArtikelliste("", "bezeichnung", "")
        Dim Anzahl As Integer = 400
        If MaxArtikelGeladen < 400 Then Anzahl = MaxArtikelGeladen
        For x As Integer = 1 To Anzahl
            cb.Items.Add(Artikelliste(x).Bezeichnung)
        Next
    End Sub
    
#End Region

#Region "Zahlarten Laden und Speichern"

    ''' <summary>
    ''' Loads the payment types from zahlarten.erp2 in the data folder. When the file is missing,
    ''' the defaults of ErstelleZahlarten are created and written, so the file exists after the
    ''' first call. The ReDim provides 21 empty slots for those defaults; a loaded file replaces the
    ''' whole array, size included.
    ''' </summary>
    Public Sub LadeZahlarten()
        Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "zahlarten.erp2")
        ReDim Zahlarten(20)
        If Not IO.File.Exists(DateiName) Then
            ErstelleZahlarten()
            SchreibeZahlarten()
        Else
            ' The BinaryFormatter must find the same ZahlartenStruct layout that wrote the file.
            Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
            Zahlarten = Deserialize(Of ZahlartenStruct())(fs)
            fs.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' FileMode.Create truncates an existing file, so it always holds exactly the current array.
    ''' </summary>
    Public Sub SchreibeZahlarten()
        Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "zahlarten.erp2")
        Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
        Serialize(fs, Zahlarten)
        fs.Dispose()
    End Sub

    ''' <summary>
    ''' The defaults occupy slots 1 to 17 and are all active except slot 7; slots 0 and 18 to 20
    ''' stay empty and inactive. Only slot 1 is marked for the cash book, and only slots 1 to 3 for
    ''' quick sale.
    ''' </summary>
    Public Sub ErstelleZahlarten()
        Zahlarten(1).Bezeichnung = "Barzahlung"
        Zahlarten(1).Fiscal = False
        Zahlarten(1).Kassenbuch = True
        Zahlarten(1).Schnellverkauf = True
        Zahlarten(2).Bezeichnung = "EC-Karte"
        Zahlarten(2).Fiscal = False
        Zahlarten(2).Schnellverkauf = True
        Zahlarten(3).Bezeichnung = "Kreditkarte"
        Zahlarten(3).Fiscal = False
        Zahlarten(3).Schnellverkauf = True
        Zahlarten(4).Bezeichnung = "Banküberweisung"
        Zahlarten(5).Bezeichnung = "Nachnahme"
        Zahlarten(6).Bezeichnung = "PayPal"
        Zahlarten(7).Bezeichnung = "Bankeinzug"
        Zahlarten(8).Bezeichnung = "Auf Rechnung"
        Zahlarten(9).Bezeichnung = "Amazon Payment"
        Zahlarten(10).Bezeichnung = "Selbstabholung"
        Zahlarten(11).Bezeichnung = "Shop Payment"
        Zahlarten(12).Bezeichnung = "Shop Sofortüberweisung"
        Zahlarten(13).Bezeichnung = "Shop Kreditkarte"
        Zahlarten(14).Bezeichnung = "Shop Paypal"
        Zahlarten(15).Bezeichnung = "Shop Nachnahme"
        Zahlarten(16).Bezeichnung = "Shop Selbstabholung"
        Zahlarten(17).Bezeichnung = "Shop Auf Rechnung"
        For x As Integer = 1 To 17
            Zahlarten(x).Aktiv = True
        Next
        Zahlarten(7).Aktiv = False
    End Sub

#End Region
    
#Region "Sonstiges"
    ''' <summary>
    ''' With EigeneKundennummernAktiv, the next number comes from GetNextKundenNummern with the
    ''' configured value. Otherwise it is the current time as yyMMddHHmmss: twelve digits, two each
    ''' for year, month, day, hour, minute and second. Two numbers created within the same second
    ''' are therefore identical.
    ''' </summary>
    Public Function GeneriereNeueKundennummer() As String
        Dim nnum As String = ""
        If My.Settings.EigeneKundennummernAktiv Then
            nnum = GetNextKundenNummern(My.Settings.EigeneKundennummer).ToString
        Else
            nnum = Format(Now(), "yyMMddHHmmss")
        End If
        Return nnum
    End Function
    
    ''' <summary>
    ''' The same timestamp scheme as the customer number, so it repeats within one second and sorts
    ''' by creation time.
    ''' </summary>
    Public Function GeneriereNeueArtikelnummer() As String
        Return Format(Now(), "yyMMddHHmmss")
    End Function    
#End Region

#Region "Stückliste - Codierungsfunktionen"
    
    ''' <summary>
    ''' Serialises the bill of materials in Stueckliste into one fixed-width string in
    ''' AktuellerArtikel(1).Stueckliste. Each entry with a non-zero quantity becomes a record of
    ''' article number, designation, quantity, purchase price, tax rate, unit and weight.
    ''' StueckListeDeCodieren reads these back as 50, 150, 9, 9, 5, 20 and 9 characters in this
    ''' order, so both methods must change together.
    ''' </summary>
    Public Sub StueckListeCodieren()
        ' Kriterien für die Stückliste:
        ' 1. Artikelnummer erfolgt durch bis zu 50 Stellen
        ' 2. 150 Stellen für Bezeichnung
        ' 3. 9 Stellen für Menge (Zahlenmäßig 6 Stellen)
        ' 4. 9 Stellen für EK (Zahlenmäßig 6 Stellen)
        ' 5. 8 Stellen für Steuersatz (Zahlenmäßig 2 Stellen)
        ' 6. 20 Stellen für Einheit
        ' 7. 9 Stellen für Gewicht (Zahlenmäßig 6 Stellen)
        AktuellerArtikel(1).Stueckliste = ""
        For x As Integer = 1 To 100
            If Stueckliste(x).Menge <> 0 Then
                ' Padding with spaces and then taking Left forces the exact width: a shorter value
                ' is filled with spaces, a longer one is cut.
                AktuellerArtikel(1).Stueckliste += Left(Stueckliste(x).Artikelnummer & Space(50), 50)
                AktuellerArtikel(1).Stueckliste += Left(Stueckliste(x).bezeichnung & Space(150), 150)
                ' "000000.00" gives nine characters for values from 0 up to just under one
                ' million, e.g. 2.5 becomes 000002.50 with the culture's decimal separator. Larger
                ' or negative values produce more characters and shift every following field.
                AktuellerArtikel(1).Stueckliste += Stueckliste(x).Menge.ToString("000000.00") 
                AktuellerArtikel(1).Stueckliste += Stueckliste(x).ek.ToString("000000.00") 
                AktuellerArtikel(1).Stueckliste += Stueckliste(x).steuersatz.ToString("00,00")
                AktuellerArtikel(1).Stueckliste += Left(Stueckliste(x).Einheit & Space(20), 20)
                AktuellerArtikel(1).Stueckliste += Stueckliste(x).gewicht.ToString("000000.00") 
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds Stueckliste, 101 empty slots, from AktuellerArtikel(1).Stueckliste by cutting the
    ''' fixed-width fields off the front of the remaining text. A string shorter than 200 characters
    ''' yields an empty list.
    ''' </summary>
    Public Sub StueckListeDeCodieren()
        ReDim Stueckliste(100)
        Dim RestStueckliste As String
        RestStueckliste = AktuellerArtikel(1).Stueckliste
        
        If RestStueckliste.Length < 200 Then Exit Sub
        
        Dim x As Integer = 1
        ' Each pass consumes one record, and the loop continues while more than 200 characters
        ' remain. Two records of 252 characters give 504, then 252, then 0, so exactly two entries
        ' are read. Entries fill from index 1, so at most 100 records fit.
        Do While RestStueckliste.Length > 200
            Stueckliste(x).Artikelnummer = Trim(Left(RestStueckliste, 50))
            RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 50)
            Stueckliste(x).bezeichnung = Trim(Left(RestStueckliste, 150))
            RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 150)
            ' The numeric fields are assigned as text and converted implicitly with the current
            ' culture, matching what StueckListeCodieren wrote only under the same culture
            ' settings.
            Stueckliste(x).Menge = Left(RestStueckliste, 9)
            RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 9)
            Stueckliste(x).ek = Left(RestStueckliste, 9)
            RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 9)
            Stueckliste(x).steuersatz = Left(RestStueckliste, 5)
            RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 5)
            Stueckliste(x).Einheit = Trim(Left(RestStueckliste, 20))
            RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 20)
            Stueckliste(x).gewicht = Left(RestStueckliste, 9)
            x += 1
            ' Weight is the last field of a record; stripping it only when more than nine
            ' characters remain empties the string at the end of the final record.
            If Len(RestStueckliste) > 9 Then
                RestStueckliste = Right(RestStueckliste, Len(RestStueckliste) - 9)
            Else
                RestStueckliste = ""
            End If
        Loop
    End Sub
    
#End Region
    
#Region "EMailanhänge löschen"
    
    ''' <summary>
    ''' Deletes every file below MailAttachements in the data folder, subfolders included, whose
    ''' name starts with UniqueID. A missing MailAttachements folder makes Directory.GetFiles throw.
    ''' </summary>
    Public Sub LoescheEmailAnlagenVonDatentraeger(UniqueID As String)
        Dim files As String() = Directory.GetFiles(IO.Path.Combine(TelreNo_DatenOrdner, "MailAttachements"), UniqueID & "*.*", SearchOption.AllDirectories)
        For Each datei As String In files
            File.Delete(datei)
        Next
    End Sub

#End Region
    
#Region "QuickLinks Laden und Speichern"

    ''' <summary>
    ''' Loads the quick links from quicklinks.erp2. When the file is missing, three default entries
    ''' are created in a 201-slot array and written at once; otherwise the file's array replaces the
    ''' whole one.
    ''' </summary>
    Public Sub LadeQuicklinks()
        
        Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "quicklinks.erp2")
        ReDim Quicklinks(200)
        
        If Not IO.File.Exists(DateiName) Then
            Quicklinks(1).Bezeichnung = "TelreNo Online Handbuch (URL)"
            Quicklinks(1).URL = "https://www.torlevia.example/handbuch.asp?handbuch=erp2"
            Quicklinks(2).Bezeichnung = "Editor (EXE)"
            Quicklinks(2).URL = "notepad.exe"
            Quicklinks(3).Bezeichnung = "Quicklinks in den Einstellungen bearbeiten"
            Quicklinks(3).URL = "Settings"
            SchreibeQuicklinks()
        Else
            Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
            Quicklinks = Deserialize(Of QuicklinksStruct())(fs)
            fs.Dispose()
        End If
        Return
        
    End Sub

    ''' <summary>
    ''' Overwrites the file with the current array.
    ''' </summary>
    Public Sub SchreibeQuicklinks()
        
        Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "quicklinks.erp2")
        Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
        Serialize(fs, Quicklinks)
        fs.Dispose()
    End Sub

#End Region
    
#Region "AutoComplete-Funktionen"
    
    ''' <summary>
    ''' Unlike most lists here, the e-mail autocomplete file lives in TelreNo_LokalerOrdner, so it
    ''' belongs to this machine rather than the shared data folder. A missing file is created from
    ''' the empty array of MaxAutoCompleteAnzahl + 1 slots.
    ''' </summary>
    Public Sub LadeAutoCompleteListe()
        ReDim EmailAutoComplete(MaxAutoCompleteAnzahl)
        Dim DateiName As String = IO.Path.Combine(TelreNo_LokalerOrdner, "autoComplete.erp2")
        If Not IO.File.Exists(DateiName) Then
            SchreibeAutocompleteListe()
        Else
            Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
            EmailAutoComplete = Deserialize(Of AutoCompleteStruct())(fs)
            fs.Dispose()
        End If
        Return
    End Sub

    ''' <summary>
    ''' Overwrites the local autocomplete file with the current array.
    ''' </summary>
    Public Sub SchreibeAutocompleteListe()
        Dim DateiName As String = IO.Path.Combine(TelreNo_LokalerOrdner, "autoComplete.erp2")
        Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
        Serialize(fs, EmailAutoComplete)
        fs.Dispose()
    End Sub

#End Region
    
#Region "BinaryArrayToString und Konvertierungshelfer"
    
    ''' <summary>
    ''' Encodes with Encoding.Default, so the bytes depend on the machine's default encoding;
    ''' ByteArrayToTextString must use the same encoding to read them back.
    ''' </summary>
    Public Function TextStringToByteArray(ByRef str As String) As Byte()
        Dim enc As System.Text.Encoding = System.Text.Encoding.Default
        
        Return enc.GetBytes(str)
    End Function
    ''' <summary>
    ''' Reverse of TextStringToByteArray, using the same Encoding.Default.
    ''' </summary>
    Public Function ByteArrayToTextString(ByRef Barr As Byte()) As String
        Dim enc As System.Text.Encoding = System.Text.Encoding.Default
        
        Return enc.GetString(Barr)
    End Function
    
    ''' <summary>
    ''' Returns Base64 text rather than decoded characters: the bytes 72, 105 become "SGk=".
    ''' </summary>
    Public Function ByteArrayToString(ByRef Barr As Byte()) As String
        Return Convert.ToBase64String(Barr)
    End Function

    ''' <summary>
    ''' UTF-8 encoding, so "ä" becomes the two bytes 195, 164.
    ''' </summary>
    Public Function StrToByteArray(str As String) As Byte()
        Dim encoding As New System.Text.UTF8Encoding
        Return encoding.GetBytes(str)
    End Function

    ''' <summary>
    ''' Decodes UTF-8; byte sequences that are not valid UTF-8 become replacement characters instead
    ''' of throwing.
    ''' </summary>
    Public Function ByteArrayToStr(byteArray As Byte()) As String
        Dim Ergebnis As String
        Dim encoding As New System.Text.UTF8Encoding
        Ergebnis = encoding.GetString(byteArray)
        Return Ergebnis
    End Function
#End Region  
    
#Region "XML-Serialisierung"
    
    ''' <summary>
    ''' Writes obj as XML, replacing any existing file because of FileMode.Create.
    ''' </summary>
    Sub SerializeXml(fi As System.IO.FileInfo, obj As Object)
        Using strm As System.IO.FileStream = fi.Open(System.IO.FileMode.Create)
            SerializeXml(strm, obj)
        End Using
    End Sub
    ''' <summary>
    ''' The serializer is built for the runtime type of obj, so the reader must request that same
    ''' type in DeserializeXml.
    ''' </summary>
    Sub SerializeXml(strm As System.IO.Stream, obj As Object)
        Dim serializer As New System.Xml.Serialization.XmlSerializer(obj.GetType)
        serializer.Serialize(strm, obj)
    End Sub
    ''' <summary>
    ''' Opens the file read-only; Using closes it after reading.
    ''' </summary>
    Function DeserializeXml(Of T)(fi As System.IO.FileInfo) As T
        Using strm As System.IO.FileStream = fi.OpenRead()
            Return DeserializeXml(Of T)(strm)
        End Using
    End Function
    ''' <summary>
    ''' DirectCast throws InvalidCastException when the stream's root object is not of type T.
    ''' </summary>
    Function DeserializeXml(Of T)(strm As System.IO.Stream) As T
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(T))
        Return DirectCast(serializer.Deserialize(strm), T)
    End Function
#End Region
    
#Region "Binär-Serialisierung"
    
    ''' <summary>
    ''' Binary counterpart of SerializeXml; the load and save methods of this module pass their
    ''' FileStream straight to the stream overload.
    ''' </summary>
    Sub Serialize(fi As System.IO.FileInfo, obj As Object)
        Using strm As System.IO.FileStream = fi.Open(System.IO.FileMode.Create)
            Serialize(strm, obj)
        End Using
    End Sub
    ''' <summary>
    ''' The BinaryFormatter requires every type in the object graph to be marked Serializable, as
    ''' TNode and UmsatzAuswertungsStruct are; a stored file stays tied to the exact type and field
    ''' layout.
    ''' </summary>
    Sub Serialize(strm As System.IO.Stream, obj As Object)
        Dim serializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        serializer.Serialize(strm, obj)
    End Sub
    ''' <summary>
    ''' Opens the file read-only; Using closes it after reading.
    ''' </summary>
    Function Deserialize(Of T)(fi As System.IO.FileInfo) As T
        Using strm As System.IO.FileStream = fi.OpenRead()
            Return Deserialize(Of T)(strm)
        End Using
    End Function
    ''' <summary>
    ''' DirectCast throws when the stored object is not of type T, for example a file written from a
    ''' different array type.
    ''' </summary>
    Function Deserialize(Of T)(strm As System.IO.Stream) As T
        Dim serializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Return DirectCast(serializer.Deserialize(strm), T)
    End Function
#End Region    
#Region "Email-Vorlagen Laden und Speichern"
    
    ''' <summary>
    ''' Writes EmailVorlagen to MailVorlagen.erp2; any error is swallowed, so a failed write leaves
    ''' no message.
    ''' </summary>
    Public Sub SchreibeEmailVorlagen()
        Try
            Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "MailVorlagen.erp2")
            Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
            Serialize(fs, EmailVorlagen)
            fs.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The ReDim to MaxEmailVorlagenAnzeige comes before the file check, so a missing file is
    ''' created from empty templates and an existing one replaces the array. Errors appear in a
    ''' message box; a failed read leaves the empty array from the ReDim.
    ''' </summary>
    Public Sub LadeEmailVorlagen()
        Try
            Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "MailVorlagen.erp2")
            ReDim EmailVorlagen(MaxEmailVorlagenAnzeige)
            If Not IO.File.Exists(DateiName) Then
                SchreibeEmailVorlagen()
            Else
                Using fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
                    EmailVorlagen = Deserialize(Of EmailvorlagenStructure())(fs)
                End Using
            End If
            Return
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Email-Vorlagen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region    
#Region "Speed-Test mit großen Dateien"
    
    ''' <summary>
    ''' Builds 100,001 records and writes them to a file of the given name in the data folder.
    ''' Element x holds x * 16700.76543 (element 0 stays 0), and each element carries four copies of
    ''' the same long text. Write errors are ignored.
    ''' </summary>
    Public Sub SchreibeGroßeDatei(Dateiname As String)
        ReDim SpeedTestDaten(100000)
        For x As Integer = 1 To 100000
            SpeedTestDaten(x).GroßeZahl = SpeedTestDaten(x - 1).GroßeZahl + 16700.76543
            SpeedTestDaten(x).LangerText = "hiaksdf asdfiaksdfmaösdfasm dapsdf8 a0sd8 fhasd fnasdu aghsdpu föansd fuasgd7f pasud fhasu fpasgdufhasödifasdhfupasgdfuiba##asd# fa#sdf asodf asdzfasdnasmdfm, asdkf kasdfhasdfasdnf ansdfjashkdas ljansfdk nasdjkf böasdnf asdn fhashkjd afjklsdb fhasbdl fjöasbd fjkasb fasldjk fbasdj föajsdhzasdtasdpasdupfh asn dfjnasjdbf wjqnsdb södufbpasduf asydui f"
            SpeedTestDaten(x).LangerText1 = "hiaksdf asdfiaksdfmaösdfasm dapsdf8 a0sd8 fhasd fnasdu aghsdpu föansd fuasgd7f pasud fhasu fpasgdufhasödifasdhfupasgdfuiba##asd# fa#sdf asodf asdzfasdnasmdfm, asdkf kasdfhasdfasdnf ansdfjashkdas ljansfdk nasdjkf böasdnf asdn fhashkjd afjklsdb fhasbdl fjöasbd fjkasb fasldjk fbasdj föajsdhzasdtasdpasdupfh asn dfjnasjdbf wjqnsdb södufbpasduf asydui f"
            SpeedTestDaten(x).LangerText2 = "hiaksdf asdfiaksdfmaösdfasm dapsdf8 a0sd8 fhasd fnasdu aghsdpu föansd fuasgd7f pasud fhasu fpasgdufhasödifasdhfupasgdfuiba##asd# fa#sdf asodf asdzfasdnasmdfm, asdkf kasdfhasdfasdnf ansdfjashkdas ljansfdk nasdjkf böasdnf asdn fhashkjd afjklsdb fhasbdl fjöasbd fjkasb fasldjk fbasdj föajsdhzasdtasdpasdupfh asn dfjnasjdbf wjqnsdb södufbpasduf asydui f"
            SpeedTestDaten(x).LangerText3 = "hiaksdf asdfiaksdfmaösdfasm dapsdf8 a0sd8 fhasd fnasdu aghsdpu föansd fuasgd7f pasud fhasu fpasgdufhasödifasdhfupasgdfuiba##asd# fa#sdf asodf asdzfasdnasmdfm, asdkf kasdfhasdfasdnf ansdfjashkdas ljansfdk nasdjkf böasdnf asdn fhashkjd afjklsdb fhasbdl fjöasbd fjkasb fasldjk fbasdj föajsdhzasdtasdpasdupfh asn dfjnasjdbf wjqnsdb södufbpasduf asydui f"
        Next

        Try
            ' Dateiname and DateiName are the same variable, since Visual Basic ignores case.
            Dateiname = IO.Path.Combine(TelreNo_DatenOrdner, Dateiname)
            Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
            Serialize(fs, SpeedTestDaten)
            fs.Dispose()
        Catch 
        End Try
    End Sub
    
#End Region

    ''' <summary>
    ''' Starts a web address, document or program; a target that cannot be started gives a message.
    ''' </summary>
    Public Sub OeffneLink(ByVal Ziel As String)
        OeffneLink(New ProcessStartInfo(Ziel))
    End Sub

    ''' <summary>
    ''' Only Win32Exception is caught; other exceptions reach the caller. The string overload above
    ''' wraps its target in a ProcessStartInfo and ends up here.
    ''' </summary>
    Public Sub OeffneLink(ByVal Ziel As ProcessStartInfo)
        ' Unter Mono wirft Process.Start, wenn kein Programm für das Ziel eingerichtet ist
        Try
            Process.Start(Ziel)
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show(Ziel.FileName & " konnte nicht geöffnet werden:" & vbCrLf & ex.Message, "Aufruf nicht möglich", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "GoogleMaps anzeigen"
    
    ''' <summary>
    ''' Opens a Google Maps URL for the given address. With LokalePostAdresse empty it shows the
    ''' place; otherwise it shows directions from the own address to it. The placeholders SSSS, PPPP
    ''' and OOOO are replaced with spaces turned into "+": street "Haupt Str 5", code "1010", town
    ''' "Wien" end the URL in "Haupt+Str+5,+1010+Wien". Other characters go in unchanged, and the
    ''' URL is also kept in GlobalGoogleMapsURL.
    ''' </summary>
    Public Sub GoogleMapsSuche(Strasse As String, Postleitzahl As String, Ort As String)
        
        Dim UrlGoogleMaps As String = ""
        Dim eigeneAdresse As String
        
        eigeneAdresse = Replace(My.Settings.LokalePostAdresse, " ", "+")
        If eigeneAdresse = "" Then
            UrlGoogleMaps = "https://www.google.com/maps/place/SSSS,+PPPP+OOOO"
        Else
            UrlGoogleMaps = "https://www.google.com/maps/dir/" & eigeneAdresse & "/SSSS,+PPPP+OOOO"
        End If
        
        UrlGoogleMaps = UrlGoogleMaps.Replace("SSSS", Strasse.Replace(" ", "+"))
        UrlGoogleMaps = UrlGoogleMaps.Replace("PPPP", Postleitzahl.Replace(" ", "+"))
        UrlGoogleMaps = UrlGoogleMaps.Replace("OOOO", Ort.Replace(" ", "+"))
        GlobalGoogleMapsURL = UrlGoogleMaps
        OeffneLink(UrlGoogleMaps)
        Return
    End Sub
#End Region
    
#Region "EDIK Online suche"
    
    ''' <summary>
    ''' Inserts SuchString unchanged at both #KUNDE# places of the edict search query and opens the
    ''' result through OeffneLink.
    ''' </summary>
    Public Sub EdiktSuche(SuchString As String)
        Dim UrlEdikt As String
        UrlEdikt = "https://edikte.justiz.gv.at/edikte/id/idedi8.nsf/suchedi?SearchView&subf=v&SearchOrder=4&FT=#KUNDE#&SDatArt1=&SDatWert3=&SDatWert4=&SDatWert1=&SDatWert2=&ftquery=Neustadt&query=%28%28#KUNDE#%29%29"
        UrlEdikt = UrlEdikt.Replace("#KUNDE#", SuchString)
        OeffneLink(UrlEdikt)
        Return
    End Sub

#End Region
    
#Region "TreeView Laden und Speichern"
    
    ''' <summary>
    ''' Wraps each top-level node of the tree in a TNode and writes the list with the
    ''' BinaryFormatter, replacing the file; child nodes travel inside their parents.
    ''' </summary>
    Sub SaveNodes(TV As TreeView, filePath As String)
        Dim nodes As New List(Of TNode)
        For Each tn As TreeNode In TV.Nodes
            Dim _tN As New TNode
            _tN.tn = tn
            nodes.Add(_tN)
        Next
        
        
        Using fs As System.IO.FileStream = System.IO.File.Open(filePath, IO.FileMode.Create)
            Dim bF As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            bF.Serialize(fs, nodes)
        End Using
    End Sub
    ''' <summary>
    ''' A missing file is first written from the current tree, so loading it back reproduces the
    ''' same nodes. The deserialized nodes are new objects that replace the tree's content.
    ''' </summary>
    Sub LoadNodes(TV As TreeView, filePath As String)
        If Not System.IO.File.Exists(filePath) Then SaveNodes(TV, filePath)
        TV.Nodes.Clear()
        Dim nodes As New List(Of TNode)
        
        Using fs As System.IO.FileStream = System.IO.File.Open(filePath, IO.FileMode.Open)
            Dim bF As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' The Object result is assigned without a cast, relying on late binding; a file
            ' holding another type fails here.
            nodes = bF.Deserialize(fs)
        End Using
        
        For Each n As TNode In nodes
            TV.Nodes.Add(n.tn)
        Next
    End Sub
#End Region
    
#Region "Vernamcode für Passwortverschlüsselung Datenbanken"
    
    ''' <summary>
    ''' Symmetric XOR cipher: the password is repeated to the text's length, and each character code
    ''' is XORed with the matching password character. Calling it again with the same password
    ''' restores the text. "A" (65) with "a" (97) gives 32, a space.
    ''' </summary>
    Public Function VernamCode(ByVal sOriginal As String, ByVal sPassword As String) As String
        Dim ende As Integer
        Dim ergebnis As String
        Dim zaehler As Integer
        Dim pwd As Byte
        Dim o As Byte
        
        ergebnis = ""
        zaehler = 1
        
        ' einmal das Passwort-Arrey bis zum Ende des Klartexts füllen
        For ende = Len(sPassword) + 1 To Len(sOriginal)
            ' Each appended character copies the password from its front as it grows, so "ab" for
            ' a five-character text becomes "ababa".
            sPassword = sPassword + Mid(sPassword, zaehler, 1)
            zaehler = zaehler + 1
            If zaehler > Len(sPassword) Then zaehler = 1
        Next
        
        For ende = 1 To Len(sOriginal)
            o = Asc(Mid(sOriginal, ende, 1))
            pwd = Asc(Mid(sPassword, ende, 1))
            ' The output can contain control characters, so it is not necessarily printable text.
            ergebnis = ergebnis & Chr(o Xor pwd)
        Next
        
        Return ergebnis
    End Function

#End Region
    
#Region "FTP-Funktionen"
    
    ''' <summary>
    ''' Lists the names in an FTP directory, then deletes files from it. When Artikelnummer is "",
    ''' every listed file is deleted; otherwise only names containing Artikelnummer followed by "_"
    ''' are. The returned list holds every name that was listed, deleted ones included. Any error is
    ''' shown in a message box, and the names read so far are returned.
    ''' </summary>
    Public Function ListRemoteFiles(ftpAddress As String, ftpUser As String, ftpPassword As String, Artikelnummer As String) As List(Of String)
        Dim lstFTPItem As New List(Of String)
        Dim ftpRequest As FtpWebRequest = Nothing
        Dim ftpResponse As FtpWebResponse = Nothing
        Dim ftpStream As StreamReader = Nothing
        Dim TextAusgabe As String = ""
        
        Try
            ftpRequest = CType(WebRequest.Create(ftpAddress), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(ftpUser, ftpPassword)
                .Method = WebRequestMethods.Ftp.ListDirectory
            End With
            ftpResponse = CType(ftpRequest.GetResponse, FtpWebResponse)
            ftpStream = New StreamReader(ftpResponse.GetResponseStream)
            If ftpStream IsNot Nothing Then
                TextAusgabe = ftpStream.ReadLine
            End If
            While TextAusgabe IsNot Nothing
                lstFTPItem.Add(TextAusgabe)
                TextAusgabe = ftpStream.ReadLine
            End While
            
            If Artikelnummer = "" Then
                For Each ftpListElement As String In lstFTPItem
                    With CType(FtpWebRequest.Create(ftpAddress & "/" & ftpListElement), FtpWebRequest)
                        .Credentials = New System.Net.NetworkCredential(ftpUser, ftpPassword)
                        .Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                        
                        Dim result As FtpWebResponse = DirectCast(.GetResponse, FtpWebResponse)
                        result.Close()
                    End With
                Next
            Else
                For Each ftpListElement As String In lstFTPItem
                    ' Contains matches anywhere in the name: "A12" hits "A12_1.jpg" and also
                    ' "XA12_2.jpg".
                    If ftpListElement.Contains(Artikelnummer & "_") Then
                        With CType(FtpWebRequest.Create(ftpAddress & "/" & ftpListElement), FtpWebRequest)
                            .Credentials = New System.Net.NetworkCredential(ftpUser, ftpPassword)
                            .Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                            
                            Dim result As FtpWebResponse = DirectCast(.GetResponse, FtpWebResponse)
                            result.Close()
                        End With
                    End If
                Next
                
                
            End If
            
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally closes the listing response and reader whether or not a delete failed; each
            ' delete response is closed right after its request.
            If ftpResponse IsNot Nothing Then
                ftpResponse.Close()
                ftpResponse = Nothing
            End If
            If ftpStream IsNot Nothing Then
                ftpStream.Close()
                ftpStream = Nothing
            End If
        End Try
        Return lstFTPItem
    End Function
#End Region

#Region "Export-Funktionen"

    ''' <summary>
    ''' Writes all columns and items of a ListView as semicolon-separated UTF-8 text. Every value is
    ''' in double quotes with inner quotes doubled, so He said "hi" becomes "He said ""hi""". Every
    ''' value, the last included, is followed by ";". Any exception returns False, e.g. an item with
    ''' fewer subitems than columns.
    ''' </summary>
    Public Function ExportListViewToCSV(filename As String, lv As ListView) As Boolean
        ' The old file is deleted first because the writer opens it in append mode.
        If IO.File.Exists(filename) Then IO.File.Delete(filename)
        Try
            Using sw As New StreamWriter(filename, True, System.Text.Encoding.UTF8)
            For x As Integer = 0 To lv.Columns.Count - 1
                sw.Write("""" & lv.Columns(x).Text.Replace("""", """""") & """;")
            Next
            sw.WriteLine()
            For y As Integer = 0 To lv.Items.Count - 1
                For x As Integer = 0 To lv.Columns.Count - 1
                    sw.Write("""" & lv.Items(y).SubItems(x).Text.Replace("""", """""") & """;")
                Next
                sw.WriteLine()
            Next
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Writes a DataGridView's data as tab-separated UTF-16 text: the column Names, not header
    ''' texts, as the first line, then every row of the bound DataTable read by column index. The
    ''' grid must be bound to a DataTable whose columns are in the grid's order. Only IOException is
    ''' caught and shown.
    ''' </summary>
    Public Sub ExportDataGridContentToCSVFile(DatenContainer As DataGridView, Filename As String)
        Dim LetzteSpalte As Integer = DatenContainer.ColumnCount - 1
        Dim Tabelle As DataTable = CType(DatenContainer.DataSource, DataTable)
        Dim Trenner As String = vbTab
        Try
            Using sw As New StreamWriter(Filename, False, System.Text.Encoding.Unicode)
                For x As Integer = 0 To LetzteSpalte
                    sw.Write(DatenContainer.Columns(x).Name)
                    If x < LetzteSpalte Then sw.Write(Trenner)
                Next
                sw.Write(sw.NewLine)
                For Each Zeile As DataRow In Tabelle.Rows
                    For x As Integer = 0 To LetzteSpalte
                        ' Line breaks and tabs inside a value become spaces, so each record stays
                        ' on one line and in its column; DBNull writes nothing between the
                        ' separators.
                        If Not Convert.IsDBNull(Zeile(x)) Then sw.Write(Zeile(x).ToString.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " "))
                        If x < LetzteSpalte Then sw.Write(Trenner)
                    Next
                    sw.Write(sw.NewLine)
                Next
            End Using
        Catch ex As IOException
            MessageBox.Show(ex.Message, "Exportfehler")
        End Try
    End Sub

    ''' <summary>
    ''' Runs SQLString against the given database and shows the result in frm_DatenGrid. It writes
    ''' the result as XML beside the CSV, where every "csv" in the path becomes "xml" (export.csv
    ''' gives export.xml), and finally writes the CSV from that grid. Any failure shows the SQL
    ''' text.
    ''' </summary>
    Public Sub ExportAccessTabelleinCSV(DatenbankName As String, SQLString As String, CSVDatei As String, dbPasswort As String, Optional Zusatzinfo As String = "TelreNo")
        Try
            Dim Verbindung As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DatenbankName & "; Jet OLEDB:Database Password=" & dbPasswort & ";")
            Dim Adapter As New OleDb.OleDbDataAdapter(SQLString, Verbindung)
            Dim Tabelle As New DataTable(Zusatzinfo)
            Dim ds As New DataSet
            Adapter.Fill(Tabelle)
            ' The grid binding must come before the export call at the end, which reads the
            ' DataTable back from DataSource.
            frm_DatenGrid.DataGridView1.DataSource = Tabelle
            ds.Tables.Add(Tabelle)
            ' The data set name carries the export time.
            ds.DataSetName = "TelreNo_XML_Export_" & Now.ToString("dd.MM.yyyy_HH.mm")
            ds.Tables(0).TableName = Zusatzinfo
            Dim XMLDatei As String = CSVDatei.Replace("csv", "xml")
            ds.WriteXml(XMLDatei, XmlWriteMode.IgnoreSchema)
            Verbindung.Close()
            ds.Dispose()
            Tabelle.Dispose()
            Adapter.Dispose()
            Verbindung.Dispose()
            ExportDataGridContentToCSVFile(frm_DatenGrid.DataGridView1, CSVDatei)
        Catch ex As Exception
            MessageBox.Show("Diese Datenbankabfrage brachte einen Fehler, daher kann kein Ergebnis angezeigt werden!" & vbCrLf & vbCrLf & SQLString, "SQL-Fehler in der Abfrage", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Exports every article with gesperrt 0 and Web 1 as comma-separated lines to a fixed-name
    ''' file on the desktop, overwriting an earlier one. Progress goes to the main form's shop panel
    ''' and to the settings form whenever those are visible, and the number of exported articles is
    ''' shown at the end.
    ''' </summary>
    Public Sub WIX_CSV_Export()
        LadeArtikelDatenbankFuerArtikelliste("", "Artikelnummer", "")
        If frm_Hauptform.Panel_Onlineshop.Visible Then
            frm_Hauptform.ProgressBar_Upload.Visible = True
            frm_Hauptform.ProgressBar_Upload.Minimum = 1
            ' The minimum is 1 because Value is set to the loop index, which starts at 1.
            frm_Hauptform.ProgressBar_Upload.Maximum = MaxArtikelGeladen + 5
            frm_Hauptform.lbl_UploadFortschritt.Visible = True
            frm_Hauptform.lbl_UploadFortschritt.Text = "Uploadfortschritt"
        End If
        Dim DateiNr As Integer = FreeFile()
        FileOpen(DateiNr, IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "TelreNo_WIX_Artikelexport.csv"), OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        PrintLine(DateiNr, "handleId,fieldType,name,description,productImageUrl,collection,sku,ribbon,price,surcharge,visible,discountMode,discountValue,inventory,weight,additionalInfoTitle1,additionalInfoDescription1")
        Dim Zeile As String = ""
        Dim Bilder As String = ""
        Dim Preis As String = ""
        Dim Bestand As String = ""
        Dim Kategorie As String = ""
        Dim Zaehler As Integer = 0
        For x As Integer = 1 To MaxArtikelGeladen
            If frm_Hauptform.Panel_Onlineshop.Visible Then frm_Hauptform.ProgressBar_Upload.Value = x
            If Artikelliste(x).gesperrt = 0 And Artikelliste(x).Web = 1 Then
                Zaehler += 1
                If frm_Hauptform.Panel_Onlineshop.Visible Then
                    frm_Hauptform.lbl_UploadFortschritt.Text = "[" & Zaehler.ToString & "] " & Artikelliste(x).Bezeichnung
                    frm_Hauptform.lbl_UploadFortschritt.Refresh()
                End If
                If frm_Einstellungen.Visible Then
                    frm_Einstellungen.Label_Artikelexport.Text = "[" & Zaehler.ToString & "] " & Artikelliste(x).Bezeichnung
                    frm_Einstellungen.Label_Artikelexport.Refresh()
                End If
                If My.Settings.WIX_Bruttopreise Then
                    ' Gross price is net / 100 * (100 + rate), so 100 at 20 % gives 120.
                    Preis = FormatNumber(Artikelliste(x).VK.Einzelpreis / 100 * (100 + Artikelliste(x).Steuersatz), 2)
                Else
                    Preis = FormatNumber(Artikelliste(x).VK.Einzelpreis, 2)
                End If
                ' Turns the culture-formatted number into a dot decimal without grouping:
                ' "1.234,50" becomes "1234.50". This presumes a culture with "." grouping and ","
                ' decimals.
                Preis = Replace(Preis, ".", "")
                Preis = Replace(Preis, ",", ".")
                If My.Settings.WIX_URL <> "" Then
                    Bilder = ""
                    ' Each file in Produktfotos whose name starts with the article number and "_"
                    ' becomes a URL under WIX_URL; the URLs are joined with ";", a trailing one
                    ' included.
                    For Each Datei As String In Directory.GetFiles(IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos"), Artikelliste(x).Artikelnummer & "_*.*", SearchOption.AllDirectories)
                        Bilder = Bilder & My.Settings.WIX_URL & "/Produktfotos/" & IO.Path.GetFileName(Datei) & ";"
                    Next
                End If
                Bestand = ""
                ' Without WIX_Verfuegbarkeiten every article is InStock. With it, WIX_OutOfStock
                ' turns stock below 1 into OutOfStock, and WIX_ExakteStueckzahlen writes a
                ' positive stock as the number itself, e.g. 1.250 becomes 1250.
                If Not My.Settings.WIX_Verfuegbarkeiten Then
                    Bestand = "InStock"
                Else
                    Bestand = "InStock"
                    If My.Settings.WIX_OutOfStock Then
                        If Artikelliste(x).Bestand < 1 Then Bestand = "OutOfStock"
                    End If
                    If My.Settings.WIX_ExakteStueckzahlen And Artikelliste(x).Bestand > 0 Then
                        Bestand = FormatNumber(Artikelliste(x).Bestand, 0)
                        Bestand = Replace(Bestand, ".", "")
                    End If
                End If
                Kategorie = ""
                ' The first product group whose Kuerzel equals the article's group supplies the
                ' category; without a match it stays empty.
                For y As Integer = 1 To 100
                    If Warengruppen(y).Kuerzel = Artikelliste(x).Warengruppe Then
                        Kategorie = Warengruppen(y).Bezeichnung
                        Exit For
                    End If
                Next
                ' The fields follow the header order. The name has quotes turned into apostrophes
                ' and is cut to 78 characters. The description is converted from RTF to HTML,
                ' freed of line breaks and cut to 7998. SKU and ribbon are cut to 20 each, and the
                ' surcharge field stays empty.
                Zeile = """" & Artikelliste(x).Artikelnummer & """,Product,""" & Left(Replace(Artikelliste(x).Bezeichnung, """", "'"), 78) & """,""" & Left(Replace(ConvertRTFToHTMLFuerOnlineshop(Artikelliste(x).WebText), vbCrLf, ""), 7998) & """," & Bilder & "," & Kategorie & "," & Left(Artikelliste(x).Artikelnummer, 20) & ",""" & Left(Artikelliste(x).WebFlag, 20) & """," & Preis & "," & ",true,PERCENT,0.0," & Bestand & "," & Replace(FormatNumber(Artikelliste(x).Gewicht, 2), ",", ".") & ",Übersicht,""" & Replace(Artikelliste(x).WebKurzText, vbCrLf, "") & """"
                ' Umlauts and ß are spelled out with plain ASCII letters.
                Zeile = Zeile.Replace("ß", "ss")
                Zeile = Zeile.Replace("ö", "oe")
                Zeile = Zeile.Replace("Ö", "Oe")
                Zeile = Zeile.Replace("Ä", "Ae")
                Zeile = Zeile.Replace("ä", "ae")
                Zeile = Zeile.Replace("Ü", "Ue")
                Zeile = Zeile.Replace("ü", "ue")
                ' "&" is replaced before the other entities, so the "&" inside the entities added
                ' next is not escaped a second time.
                Zeile = Zeile.Replace("&", "&amp;")
                Zeile = Zeile.Replace("®", "&reg;")
                Zeile = Zeile.Replace("€", "&euro;")
                Zeile = Zeile.Replace("§", "&sect;")
                ' PrintLine appends a line break; FileOpen in Output mode truncated the file
                ' beforehand.
                PrintLine(DateiNr, Zeile)
            End If
        Next
        FileClose(DateiNr)
        If frm_Hauptform.Panel_Onlineshop.Visible Then frm_Hauptform.lbl_UploadFortschritt.Text = Zaehler.ToString & " Artikel exportiert"
        If frm_Einstellungen.Visible Then frm_Einstellungen.Label_Artikelexport.Text = Zaehler.ToString & " Artikel exportiert"
        MessageBox.Show("Die Exportdatei wurde auf dem Desktop gespeichert!", "Gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Same selection and progress handling as WIX_CSV_Export, reusing its WIX_ price, image URL
    ''' and stock settings. The file has a different column set, though, and is built entirely in
    ''' memory before being written at once to a second desktop file.
    ''' </summary>
    Public Sub WOO_CSV_Export()
        LadeArtikelDatenbankFuerArtikelliste("", "Artikelnummer", "")
        If frm_Hauptform.Panel_Onlineshop.Visible Then
            frm_Hauptform.ProgressBar_Upload.Visible = True
            frm_Hauptform.ProgressBar_Upload.Minimum = 1
            frm_Hauptform.ProgressBar_Upload.Maximum = MaxArtikelGeladen + 5
            frm_Hauptform.lbl_UploadFortschritt.Visible = True
            frm_Hauptform.lbl_UploadFortschritt.Text = "Uploadfortschritt"
        End If
        Dim Zeile As String = ""
        Dim Bilder As String = ""
        Dim Preis As String = ""
        Dim AufLager As String = ""
        Dim Bestand As String = ""
        Dim Kategorie As String = ""
        Dim Zaehler As Integer = 0
        Dim CSVInhalt As String = ""
        Dim rtb As New RichTextBox
        Dim Beschreibung As String = ""
        Dim Kopfzeile As String = "ID,Type,SKU,Name,Published,'Is featured?','Visibility in catalog','Short description',Description,'In stock?',Stock,'Purchase note','Sale price','Regular price',Categories,Tags,Images,Position"
        ' Header names containing spaces are written with single quotes in the literal and turned
        ' into double quotes here.
        Kopfzeile = Kopfzeile.Replace("'", """")
        CSVInhalt = CSVInhalt & Kopfzeile & vbCrLf
        Dim sw As StreamWriter
        For x As Integer = 1 To MaxArtikelGeladen
            If frm_Hauptform.Panel_Onlineshop.Visible Then frm_Hauptform.ProgressBar_Upload.Value = x
            If Artikelliste(x).gesperrt = 0 And Artikelliste(x).Web = 1 Then
                Zaehler += 1
                If frm_Hauptform.Panel_Onlineshop.Visible Then
                    frm_Hauptform.lbl_UploadFortschritt.Text = "[" & Zaehler.ToString & "] " & Artikelliste(x).Bezeichnung
                    frm_Hauptform.lbl_UploadFortschritt.Refresh()
                End If
                If frm_Einstellungen.Visible Then
                    frm_Einstellungen.Label_Artikelexport.Text = "[" & Zaehler.ToString & "] " & Artikelliste(x).Bezeichnung
                    frm_Einstellungen.Label_Artikelexport.Refresh()
                End If
                If My.Settings.WIX_Bruttopreise Then
                    Preis = FormatNumber(Artikelliste(x).VK.Einzelpreis / 100 * (100 + Artikelliste(x).Steuersatz), 2)
                Else
                    Preis = FormatNumber(Artikelliste(x).VK.Einzelpreis, 2)
                End If
                Preis = Replace(Preis, ".", "")
                Preis = Replace(Preis, ",", ".")
                If My.Settings.WIX_URL <> "" Then
                    Bilder = ""
                    For Each Datei As String In Directory.GetFiles(IO.Path.Combine(TelreNo_DatenOrdner, "Produktfotos"), Artikelliste(x).Artikelnummer & "_*.*", SearchOption.AllDirectories)
                        ' Image URLs are joined with ",", and files whose name contains "PDF" in
                        ' any case are left out; the list is written below as one quoted field.
                        If Not IO.Path.GetFileName(Datei).ToUpper.Contains("PDF") Then Bilder = Bilder & My.Settings.WIX_URL & "/Produktfotos/" & IO.Path.GetFileName(Datei) & ","
                    Next
                End If
                AufLager = ""
                ' With availability off, the stock flag is "1" and the stock is empty. With it on,
                ' the flag is "1" and the stock "0", unless WIX_OutOfStock sets both to "0" for
                ' stock below 1; WIX_ExakteStueckzahlen writes a positive stock as its number.
                Bestand = "0"
                If Not My.Settings.WIX_Verfuegbarkeiten Then
                    AufLager = "1"
                    Bestand = ""
                Else
                    AufLager = "1"
                    If My.Settings.WIX_OutOfStock Then
                        If Artikelliste(x).Bestand < 1 Then
                            AufLager = "0"
                            Bestand = "0"
                        End If
                    End If
                    If My.Settings.WIX_ExakteStueckzahlen And Artikelliste(x).Bestand > 0 Then
                        Bestand = FormatNumber(Artikelliste(x).Bestand, 0)
                        Bestand = Replace(Bestand, ".", "")
                    End If
                End If
                Kategorie = ""
                For y As Integer = 1 To 100
                    ' Unlike WIX_CSV_Export, a blank Kuerzel never matches, so articles without a
                    ' group get no category.
                    If Warengruppen(y).Kuerzel = Artikelliste(x).Warengruppe And Trim(Warengruppen(y).Kuerzel) <> "" Then
                        Kategorie = Warengruppen(y).Bezeichnung
                        Exit For
                    End If
                Next
                Zeile = ""
                Zeile &= ","
                Zeile &= "simple,"
                Zeile = Zeile & MakeCSVFromString(Artikelliste(x).Artikelnummer) & ","
                Zeile = Zeile & MakeCSVFromString(Artikelliste(x).Bezeichnung) & ","
                Zeile &= "1,"
                Zeile &= "0,"
                Zeile &= "visible,"
                Zeile = Zeile & MakeCSVFromString(Artikelliste(x).WebKurzText) & ","
                ' The RichTextBox turns the stored RTF into plain text. Weight, warranty, EAN and
                ' a tax note are then appended; the note says inclusive or plus depending on
                ' WIX_Bruttopreise.
                rtb.Rtf = Artikelliste(x).WebText
                Beschreibung = rtb.Text & vbCrLf
                If Artikelliste(x).Gewicht > 0 Then Beschreibung = Beschreibung & vbCrLf & "Gewicht: " & FormatNumber(Artikelliste(x).Gewicht, 2) & " kg"
                If Artikelliste(x).GarantieMonate > 0 Then Beschreibung = Beschreibung & vbCrLf & "Garantie: " & FormatNumber(Artikelliste(x).GarantieMonate) & " Monate"
                If Artikelliste(x).EAN <> "" Then Beschreibung = Beschreibung & vbCrLf & "EAN: " & Artikelliste(x).EAN
                If My.Settings.WIX_Bruttopreise Then
                    Beschreibung = Beschreibung & vbCrLf & "Preis inkl. " & FormatNumber(Artikelliste(x).Steuersatz, 2) & "% MWST"
                Else
                    Beschreibung = Beschreibung & vbCrLf & "Preis zzgl. " & FormatNumber(Artikelliste(x).Steuersatz, 2) & "% MWST"
                End If
                Zeile = Zeile & MakeCSVFromString(Beschreibung) & ","
                Zeile = Zeile & AufLager & ","
                Zeile = Zeile & Bestand & ","
                Zeile &= ","
                ' The same price is written as both sale price and regular price.
                Zeile = Zeile & Preis & ","
                Zeile = Zeile & Preis & ","
                Zeile = Zeile & MakeCSVFromString(Kategorie) & ","
                Zeile = Zeile & MakeCSVFromString(Artikelliste(x).WebFlag) & ","
                Zeile = Zeile & """" & Bilder & ""","
                Zeile = Zeile & Artikelliste(x).WebWert.ToString & ","
                ' Only these entities are replaced here; umlauts stay as they are, unlike in
                ' WIX_CSV_Export.
                Zeile = Zeile.Replace("&", "&amp;")
                Zeile = Zeile.Replace("®", "&reg;")
                Zeile = Zeile.Replace("€", "&euro;")
                Zeile = Zeile.Replace("§", "&sect;")
                CSVInhalt = CSVInhalt & Zeile & vbCrLf
            End If
        Next
        ' A StreamWriter on a path creates or overwrites the file and writes UTF-8.
        sw = New StreamWriter(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "TelreNo_WooCommerce_Artikelexport.csv"))
        If sw IsNot Nothing Then
            sw.Write(CSVInhalt)
            sw.Close()
        End If
        If frm_Hauptform.Panel_Onlineshop.Visible Then frm_Hauptform.lbl_UploadFortschritt.Text = Zaehler.ToString & " Artikel exportiert"
        If frm_Einstellungen.Visible Then frm_Einstellungen.Label_Artikelexport.Text = Zaehler.ToString & " Artikel exportiert"
        MessageBox.Show("Die Exportdatei wurde auf dem Desktop gespeichert!", "Gespeichert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Prepares one quoted CSV field: commas become periods, quotes are doubled, and CRLF becomes
    ''' the two characters "\n". Size 1,5 "XL" turns into "Size 1.5 ""XL""" inside quotes. A lone CR
    ''' or LF is left as it is.
    ''' </summary>
    Public Function MakeCSVFromString(Daten As String) As String
        Daten = Daten.Replace(",", ".")
        Daten = Daten.Replace("""", """""")
        Daten = Daten.Replace(vbCrLf, "\n")
        Daten = """" & Daten & """"
        Return Daten
    End Function

#End Region

#Region "Rechnungsformular Laden und Speichern"

    ''' <summary>
    ''' Loads the invoice layout from auftragsformular.erp2, or creates the default layout and
    ''' writes it when the file is missing; the layout lives in slot 1 of a two-element array.
    ''' </summary>
    Public Sub LadeRechnungsformular()
        Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "auftragsformular.erp2")
        ReDim Rechnungsformular(1)
        If Not IO.File.Exists(DateiName) Then
            ErstelleRechnungsformular()
            SchreibeRechnungsformular()
        Else
            Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
            Rechnungsformular = Deserialize(Of Formularstruct())(fs)
            fs.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the file with the current layout array.
    ''' </summary>
    Public Sub SchreibeRechnungsformular()
        Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "auftragsformular.erp2")
        Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
        Serialize(fs, Rechnungsformular)
        fs.Dispose()
    End Sub

    ''' <summary>
    ''' Default layout with sample header and footer texts and nearly all display options switched
    ''' on; only header centring and the single-footer option are off.
    ''' </summary>
    Public Sub ErstelleRechnungsformular()
        Rechnungsformular(1).Kopfzentrieren = False
        Rechnungsformular(1).Kopfzeile1 = "torlevia.at Software OG"
        Rechnungsformular(1).Kopfzeile2 = "Musterstraße 1, 1000 Musterstadt"
        Rechnungsformular(1).Kopfzeile3 = "Telefon: 0043 1 234567 | Email: info@torlevia.example | Internet: www.torlevia.example"
        Rechnungsformular(1).Logooben = ""
        Rechnungsformular(1).Absender = "torlevia.at Software OG, Musterstraße 1, 1000 Musterstadt"
        Rechnungsformular(1).Logorechts = ""
        Rechnungsformular(1).KundeUID = True
        Rechnungsformular(1).KundeTelefon = True
        Rechnungsformular(1).KundeEmail = True
        Rechnungsformular(1).Bestellreferenz = True
        Rechnungsformular(1).Bearbeiter = True
        Rechnungsformular(1).Garantie = True
        Rechnungsformular(1).Artikelzusatztext = True
        Rechnungsformular(1).Artikelnummer = True
        Rechnungsformular(1).EANCodeinTextform = True
        Rechnungsformular(1).EANCodezeigen = True
        Rechnungsformular(1).Gewicht = True
        Rechnungsformular(1).Seriennummer = True
        Rechnungsformular(1).Artikelfoto = True
        Rechnungsformular(1).Bruttopreise = True
        Rechnungsformular(1).RabattierungenBeiEinzelProdukten = True
        Rechnungsformular(1).Gesamtrabattanzeigen = True
        Rechnungsformular(1).NureinElementInFusszeile = False
        Rechnungsformular(1).Fusszeile1 = "Bankverbindung Österreich" & vbCrLf & "IBAN: AT00 0000 0000 0000 0000" & vbCrLf & "BIC/SWIFT: XXXXATWW"
        Rechnungsformular(1).Fusszeile2 = "Bankverbindung Deutschland" & vbCrLf & "IBAN: DE00 0000 0000 0000 0000 00" & vbCrLf & "BIC/SWIFT: XXXXDEMMXXX"
        Rechnungsformular(1).Fusszeile3 = "Firmenbuchnummer: FN 000000 x" & vbCrLf & "Firmengericht Musterstadt" & vbCrLf & "UID-Nummer: ATU00000000" & vbCrLf & "EORI-Nummer: ATEOS0000000000"
    End Sub

#End Region

#Region "Zahlungslinks"

    ''' <summary>
    ''' Builds a PayPal payment link from the configured receiver and return pages; if any of the
    ''' three settings is empty, it shows a message and returns "". The amount is Double.ToString
    ''' with a comma turned into a dot, so 12,5 becomes 12.5, and spaces in the order text become
    ''' underscores. No other URL encoding happens.
    ''' </summary>
    Public Function ErstellePayPalLink(AuftragString As String, Summe As Double) As String
        If My.Settings.OSPayPalEmail = "" Or My.Settings.PayPalZielseiteErfolgreich = "" Or My.Settings.PayPalZielseiteFehlgeschlagen = "" Then
            MessageBox.Show("Wichtige Parameter für den PayPal Zahlungslink wurden nicht definiert!", "Achtung!", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return ""
        Else
            Dim Link As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=" & My.Settings.OSPayPalEmail & "&amount=" & Replace(Summe.ToString, ",", ".") & "&item_name=" & Replace(AuftragString, " ", "_") & "&currency_code=EUR&return=" & My.Settings.PayPalZielseiteErfolgreich & "&cancel_return=" & My.Settings.PayPalZielseiteFehlgeschlagen
            Return Link
        End If
    End Function

    ''' <summary>
    ''' Needs the payment page setting, a payment type and a non-zero sum. The amount is
    ''' FormatNumber with two decimals in the current culture, so it may contain grouping and a
    ''' decimal comma.
    ''' </summary>
    Public Function ErstelleShopZahlungsLink(AuftragString As String, Summe As Double, Zahlart As String) As String
        If My.Settings.ShopURLBezahlSeite = "" Or Zahlart = "" Or Summe = 0 Then
            MessageBox.Show("Wichtige Parameter für den Shop Zahlungslink wurden nicht definiert!", "Achtung!", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return ""
        Else
            Dim Link As String = My.Settings.ShopURLBezahlSeite & "shopcheckout.asp?zahlart=" & Zahlart & "&bestellnummer=" & Replace(AuftragString, " ", "_") & "&action=paynow&betrag=" & FormatNumber(Summe, 2)
            Return Link
        End If
    End Function

    ''' <summary>
    ''' Builds the link for the configured PayLink. The amount is formatted with two decimals and
    ''' its dots removed, so 1234.5 under a German culture gives "1234,50". An empty remark becomes
    ''' "Zahlung zum Auftrag" plus the order text.
    ''' </summary>
    Public Function ErstelleShopZahlungsLinkVPos(AuftragString As String, Summe As Double, Bemerkung As String, Email As String) As String
        If My.Settings.PayLink = "" Or Summe = 0 Then
            MessageBox.Show("Wichtige Parameter für den Shop Zahlungslink wurden nicht definiert!", "Achtung!", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return ""
        Else
            If Bemerkung = "" Then Bemerkung = "Zahlung zum Auftrag " & AuftragString
            Dim Link As String = My.Settings.PayLink & "?amount=" & Replace(FormatNumber(Summe, 2), ".", "") & "&currency=EUR&purpose=" & Replace(AuftragString, " ", "_") & "&contact_textbox=" & Bemerkung & "&contact_email=" & Email
            Return Link
        End If
    End Function

#End Region

#Region "Netzwerk und System"

    ''' <summary>
    ''' Returns the first IPv4 address that the local host name resolves to, or Nothing when there
    ''' is none.
    ''' </summary>
    Public Function GetCurrentIpV4Address() As IPAddress
        Dim Adressen As IPAddress() = Dns.GetHostEntry(Dns.GetHostName()).AddressList
        Return Adressen.FirstOrDefault(Function(ip) ip.AddressFamily = AddressFamily.InterNetwork)
    End Function

    ''' <summary>
    ''' With no IPv4 address, Adresse is Nothing and ToString throws a NullReferenceException.
    ''' </summary>
    Public Function GetCurrentIpV4AddressString() As String
        Dim Adresse As IPAddress = GetCurrentIpV4Address()
        Return Adresse.ToString
    End Function

    ''' <summary>
    ''' Sets HiberbootEnabled under the Power key of ControlSet001 to 0, which turns off Windows
    ''' fast startup. The direct write needs administrator rights, and its error is ignored. If
    ''' reading back still gives "1", reg.exe is started with the runas verb to request elevation.
    ''' EFR_Restart is then called right away, without waiting for reg.exe to finish.
    ''' </summary>
    Public Sub DeaktiviereHiberboot()
        Try
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Session Manager\Power", "HiberbootEnabled", 0)
        Catch ex As Exception
        End Try
        Try
            Dim Wert As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Session Manager\Power", "HiberbootEnabled", Nothing)
            ' A missing value yields Nothing, whose ToString throws into the empty Catch, so
            ' nothing further happens.
            Dim WertText As String = Wert.ToString & ""
            If WertText = "1" Then
                Dim p As New Process
                With p.StartInfo
                    .FileName = "reg.exe"
                    .CreateNoWindow = False
                    .Arguments = "add ""HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Session Manager\Power"" /v HiberbootEnabled /t REG_DWORD /d 0 /f"
                    .RedirectStandardInput = False
                    .RedirectStandardOutput = False
                    .RedirectStandardError = False
                    .UseShellExecute = True
                    .Verb = "runas"
                End With
                p.Start()
                EFR_Restart()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends a time-stamped line to a monthly log file on the desktop when the ErrorLOG setting
    ''' is on. The month has no leading zero, so March gives a name ending "_3_EventLog.txt". Each
    ''' call opens and closes the file.
    ''' </summary>
    Public Sub ErrorLog(Logeintrag As String)
        If Not My.Settings.ErrorLOG Then Return
        Dim DateiNr As Integer
        Dim LogDatei As String = Now.Year.ToString & "_" & Now.Month.ToString & "_EventLog.txt"
        DateiNr = FreeFile()
        FileOpen(DateiNr, IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, LogDatei), OpenMode.Append, OpenAccess.Write, OpenShare.LockWrite)
        PrintLine(DateiNr, Now.ToString & " | " & Logeintrag)
        FileClose(DateiNr)
    End Sub

    ''' <summary>
    ''' Uses the system tick count, the time since Windows started, not since this program started.
    ''' Above the limit (default 120 hours, 432,000,000 ms) it logs and ends the process at once
    ''' with End, so no form closing events run.
    ''' </summary>
    Public Sub PruefeObSoftwareSchonZuLangeLaeuft(Optional Stunden As Integer = 120)
        If TimeSpan.FromMilliseconds(My.Computer.Clock.TickCount).TotalHours > Stunden Then
            ErrorLog("PC läuft bereits länger als " & Stunden.ToString & " Stunden")
            End
        End If
    End Sub

    ''' <summary>
    ''' Installs a database file from the archive dbroot.dll in the local folder. The files directly
    ''' in Temp are deleted, the whole archive is extracted there, and dbName is copied into the
    ''' data folder. Temp must exist, ExtractToDirectory fails when an extracted file already
    ''' exists, and File.Copy fails when the target is already present.
    ''' </summary>
    Public Sub InstalliereDatenbank(dbName As String)
        frm_startfenster.lbl_Status.Text = dbName & " wird installiert"
        Application.DoEvents()
        Dim ZipDatei As String = IO.Path.Combine(TelreNo_LokalerOrdner, "dbroot.dll")
        Dim TempOrdner As String = IO.Path.Combine(TelreNo_LokalerOrdner, "Temp")
        Dim Quelle, Ziel As String
        For Each Datei As String In Directory.GetFiles(TempOrdner)
            File.Delete(Datei)
        Next
        Warte(0.1)
        Using Archiv As ZipArchive = ZipFile.OpenRead(ZipDatei)
            Archiv.ExtractToDirectory(TempOrdner)
        End Using
        Warte(0.1)
        Quelle = IO.Path.Combine(TelreNo_LokalerOrdner, "Temp", dbName)
        Ziel = IO.Path.Combine(TelreNo_DatenOrdner, dbName)
        File.Copy(Quelle, Ziel)
    End Sub

#End Region

#Region "Texthelfer"

    ''' <summary>
    ''' Removes every character that is not a word character in the .NET sense: "A-1 b_2!" becomes
    ''' "A1b_2", while letters such as ä and the underscore stay.
    ''' </summary>
    Public Function EntferneAlleSonderUndSteuerzeichenAusString(strSource As String) As String
        Return Regex.Replace(strSource, "\W", "")
    End Function

    ''' <summary>
    ''' Returns the text after the first occurrence of Element, up to the next "#:". For
    ''' "NAME:Abc#:PLZ:1010#:" and "PLZ:", the start is 11, the rest "1010#:", and the result
    ''' "1010". A missing Element gives "". A missing "#:" after it makes Left throw, because the
    ''' length becomes -1.
    ''' </summary>
    Public Function ExtrahiereShopElemente(alles As String, Element As String) As String
        Dim Start As Integer = InStr(alles, Element)
        If Start = 0 Then
            Return ""
        Else
            Dim Rest As String = Right(alles, alles.Length - Start - Element.Length + 1)
            Dim Ende As Integer = InStr(Rest, "#:")
            Dim Ergebnis As String = Left(Rest, Ende - 1)
            Return Ergebnis
        End If
    End Function

#End Region

#Region "Grafik-Funktionen"

    ''' <summary>
    ''' Converts alpha, hue in degrees, saturation and lightness (B) to a Color, throwing for any
    ''' argument out of range. Worked values: H 0, S 1, B 0.5 give (255, 0, 0); H 30 gives (255,
    ''' 128, 0); H 330 gives (255, 0, 128).
    ''' </summary>
    Public Function ColorFromAHSB(A As Integer, H As Single, S As Single, B As Single) As Color
        If A < 0 OrElse A > 255 Then Throw New ArgumentOutOfRangeException("A", A, "A von 0 bis 255")
        If H < 0 OrElse H > 360 Then Throw New ArgumentOutOfRangeException("H", H, "H von 0 bis 360")
        If S < 0 OrElse S > 1 Then Throw New ArgumentOutOfRangeException("S", S, "S von 0 bis 1")
        If B < 0 OrElse B > 1 Then Throw New ArgumentOutOfRangeException("B", B, "B von 0 bis 1")
        Dim Farbe As Color
        Dim fMax, fMin As Single
        Dim Sektor As Integer
        Dim fMitte As Single
        Dim iMax, iMitte, iMin As Integer
        ' Without saturation, all three channels equal B scaled to 0–255.
        If S = 0 Then
            Dim Grau As Integer = Convert.ToInt32(B * 255)
            Farbe = Color.FromArgb(A, Grau, Grau, Grau)
        Else
            ' fMax and fMin are the largest and smallest channel values; for B 0.5 and S 1 they
            ' are 1 and 0.
            If B > 0.5 Then
                fMax = B - B * S + S
                fMin = B + B * S - S
            Else
                fMax = B + B * S
                fMin = B - B * S
            End If
            ' 360 is folded to 0 so that Sektor stays within 0 to 5, one sector per 60 degrees.
            If H = 360 Then H = 0
            Sektor = Convert.ToInt32(Math.Floor(H / 60))
            ' Hues from 300 up are shifted negative so the last sector interpolates across 0. H
            ' then becomes the offset within its sector pair, and fMitte runs linearly between
            ' fMin and fMax. For H 30 in sector 0, H becomes 0.5 and fMitte 0.5.
            If H >= 300 Then H -= 360
            H /= 60
            H -= 2 * Convert.ToInt32(Math.Floor(((Sektor + 1) Mod 6) / 2))
            If Sektor Mod 2 = 0 Then
                fMitte = H * (fMax - fMin) + fMin
            Else
                fMitte = fMin - H * (fMax - fMin)
            End If
            ' Convert.ToInt32 rounds halves to even, so 127.5 becomes 128.
            iMax = Convert.ToInt32(fMax * 255)
            iMitte = Convert.ToInt32(fMitte * 255)
            iMin = Convert.ToInt32(fMin * 255)
            ' Each sector assigns the max, middle and min values to the red, green and blue
            ' channels in a different order.
            Select Case Sektor
                Case 0
                    Farbe = Color.FromArgb(A, iMax, iMitte, iMin)
                Case 1
                    Farbe = Color.FromArgb(A, iMitte, iMax, iMin)
                Case 2
                    Farbe = Color.FromArgb(A, iMin, iMax, iMitte)
                Case 3
                    Farbe = Color.FromArgb(A, iMin, iMitte, iMax)
                Case 4
                    Farbe = Color.FromArgb(A, iMitte, iMin, iMax)
                Case 5
                    Farbe = Color.FromArgb(A, iMax, iMin, iMitte)
            End Select
        End If
        Return Farbe
    End Function

    ''' <summary>
    ''' Scales the source image down to at most MaxBreite wide, keeping the aspect ratio: 1600 ×
    ''' 1200 with 800 gives 800 × 600, and narrower images keep their size. It draws the result into
    ''' a new bitmap in ZielBildBox through a colour matrix that multiplies each channel by Contrast
    ''' and adds Brightness. Contrast 1 with Brightness 0.1 lightens every channel by about 25 of
    ''' 255.
    ''' </summary>
    Public Sub ModifyPicture(Brightness As Single, Contrast As Single, OriginalBildBox As PictureBox, ZielBildBox As PictureBox, MaxBreite As Integer)
        Dim g As Graphics
        Dim Bild As Image
        Dim Bereich As Rectangle
        Dim Faktor As Double = 1
        Dim Breite As Integer = OriginalBildBox.Image.Width
        Dim Hoehe As Integer = OriginalBildBox.Image.Height
        If Breite > MaxBreite Then
            Faktor = 1 / Breite * MaxBreite
            Breite = MaxBreite
            Hoehe = CInt(Hoehe * Faktor)
        End If
        Bild = OriginalBildBox.Image
        ' The previous target image is disposed once replaced, unless it is the source itself,
        ' which is still needed for drawing.
        Dim AltesBild As Image = ZielBildBox.Image
        ZielBildBox.Image = New Bitmap(Breite, Hoehe, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        If AltesBild IsNot Nothing AndAlso AltesBild IsNot Bild Then AltesBild.Dispose()
        g = Graphics.FromImage(ZielBildBox.Image)
        Bereich = New Rectangle(0, 0, Breite, Hoehe)
        ' The plain draw comes first; the matrix draw on top covers it wherever the source is
        ' opaque.
        g.DrawImage(Bild, Bereich)
        Dim Matrix As Single()() = {New Single() {Contrast, 0, 0, 0, 0}, New Single() {0, Contrast, 0, 0, 0}, New Single() {0, 0, Contrast, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {Brightness, Brightness, Brightness, 0, 1}}
        Dim cm As New System.Drawing.Imaging.ColorMatrix(Matrix)
        Dim Attribute As New System.Drawing.Imaging.ImageAttributes
        Attribute.SetColorMatrix(cm, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Bitmap)
        g.DrawImage(Bild, Bereich, 0, 0, Bild.Width, Bild.Height, GraphicsUnit.Pixel, Attribute)
        Attribute.Dispose()
        g.Dispose()
        ' The white background shows through transparent areas.
        ZielBildBox.BackColor = Color.White
        ZielBildBox.Refresh()
    End Sub

#End Region

#Region "Notizen Laden und Speichern"

    ''' <summary>
    ''' Writes Notiz to notizen.erp2; any error is swallowed.
    ''' </summary>
    Public Sub SchreibeNotizen()
        Try
            Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "notizen.erp2")
            Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
            Serialize(fs, Notiz)
            fs.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Provides 101 slots. A missing file gets one welcome note at position 50/100 and is written
    ''' at once. All errors are swallowed, so after a failed read the array stays as the ReDim left
    ''' it.
    ''' </summary>
    Public Sub LadeNotizen()
        Try
            Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "notizen.erp2")
            ReDim Notiz(100)
            If Not IO.File.Exists(DateiName) Then
                Notiz(1).Titel = "Notiz 1"
                Notiz(1).Notiz = "Herzlich Willkommen bei TelreNo Business-Software. Im Handbuch finden Sie die komplette Funktionsbeschreibung"
                Notiz(1).links = 50
                Notiz(1).oben = 100
                Notiz(1).Farbe = Color.LimeGreen
                SchreibeNotizen()
            Else
                Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
                Notiz = Deserialize(Of NotizStruct())(fs)
                fs.Dispose()
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Mahntexte Laden und Speichern"

    ''' <summary>
    ''' Writes the reminder texts; any error is swallowed.
    ''' </summary>
    Public Sub SchreibeMahntexte()
        Try
            Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "Mahntexte.erp2")
            Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
            Serialize(fs, Mahntexte)
            fs.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Three reminder levels in indexes 1 to 3, with index 0 unused; a missing file gets the three
    ''' default texts and is written at once.
    ''' </summary>
    Public Sub LadeMahntexte()
        Try
            Dim DateiName As String = IO.Path.Combine(TelreNo_DatenOrdner, "Mahntexte.erp2")
            ReDim Mahntexte(3)
            If Not IO.File.Exists(DateiName) Then
                Mahntexte(1).Teil1 = "Ihre Zahlung für diesen Auftrag ist leider noch nicht eingetroffen. Womöglich wurde diese in der Hektik des Alltags übersehen. Wir bitten Sie die Zahlung umgehend durchzuführen."
                Mahntexte(2).Teil1 = "Ihre Zahlung für diesen Auftrag ist trotz Zahlungserinnerung leider noch nicht eingetroffen. Womöglich wurde diese in der Hektik des Alltags übersehen. Wir bitten Sie die Zahlung umgehend durchzuführen."
                Mahntexte(3).Teil1 = "Mit bedauern müssen wir feststellen, dass Sie Ihre offenen Rechnungen trotz mehrmaliger Zahlungserinnerungen nicht beglichen haben. Wir bitten um zügige Bezahlung, da wir sonst rechtliche Schritte zur Wahrung unserer Interessen in die Wege leiten müssen."
                SchreibeMahntexte()
            Else
                Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
                Mahntexte = Deserialize(Of MahntexteStruct())(fs)
                fs.Dispose()
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Mandanten Laden und Speichern"

    ''' <summary>
    ''' Stored in the current Windows user's application data folder rather than the data folder, so
    ''' the list of clients is per user and independent of the current data folder.
    ''' </summary>
    Public Sub SchreibeMandanten()
        Try
            Dim DateiName As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "TelreNoMandanten.erp2")
            Dim fs As New FileStream(DateiName, FileMode.Create, FileAccess.Write)
            Serialize(fs, Mandant)
            fs.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The default entry points at My.Settings.TelreNoDatenordner and records the current user.
    ''' Mitarbeiter(AktuellerBenutzer) must already be loaded; otherwise the error is swallowed and
    ''' the array stays empty.
    ''' </summary>
    Public Sub LadeMandanten()
        Try
            Dim DateiName As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "TelreNoMandanten.erp2")
            ReDim Mandant(100)
            If Not IO.File.Exists(DateiName) Then
                Mandant(1).Bezeichnung = "Hauptmandant"
                Mandant(1).Pfad = My.Settings.TelreNoDatenordner
                Mandant(1).Aktiv = True
                Mandant(1).LetzerUser = Mitarbeiter(AktuellerBenutzer).Name
                Mandant(1).LetzterAufruf = Now
                SchreibeMandanten()
            Else
                Dim fs As New FileStream(DateiName, FileMode.Open, FileAccess.Read)
                Mandant = Deserialize(Of MandantStruct())(fs)
                fs.Dispose()
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Lizenzdaten und UID-Prüfung"

    ''' <summary>
    ''' Collects a description of the machine and the licence state, puts it into a registration
    ''' query in GlobalRegistUrl, and shows the zero-sized Frm_WebbrowserFormular modally. With
    ''' EFSTA_Aktiv set, each run without a network, or with an error, counts up
    ''' My.Settings.OfflineCounter, and a notice appears once it passes 50.
    ''' </summary>
    Public Sub UebermittleLizenzdaten()
        Dim KeinInternetMeldung As Boolean
        If NetworkInterface.GetIsNetworkAvailable Then
            Try
                ' The offline counter is reset at the start of every attempt made with a network.
                My.Settings.OfflineCounter = 0
                Dim RegistUrl As String = "https://www.torlevia.example/asp/onlinesystem.asp"
                ComputerInfostring = "W"
                ' Each check adds a version only when the OS name starts with that text. When none
                ' applies, the full OS name is used, with "Microsoft Windows " shortened to "Win".
                If InStr(My.Computer.Info.OSFullName, "7") = 1 Then ComputerInfostring &= "7 "
                If InStr(My.Computer.Info.OSFullName, "8") = 1 Then ComputerInfostring &= "8 "
                If InStr(My.Computer.Info.OSFullName, "10") = 1 Then ComputerInfostring &= "10 "
                If ComputerInfostring.Length < 2 Then ComputerInfostring = My.Computer.Info.OSFullName & " "
                ComputerInfostring = ComputerInfostring.Replace("Microsoft Windows ", "Win")
                If Environment.Is64BitOperatingSystem Then
                    ComputerInfostring &= "64Bit "
                Else
                    ComputerInfostring &= "32Bit "
                End If
                ' Physical memory in whole GiB: 17,179,869,184 bytes give 16.
                ComputerInfostring = ComputerInfostring & FormatNumber(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024 / 1024, 0) & "RAM"
                Dim Kerne As Integer = Environment.ProcessorCount
                Dim Prozessor As String = ""
                Try
                    ' WMI lookup through winmgmts; only the first processor's name is used, and a
                    ' failure leaves it empty.
                    Dim ProzessorListe As Object = GetObject("winmgmts:").InstancesOf("Win32_Processor")
                    If Err.Number = 0 Then
                        For Each Cpu As Object In ProzessorListe
                            Prozessor = Cpu.Name
                            Exit For
                        Next
                        ProzessorListe = Nothing
                    End If
                Catch
                End Try
                Prozessor = Prozessor.Replace("Intel(R)", "")
                Prozessor = Prozessor.Replace("Core(TM)", "")
                ComputerInfostring = ComputerInfostring & Prozessor & " " & Kerne.ToString & " Kerne"
                ' The sender line is used, or the three header lines when it is shorter than three
                ' characters. Line feeds and the characters &, ?, #, ;, /, \, | and ' are
                ' replaced, and umlauts spelled out, because the text goes into the query without
                ' encoding.
                Dim Absender As String = Rechnungsformular(1).Absender.Replace(vbLf, " ")
                If Trim(Absender).Length < 3 Then Absender = Trim(Rechnungsformular(1).Kopfzeile1 & " " & Rechnungsformular(1).Kopfzeile2 & " " & Rechnungsformular(1).Kopfzeile3 & " ").Replace(vbLf, " ")
                Absender = Absender.Replace("&", " u. ")
                Absender = Absender.Replace("?", " ")
                Absender = Absender.Replace("#", " ")
                Absender = Absender.Replace(";", " ")
                Absender = Absender.Replace("/", " ")
                Absender = Absender.Replace("\", " ")
                Absender = Absender.Replace("|", " ")
                Absender = Absender.Replace("'", " ")
                Absender = Absender.Replace("ß", "ss")
                Absender = Absender.Replace("ö", "oe")
                Absender = Absender.Replace("Ö", "Oe")
                Absender = Absender.Replace("Ä", "Ae")
                Absender = Absender.Replace("ä", "ae")
                Absender = Absender.Replace("Ü", "Ue")
                Absender = Absender.Replace("ü", "ue")
                Dim IDString As String = Absender & " [" & ComputerInfostring & " | " & Environment.MachineName & "] "
                ' A short identifier from the Windows user's SID: dashes, spaces, zeros and ones
                ' are removed, the rest is padded with zeros, and the last ten characters are
                ' kept. "S-1-5-21-12-34" becomes "S52234" and then "0000S52234".
                Dim Kennung As String = WindowsIdentity.GetCurrent().User.Value
                Kennung = Replace(Kennung, "-", "")
                Kennung = Replace(Kennung, " ", "")
                Kennung = Replace(Kennung, "0", "")
                Kennung = "0000000000" & Replace(Kennung, "1", "")
                Kennung = Right(Kennung, 10)
                PruefeAufTerminalServer()
                ' In a remote session, the last three characters come from RemoteKennung with "#"
                ' turned into "0", so a value ending in "#12" contributes "012" and different
                ' sessions of one user get different identifiers.
                If RemoteKennung <> "Console" Then Kennung = Left(Kennung, 7) & Right(Replace(RemoteKennung, "#", "0"), 3)
                MDL_APILizenzdaten.GlobalHDDSN = Kennung
                ' Placeholder serial numbers (empty, the beta and free-version texts, and the
                ' all-ones number) are reported as ERP2DEMO.
                If Programmseriennummer.Seriennummer = "öffentliche BETA" Or Programmseriennummer.Seriennummer = "" Or Programmseriennummer.Seriennummer = "Kostenlose Vollversion" Or Programmseriennummer.Seriennummer = "11111-11111111-11" Then Programmseriennummer.Seriennummer = "ERP2DEMO"
                RegistUrl = RegistUrl & "?sn=" & Programmseriennummer.Seriennummer & "&fc=" & Programmseriennummer.DongleSeriennummerAusHardware.ToString & "&hdsn=" & Kennung & "&idstring=" & IDString & " V: " & VariableProduktVersion & " (Noch " & Programmseriennummer.AnzahlVerbleibenderTage.ToString & " Tage / Erstaktivierung: " & Programmseriennummer.Erstaktivierung.ToString("dd.MM.yyyy") & ")"
                ' "*NW*" marks a data folder on a network path; all parts of the query are joined
                ' without URL encoding.
                If Left(My.Settings.TelreNoDatenordner, 1) = "\" Then RegistUrl &= "*NW*"
                If RemoteKennung <> "Console" Then RegistUrl = RegistUrl & " Terminalserver:" & Replace(RemoteKennung, "#", "0")
                If Programmseriennummer.Seriennummer = "ERP2DEMO" Then RegistUrl &= " | ERP2DEMO | "
                If My.Settings.EFSTA_Aktiv Then RegistUrl = RegistUrl & " EFSTA (" & EFSTA_STATE_RNcloud & "." & My.Settings.EFSTA_Kassennummer & " v" & EFSTA_STATE_version & ")"
                GlobalRegistUrl = RegistUrl
                Frm_WebbrowserFormular.Left = 0
                Frm_WebbrowserFormular.Top = 0
                Frm_WebbrowserFormular.Height = 0
                Frm_WebbrowserFormular.Width = 0
                ' ShowDialog blocks until that form is closed.
                Frm_WebbrowserFormular.ShowDialog()
            Catch ex As Exception
                If My.Settings.EFSTA_Aktiv Then
                    My.Settings.OfflineCounter += 1
                    ' Once the counter passes 50 it drops back to 30, so after the first notice
                    ' the next comes after 21 more offline calls.
                    If My.Settings.OfflineCounter > 50 Then
                        My.Settings.OfflineCounter = 30
                        KeinInternetMeldung = True
                    End If
                End If
            End Try
        Else
            If My.Settings.EFSTA_Aktiv Then
                My.Settings.OfflineCounter += 1
                If My.Settings.OfflineCounter > 50 Then
                    My.Settings.OfflineCounter = 30
                    KeinInternetMeldung = True
                End If
            End If
        End If
        If KeinInternetMeldung Then
            MessageBox.Show("Sie verfügen schon seit längerem über keine Internetverbindung. Zum ordnungsgemäßen Betrieb, für Updates und Support ist eine zeitweise Internetverbindung erforderlich.", "Kein Internet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            My.Settings.OfflineCounter = 30
        End If
    End Sub

    ''' <summary>
    ''' Checks a VAT ID with the FinanzOnline web services: log in with the stored credentials, run
    ''' a level-2 query, log out. Results go to the GepruefteUID_ fields. The return value is the
    ''' message, company name and address lines joined by line breaks, "FALSCH" for a rejected ID,
    ''' or the exception text.
    ''' </summary>
    Public Function PruefeUID(VAT_ID As String) As String
        ' " " marks a field as not yet filled; GepruefteUID_SessionID still being " " at the end
        ' means the login never returned.
        GepruefteUID_UID = " "
        GepruefteUID_Name = " "
        GepruefteUID_Anschrift = " "
        GepruefteUID_SessionID = " "
        GepruefteUID_Zeitpunkt = Now
        GepruefteUID_Meldung = " "
        GepruefteUID_IstGueltig = False
        ' Spaces are removed, so "ATU 1234 5678" is sent as "ATU12345678".
        VAT_ID = VAT_ID.Replace(" ", "")
        GepruefteUID_UID = VAT_ID
        Dim Ergebnis As String = ""
        ' Sets TLS 1.2 for the whole process, so the setting also applies to every later HTTPS
        ' connection of the program.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        Try
            Dim SessionID As String = ""
            Dim rc As Integer = 0
            Dim msg As String = ""
            Dim Sitzung As New at.gv.bmf.finanzonline_session.sessionService
            Sitzung.Timeout = 6000
            SessionID = Sitzung.login(My.Settings.UID_TID, My.Settings.UID_Benutzer, My.Settings.UID_Pin, My.Settings.UID_UID, rc, msg)
            GepruefteUID_SessionID = SessionID
            Dim Abfrage As New at.gv.bmf.finanzonline.uidAbfrageService
            Dim FirmenName As String = ""
            Dim Meldung As String = ""
            Dim Adresse1 As String = ""
            Dim Adresse2 As String = ""
            Dim Adresse3 As String = ""
            Dim Adresse4 As String = ""
            Dim Adresse5 As String = ""
            Dim Adresse6 As String = ""
            Dim Rueckgabe As Integer = Abfrage.uidAbfrage(My.Settings.UID_TID, My.Settings.UID_Benutzer, SessionID, My.Settings.UID_UID, VAT_ID, at.gv.bmf.finanzonline.uidAbfrageServiceRequestStufe.Item2, Meldung, FirmenName, Adresse1, Adresse2, Adresse3, Adresse4, Adresse5, Adresse6)
            Rueckgabe = Sitzung.logout(My.Settings.UID_TID, My.Settings.UID_Benutzer, SessionID, msg)
            If Meldung <> "" Then Ergebnis = Ergebnis & Meldung & vbCrLf
            If FirmenName <> "" Then Ergebnis = Ergebnis & FirmenName & vbCrLf
            If Adresse1 <> "" Then Ergebnis = Ergebnis & Adresse1 & vbCrLf
            If Adresse2 <> "" Then Ergebnis = Ergebnis & Adresse2 & vbCrLf
            If Adresse3 <> "" Then Ergebnis = Ergebnis & Adresse3 & vbCrLf
            If Adresse4 <> "" Then Ergebnis = Ergebnis & Adresse4 & vbCrLf
            If Adresse5 <> "" Then Ergebnis = Ergebnis & Adresse5 & vbCrLf
            If Adresse6 <> "" Then Ergebnis = Ergebnis & Adresse6 & vbCrLf
            ' Drops the final character of the last line break.
            If Ergebnis.Length > 1 Then Ergebnis = Ergebnis.Substring(0, Ergebnis.Length - 1)
            ' An empty message counts as valid. A message containing "nicht gültig" returns
            ' "FALSCH" at once, before name and address are stored.
            If Trim(Meldung) = "" Then
                GepruefteUID_IstGueltig = True
            Else
                GepruefteUID_IstGueltig = False
            End If
            If InStr(Meldung, "nicht gültig") <> 0 Then
                GepruefteUID_IstGueltig = False
                Return "FALSCH"
            End If
            GepruefteUID_Name = FirmenName
            GepruefteUID_Anschrift = GepruefteUID_Anschrift & Trim(Adresse1) & vbCrLf
            GepruefteUID_Anschrift = GepruefteUID_Anschrift & Trim(Adresse2) & vbCrLf
            GepruefteUID_Anschrift = GepruefteUID_Anschrift & Trim(Adresse3) & vbCrLf
            GepruefteUID_Anschrift = GepruefteUID_Anschrift & Trim(Adresse4) & vbCrLf
            GepruefteUID_Anschrift = GepruefteUID_Anschrift & Trim(Adresse5) & vbCrLf
            GepruefteUID_Anschrift &= Trim(Adresse6)
            GepruefteUID_Meldung = Trim(Meldung)
        Catch ex As Exception
            Ergebnis = ex.Message
            ' "alidation" matches both "Validation" and "validation".
            If ex.Message.Contains("alidation") Then Ergebnis &= vbCrLf & vbCrLf & "Zugangsdaten (TID/Benutzer/Pin) nicht berechtigt!"
        End Try
        If GepruefteUID_SessionID = " " Then GepruefteUID_Meldung = "Keine Verbindung zum Finanzonline Webservice!"
        Return Ergebnis
    End Function

#End Region

#Region "Datensicherung"

    ''' <summary>
    ''' Runs on the worker thread and returns at once when the backup target folder does not exist.
    ''' With EFSTA_Aktiv, EFSTABackupV2 runs first. The data folder is copied into a fresh temporary
    ''' folder, skipping PDF and TEMP folders and .exe, .ico, .tmp and .dll files. The copy is then
    ''' zipped into the target under a name with machine and date, replacing a backup of the same
    ''' name. Progress travels through the shared fields and ReportProgress(0).
    ''' </summary>
    Public Sub BGW_Datensicherung_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGW_Datensicherung.DoWork
        If Not Directory.Exists(My.Settings.DatensicherungsPfad) Then Return
        My.Settings.DatensicherungsZaehler = 0
        If My.Settings.EFSTA_Aktiv Then
            DatenSicherungsMeldungen = "Sichere EFR-Daten (RKSV)"
            BGW_Datensicherung.ReportProgress(0)
            EFSTABackupV2(TelreNo_DatenOrdner)
        End If
        Dim TempOrdner As String = IO.Path.Combine(IO.Path.GetTempPath, "ERP2Sicherung")
        Dim Dateien As String()
        Dim Anzahl, Zaehler, MeldeZaehler As Integer
        Dim Datei, RelativerPfad, DateiName, Unterordner, ZipName As String
        Try
            ' The old temporary copy is removed first so that files deleted from the data folder
            ' do not reappear in the archive; when the folder is missing, the exception is
            ' ignored.
            Directory.Delete(TempOrdner, True)
        Catch ex As Exception
        End Try
        If Not Directory.Exists(TempOrdner) Then Directory.CreateDirectory(TempOrdner)
        Dateien = Directory.GetFiles(TelreNo_DatenOrdner, "*.*", SearchOption.AllDirectories)
        Anzahl = Dateien.Count
        Zaehler = 1
        MeldeZaehler = 1
        DatenSicherungsProgressMax = Anzahl * 2
        BGW_Datensicherung.ReportProgress(0)
        Datei = ""
        RelativerPfad = ""
        DateiName = ""
        Unterordner = ""
        For Each Eintrag As String In Dateien
            Datei = Eintrag
            ' The path relative to the data folder; the extra 1 drops the separator, so
            ' TelreNo_DatenOrdner must not end with one.
            RelativerPfad = Right(Datei, Len(Datei) - Len(TelreNo_DatenOrdner) - 1)
            ' The folder tests ignore case, but the extension tests are case-sensitive and match
            ' anywhere in the path, so "Report.exe.txt" is skipped as well.
            If InStr(UCase(Replace(Datei, "/", "\")), "\PDF\") = 0 And InStr(UCase(Replace(Datei, "/", "\")), "\TEMP\") = 0 And InStr(Datei, ".exe") = 0 And InStr(Datei, ".ico") = 0 And InStr(Datei, ".tmp") = 0 And InStr(Datei, ".dll") = 0 Then
                DateiName = IO.Path.GetFileName(RelativerPfad)
                Unterordner = Left(RelativerPfad, Len(RelativerPfad) - Len(DateiName))
                If Right(Unterordner, 1) = "/" Then Unterordner = Left(Unterordner, Len(Unterordner) - 1)
                If Not Directory.Exists(IO.Path.Combine(TempOrdner, Unterordner)) Then Directory.CreateDirectory(IO.Path.Combine(TempOrdner, Unterordner))
                FileCopy(Datei, IO.Path.Combine(TempOrdner, RelativerPfad))
                ' Reporting only about every tenth copied file keeps the UI thread from being
                ' flooded with progress events.
                If MeldeZaehler > 10 Then
                    DatenSicherungsMeldungen = "überprüfe " & Zaehler.ToString & " von " & Anzahl.ToString & " : " & DateiName
                    DatenSicherungsProgress = Zaehler
                    BGW_Datensicherung.ReportProgress(0)
                    MeldeZaehler = 1
                End If
                Zaehler += 1
                MeldeZaehler += 1
            End If
        Next
        ZipName = "ERP2_Sicherung_" & Environment.MachineName & "_" & Now.ToShortDateString & ".zip"
        If File.Exists(IO.Path.Combine(My.Settings.DatensicherungsPfad, ZipName)) Then File.Delete(IO.Path.Combine(My.Settings.DatensicherungsPfad, ZipName))
        Try
            DatenSicherungsMeldungen = "Erstelle ZIP-Datei (bitte etwas Geduld)"
            DatenSicherungsProgress = Zaehler + 10
            BGW_Datensicherung.ReportProgress(0)
            ' Entry names are encoded in code page 850, and the temporary folder's own name is
            ' left out of the entries because includeBaseDirectory is False.
            ZipFile.CreateFromDirectory(TempOrdner, IO.Path.Combine(My.Settings.DatensicherungsPfad, ZipName), CompressionLevel.Optimal, False, System.Text.Encoding.GetEncoding(850))
        Catch ex As Exception
            DatenSicherungsMeldungen = ex.Message
            ' On failure the error text stays in DatenSicherungsMeldungen for RunWorkerCompleted
            ' to show, and LetzteDatensicherung is not updated.
            Return
        End Try
        DatenSicherungsMeldungen = "Datensicherung abgeschlossen!"
        DatenSicherungsProgress = DatenSicherungsProgressMax
        BGW_Datensicherung.ReportProgress(0)
        My.Settings.LetzteDatensicherung = Now
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The settings form is updated only when visible; the main form's
    ''' status line always is.
    ''' </summary>
    Public Sub BGW_Datensicherung_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BGW_Datensicherung.ProgressChanged
        If frm_Einstellungen.Visible Then
            frm_Einstellungen.ProgressBar_Datensicherung.Maximum = DatenSicherungsProgressMax
            frm_Einstellungen.ProgressBar_Datensicherung.Value = DatenSicherungsProgress
            frm_Einstellungen.lbl_datensicherung.Text = DatenSicherungsMeldungen
        End If
        frm_Hauptform.lbl_globaleProgramminfos.Text = "Sicherung: " & DatenSicherungsMeldungen
    End Sub

    ''' <summary>
    ''' Writes the final state into the settings form even when it is hidden, so it is current when
    ''' opened, and refreshes the record count on the main form.
    ''' </summary>
    Public Sub BGW_Datensicherung_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BGW_Datensicherung.RunWorkerCompleted
        frm_Einstellungen.ProgressBar_Datensicherung.Maximum = DatenSicherungsProgressMax
        frm_Einstellungen.ProgressBar_Datensicherung.Value = DatenSicherungsProgress
        frm_Einstellungen.lbl_datensicherung.Text = DatenSicherungsMeldungen
        frm_Hauptform.ZeigeAnzahlDatensaetze()
    End Sub

#End Region

  End Module
