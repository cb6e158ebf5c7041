' Lays out and outputs documents with the VPE reporting control: order documents such as invoices
' and delivery notes, ListView list printouts, article labels, fiscal and null receipts,
' goods-receipt sheets, period reports, e-mails and VAT-ID confirmations. Most routines share the
' module-level VPEReport control. Each of them first closes any open document, sets up the toolbar
' and an A4 or custom page, then writes boxes, lines, pictures and barcodes at centimetre
' coordinates. A running Y is advanced by the height of the last object written. Multi-page output
' goes through NaechsteSeite, which depends on the shared AktuelleSeite counter (the caller resets
' it before layout) and sets Artikelanfang to 0 when it breaks a page. Data comes from module-wide
' globals filled elsewhere (the current order and its positions, form options, application
' settings), and every routine ends by previewing, printing, or writing a PDF and opening it.
Imports System.Math
Imports System.IO

Module mdl_vpe
    ''' <summary>
    ''' Single control instance reused by most routines here. Because it is shared, each routine
    ''' calls CloseDoc when IsOpen is true before calling OpenDoc. When a Begrenzungspanel is
    ''' passed, the same control is re-parented into that panel.
    ''' </summary>
    Public VPEReport As New IDEALSoftware.VpeProfessional.VpeControl
    ''' <summary>
    ''' Page counter used only for the continuation notes written by NaechsteSeite.
    ''' ErstelleAuftragsPDF and Berichterstellung set it to 1 before laying out. If a caller skips
    ''' that reset, the "Fortsetzung" texts carry on numbering from the previous document.
    ''' </summary>
    Public AktuelleSeite As Integer
    ''' <summary>
    ''' Y position where the current item's description started, used as the top of that item's
    ''' product photo. NaechsteSeite sets it to 0 on every page break, and the photo code reads 0 as
    ''' "the description began on an earlier page".
    ''' </summary>
    Public Artikelanfang As Double = 0
    ''' <summary>
    ''' Y position just after the current item's additional text. The photo code reads it to decide
    ''' where the next item starts when a page break happened after the description.
    ''' </summary>
    Public ZusatzTexthoehe As Double = 0
    ''' <summary>
    ''' Chooses the German or English labels on the order document. ErstelleAuftragsPDF sets it from
    ''' the order's country on every call, so its value lasts until the next order document is
    ''' built.
    ''' </summary>
    Public SpracheIstEnglisch As Boolean = False

    ''' <summary>
    ''' Builds the A4 order document for AktuellerAuftrag(1) and its AuftragsPositionen. The layout
    ''' is top to bottom: optional payment QR code, header and logos, address, right-hand info
    ''' column, title, address and reference lines, item table, totals, tax, payment details, fiscal
    ''' receipts, signature, texts and footer. Layout options come from Rechnungsformular(1) and
    ''' My.Settings. With a panel the preview is embedded in it, and WerkzeugeAnzeigen switches the
    ''' toolbar and scale controls on or off.
    ''' </summary>
    Public Sub ErstelleAuftragsPDF(Optional ByVal Begrenzungspanel As Panel = Nothing, Optional ByVal WerkzeugeAnzeigen As Boolean = True)
        ' Always True. It is used as the Case label for the English branch in the Select Case
        ' statements on SpracheIstEnglisch, so each of those statements reads as Case False for
        ' German and Case Englischplatzhalter for English.
        Dim Englischplatzhalter As Boolean = True
        ' The VB Or below evaluates every operand without short-circuiting, so Land must not be
        ' Nothing before ToUpper is called. An unset country therefore becomes an empty string
        ' here.
        If AktuellerAuftrag(1).Land = Nothing Then AktuellerAuftrag(1).Land = ""
        ' German is chosen when the upper-cased country contains one of the three German-speaking
        ' country names or is empty; any other text selects English. For example, "Österreich"
        ' becomes "ÖSTERREICH" and gives German, while "Italia" gives English.
        If AktuellerAuftrag(1).Land.ToUpper.Contains("DEUTSCHLAND") Or AktuellerAuftrag(1).Land.ToUpper.Contains("ÖSTERREICH") Or AktuellerAuftrag(1).Land.ToUpper.Contains("SCHWEIZ") Or AktuellerAuftrag(1).Land = "" Then SpracheIstEnglisch = False Else SpracheIstEnglisch = True

        ' Records whether the signature picture was placed after the payment details, so that the
        ' second placement attempt after the footer texts is skipped.
        Dim UnterschriftsbildEingesetzt As Boolean = False
        ' The label and Ausgabedrucker are reset first. If no payment type matches, the printer
        ' stays empty and the label shows only its plain caption.
        frm_Hauptform.lbl_Ausgabedrucker.Text = "Ausgabedrucker"
        Ausgabedrucker = ""
        ' Searches payment-type slots 1 to 20 for the name selected in the closing combo box. The
        ' first match sets the output printer and copy count, a stored copy count of 0 is treated
        ' as 1, and an empty printer name is shown as "via print dialog".
        For x As Integer = 1 To 20
            If frm_Hauptform.ComboBox_ZahlartAbschluss.Text = Zahlarten(x).Bezeichnung Then
                Ausgabedrucker = Zahlarten(x).Drucker
                AusgabedruckerKopien = Zahlarten(x).Kopien
                If AusgabedruckerKopien = 0 Then AusgabedruckerKopien = 1
                If Ausgabedrucker = "" Then
                    frm_Hauptform.lbl_Ausgabedrucker.Text = "Ausgabedrucker über Druckdialog ... "
                Else
                    frm_Hauptform.lbl_Ausgabedrucker.Text = "Ausgabedrucker: " & Ausgabedrucker & " (" & AusgabedruckerKopien.ToString & " Kopien)"
                End If
                Exit For
            End If
        Next
        ' Must be 1 before the first NaechsteSeite call, which uses it in the "continued on/from
        ' page" notes.
        AktuelleSeite = 1
        With VPEReport
            ' The shared control may still hold the previous document. Closing it lets OpenDoc
            ' below start an empty one.
            If .IsOpen Then .CloseDoc()
            ' With tools shown, the toolbar and zoom control appear. Without them, toolbar, zoom,
            ' border and rulers are all switched off for a bare embedded preview.
            If WerkzeugeAnzeigen = True Then
                .ToolBar = True
                .tbScale = True
            Else
                .ToolBar = False
                .tbScale = False
                .BorderStyle = BorderStyle.None
                .Rulers = False
            End If

            .tbGrid = False
            .ExternalWindow = False


            ' Hides the file, print, mail and help buttons, so from this toolbar the document can
            ' only be viewed and paged. Navigation is switched back on at the end of the block.
            .tbAbout = False
            .tbClose = False
            .tbHelp = False
            .tbMail = False
            .tbNavigate = False
            .tbOpen = False
            .tbPrint = False
            .tbPrintSetup = False
            .tbSave = False
            .tbNavigate = True
            ' Embeds the control in the given panel with a 1-unit inset on each side. Without a
            ' panel the control keeps its current parent and size.
            If Begrenzungspanel IsNot Nothing Then
                Begrenzungspanel.Controls.Add(VPEReport)
                VPEReport.Left = 1
                VPEReport.Top = 1
                VPEReport.Width = Begrenzungspanel.Width - 2
                VPEReport.Height = Begrenzungspanel.Height - 2
            End If

            ' The document must be open before page dimensions are set and anything is drawn.
            .OpenDoc()

            ' A4 in centimetres: every coordinate in this routine is in cm, with x measured from
            ' the left edge and y from the top.
            .DevPaperFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageWidth = 21
            .PageHeight = 29.7
            .DevPaperWidth = 21
            .DevPaperHeight = 29.7
            .StatusText = "A4"

            .PerformAutoScale()
            .GUITheme = IDEALSoftware.VpeProfessional.GUITheme.Whidbey
            ' BreakDoc with Border
            .PenSize = 0.01
            .PenColor = Color.Gray
            ' Three short gray marks near the left edge at fixed heights. They are drawn before
            ' any page break, so they appear on the first page only.
            .Line(0.3, 10.3, 0.7, 10.3)
            .Line(0.3, 14.8, 0.6, 14.8)
            .Line(0.3, 20.8, 0.7, 20.8)

            ' Running vertical position. After each output Y is usually advanced by .nHeight,
            ' which VPE sets to the height of the object just written, so the next block starts
            ' directly below it.
            Dim Y As Double = 1.5     ' Vertical read position
            Dim dblXOffset As Double = 2 ' Horizontal write position
            Dim dblBoxWidth As Double = 19.5 ' Box width for text output
            Dim dblPageHeight As Double = 29 ' Page height - 1 for clipping the bottom of the page

            '     // Create QR Code für Vorzahlungen  
            If My.Settings.ZahlCodeIBAN <> "" And My.Settings.ZahlCodeBIC <> "" And My.Settings.ZahlCodeEmpfaenger <> "" And AktuellerAuftrag(1).Art = 1 And InstantLieferschein = False Then
                ' Reached only for invoices (Art 1) that are not instant delivery notes, and only
                ' when IBAN, BIC and payee are all configured. The code sits in the top-right
                ' corner, 17.5 to 19.5 cm across and 2 to 4 cm down.
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
                .PenSize = 0
                ' The lines follow the SEPA credit-transfer QR layout: "BCD", version "002",
                ' character-set code, "SCT", BIC, recipient name, IBAN, then amount with currency.
                ' After that the purpose and the structured reference stay empty, and the order
                ' number with its date and the customer number form the unstructured remittance
                ' text. The amount is formatted with two decimals and no digit grouping, and its
                ' decimal comma becomes a point. For example, 1234.5 gives "1234,50" and then
                ' "EUR1234.50".
                .QRCode(17.5, 2, 19.5, 4, "BCD" & vbNewLine & "002" & vbNewLine & "2" & vbNewLine & "SCT" & vbNewLine & My.Settings.ZahlCodeBIC & vbNewLine & My.Settings.ZahlCodeEmpfaenger & vbNewLine & My.Settings.ZahlCodeIBAN & vbNewLine & "EUR" & Replace(FormatNumber(AktuellerAuftrag(1).Bruttobetrag, 2, , , TriState.False), ",", ".") & vbNewLine & vbNewLine & vbNewLine & AktuellerAuftrag(1).Auftragsnummer & " vom " & AktuellerAuftrag(1).Auftragsdatum.ToShortDateString & " KdNr: " & AktuellerAuftrag(1).Kundennummer & vbNewLine)
                .PenSize = 0
                .SetFont("Arial", 6)
                .TextBold = False
                ' The caption is written directly under the QR code in the same 2 cm wide column.
                ' .VFREE lets VPE size the box height to the text.
                .WriteBox(17.5, 4, 19.5, .VFREE, "Zahlen mit Code")
            End If

            .PenSize = 0
            ' The whole header block is skipped when header printing is disabled, leaving Y at
            ' 1.5. Kopfzentrieren decides the alignment of the three header lines.
            If My.Settings.DruckeKopfzeile = True Then
                If Rechnungsformular(1).Kopfzentrieren = True Then .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center Else .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left

                ' With LogoOberhalb the logo is placed before the header lines, and the same
                ' sizing logic runs again further down for the case where the logo goes below
                ' them.
                If Rechnungsformular(1).LogoOberhalb = True Then
                    If IO.File.Exists(Rechnungsformular(1).Logooben) Then
                        ' The default width is 15.5 cm, any configured width replaces it, and the
                        ' width is capped at 19.5.
                        Dim LogoBreite As Double = 15.5
                        If Rechnungsformular(1).LogoBreite > 0 Then LogoBreite = Rechnungsformular(1).LogoBreite
                        If LogoBreite > 19.5 Then LogoBreite = 19.5
                        Dim LogoPosLinks As Double = 2
                        Dim LogoPosRechts As Double = 19.5
                        ' For narrower logos, a left/right pair centred in 19.5 cm and shifted
                        ' right by the 2 cm margin is computed. For example, width 10 gives left
                        ' (19.5 − 10) / 2 = 4.75, right 19.5 − 4.75 = 14.75, and left 6.75 after
                        ' the shift.
                        If LogoBreite < 19.5 Then
                            LogoPosLinks = (19.5 - LogoBreite) / 2
                            LogoPosRechts = 19.5 - LogoPosLinks
                            LogoPosLinks += 2
                        End If

                        If Rechnungsformular(1).Kopfzentrieren = True Then
                            ' Picture takes left, top, right and bottom coordinates. The centred
                            ' case uses the computed pair, or a fixed box from 6 to 15.5 cm when
                            ' no width is configured. .VFREE lets VPE derive the height from the
                            ' image proportions.
                            If Rechnungsformular(1).LogoBreite > 0 Then .Picture(LogoPosLinks, Y, LogoPosRechts, .VFREE, Rechnungsformular(1).Logooben) Else .Picture(6, Y, 15.5, .VFREE, Rechnungsformular(1).Logooben)
                        Else
                            ' Left-aligned: the box runs from the 2 cm margin to the x coordinate
                            ' given by LogoBreite.
                            .Picture(dblXOffset, Y, LogoBreite, .VFREE, Rechnungsformular(1).Logooben)
                        End If
                        ' Moves Y below the logo by the picture height that VPE just computed.
                        Y += .nHeight
                    End If
                End If

                .PenSize = 0
                .SetFont("Arial", 12)
                .TextBold = True
                ' The first header line is 12 pt bold, and the next two are 8 pt regular. Each box
                ' is full width and grows with its text.
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Rechnungsformular(1).Kopfzeile1)

                Y += .nHeight
                .SetFont("Arial", 8)
                .TextBold = False
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Rechnungsformular(1).Kopfzeile2)
                Y += .nHeight
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Rechnungsformular(1).Kopfzeile3)
                ' The extra 0.1 cm separates the header text from a logo placed below it.
                Y += .nHeight + 0.1

                ' Same sizing and placement as the logo above, used when the logo goes below the
                ' header lines.
                If Rechnungsformular(1).LogoOberhalb = False Then
                    If IO.File.Exists(Rechnungsformular(1).Logooben) Then
                        Dim LogoBreite As Double = 15.5
                        If Rechnungsformular(1).LogoBreite > 0 Then LogoBreite = Rechnungsformular(1).LogoBreite
                        If LogoBreite > 19.5 Then LogoBreite = 19.5
                        Dim LogoPosLinks As Double = 2
                        Dim LogoPosRechts As Double = 19.5
                        If LogoBreite < 19.5 Then
                            LogoPosLinks = (19.5 - LogoBreite) / 2
                            LogoPosRechts = 19.5 - LogoPosLinks
                            LogoPosLinks += 2
                        End If

                        If Rechnungsformular(1).Kopfzentrieren = True Then
                            If Rechnungsformular(1).LogoBreite > 0 Then .Picture(LogoPosLinks, Y, LogoPosRechts, .VFREE, Rechnungsformular(1).Logooben) Else .Picture(6, Y, 15.5, .VFREE, Rechnungsformular(1).Logooben)
                        Else
                            .Picture(dblXOffset, Y, LogoBreite, .VFREE, Rechnungsformular(1).Logooben)
                        End If
                        Y += .nHeight
                    End If
                End If

            End If
            '     // Absender für Einzeiler-Fensterumschläge
            Y = 5

            ' The sender line is placed at a fixed Y of 5 cm, whatever height the header reached.
            ' Underline is switched off again right after, so the address below is not underlined.
            .SetFont("Arial", 6)
            .TextUnderline = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Rechnungsformular(1).Absender)
            .TextUnderline = False

            '    // Addressfeld

            Dim Firma As String = ""
            Dim Lieferfirma As String = ""
            ' The address block starts at a fixed 5.5 cm so that it lands in the same place on
            ' every document.
            Y = 5.5
            .SetFont("Arial", 11)
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left


            ' The delivery address fills the main address block for delivery notes (Art 2) and
            ' instant delivery notes, but only when at least one delivery field is non-empty.
            ' Otherwise the billing address is used.
            If (AktuellerAuftrag(1).Art = 2 Or InstantLieferschein = True) And Trim(AktuellerAuftrag(1).Lieferfirma & AktuellerAuftrag(1).Liefernachname & AktuellerAuftrag(1).Liefervorname & AktuellerAuftrag(1).Lieferort & AktuellerAuftrag(1).Lieferpostleitzahl & AktuellerAuftrag(1).Lieferstrasse) <> "" Then
                ' For walk-in customers the literal "Barkunde" is prepended before the other
                ' address parts.
                If AktuellerAuftrag(1).Kundennummer = "Barkunde" Then Lieferfirma = "Barkunde"
                If AktuellerAuftrag(1).Lieferfirma <> "" Then Lieferfirma = Lieferfirma & AktuellerAuftrag(1).Lieferfirma & vbNewLine
                If Trim(AktuellerAuftrag(1).Liefervorname & " " & AktuellerAuftrag(1).Liefernachname) <> "" Then Lieferfirma = Lieferfirma & Trim(AktuellerAuftrag(1).Liefervorname & " " & AktuellerAuftrag(1).Liefernachname) & vbNewLine
                If AktuellerAuftrag(1).Lieferzusatz <> "" Then Lieferfirma = Lieferfirma & AktuellerAuftrag(1).Lieferzusatz & vbNewLine
                ' Street, postcode with city, and country are always appended, even when empty.
                ' That keeps the block at a fixed set of trailing lines.
                Lieferfirma = Lieferfirma & AktuellerAuftrag(1).Lieferstrasse & vbNewLine & AktuellerAuftrag(1).Lieferpostleitzahl & " " & AktuellerAuftrag(1).Lieferort & vbNewLine & AktuellerAuftrag(1).Lieferland
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Lieferfirma)

            Else
                If AktuellerAuftrag(1).Kundennummer = "Barkunde" Then Firma = "Barkunde"

                If AktuellerAuftrag(1).Firma <> "" Then Firma = Firma & AktuellerAuftrag(1).Firma & vbNewLine

                ' The name line includes the salutation, but is added only when first or last name
                ' is present. A salutation on its own produces no line.
                If Trim(AktuellerAuftrag(1).Vorname & " " & AktuellerAuftrag(1).Nachname) <> "" Then Firma = Firma & Trim(AktuellerAuftrag(1).Anrede & " " & AktuellerAuftrag(1).Vorname & " " & AktuellerAuftrag(1).Nachname) & vbNewLine
                If AktuellerAuftrag(1).Zusatz <> "" Then Firma = Firma & AktuellerAuftrag(1).Zusatz & vbNewLine
                Firma = Firma & AktuellerAuftrag(1).Strasse & vbNewLine & AktuellerAuftrag(1).PostLeitZahl & " " & AktuellerAuftrag(1).Ort & vbNewLine & AktuellerAuftrag(1).Land
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Firma)
            End If

            ' The right-hand info column starts again at Y = 5 and x = 14, beside the address
            ' block. Y is reused, so the address height does not affect it.
            Y = 5
            ' An optional right-hand logo sits at the top of the info column and pushes the
            ' column's rows down by its height plus 0.3 cm.
            If IO.File.Exists(Rechnungsformular(1).Logorechts) = True Then
                .Picture(14, Y, dblBoxWidth, .VFREE, Rechnungsformular(1).Logorechts)
                Y += .nHeight + 0.3
            End If

            .PenSize = 0
            .SetFont("Arial", 9)
            .TextBold = False

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left


            ' The Select Case on the Boolean picks the German label for False and the English
            ' label for Englischplatzhalter, which is always True.
            Select Case SpracheIstEnglisch
                Case False
                    .WriteBox(14, Y, dblBoxWidth, .VFREE, "Seite:")
                Case Englischplatzhalter
                    .WriteBox(14, Y, dblBoxWidth, .VFREE, "page:")
            End Select

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            ' The first page is labelled "1" directly. Later pages get their numbering only from
            ' the continuation notes NaechsteSeite writes.
            .WriteBox(14, Y, dblBoxWidth, .VFREE, "1")
            ' ###################################################
            '     // Rechnungsdatum
            Y += .nHeight

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left

            Select Case SpracheIstEnglisch
                Case False
                    .WriteBox(14, Y, dblBoxWidth, .VFREE, "Belegdatum:")

                Case Englischplatzhalter
                    .WriteBox(14, Y, dblBoxWidth, .VFREE, "document date:")
            End Select

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            ' The date is written with the month name spelled out, using the current culture's
            ' month names, whichever document language was chosen.
            .WriteBox(14, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Auftragsdatum.ToString("dd. MMMM yyyy"))
            Y += .nHeight
            '     // Auftraggeber (Bearbeiter)
            If Rechnungsformular(1).Bearbeiter = True And AktuellerAuftrag(1).Bearbeiter <> "" Then
                ' Each optional info row appears only when its form flag is set and the order has
                ' a value for it. Each printed row moves Y down by one line, so missing rows leave
                ' no gaps.
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "Bearbeiter:")

                    Case Englischplatzhalter
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "advisor:")
                End Select


                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                ' The value is right-aligned in a box from 16 to 19.5 cm, so it ends at the same
                ' right edge as the labels' box.
                .WriteBox(16, Y, dblBoxWidth, .VFREE, " " & AktuellerAuftrag(1).Bearbeiter)
                Y += .nHeight
            End If
            '     // Kundennummer
            If Rechnungsformular(1).Kundennummer = True And AktuellerAuftrag(1).Kundennummer <> "" Then
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "Kundennummer:")

                    Case Englischplatzhalter
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "customer number:")
                End Select


                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                .WriteBox(16, Y, dblBoxWidth, .VFREE, " " & AktuellerAuftrag(1).Kundennummer)
                Y += .nHeight
            End If

            '     // Kunden UID anzeigen
            If Rechnungsformular(1).KundeUID = True And AktuellerAuftrag(1).UId <> "" Then
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "UID:")

                    Case Englischplatzhalter
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "VAT-ID:")
                End Select

                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                .WriteBox(16, Y, dblBoxWidth, .VFREE, " " & AktuellerAuftrag(1).UId)
                Y += .nHeight
            End If
            '     // Kundentelefon
            If Rechnungsformular(1).KundeTelefon = True And AktuellerAuftrag(1).Telefon <> "" Then
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "Telefon:")

                    Case Englischplatzhalter
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "phone:")
                End Select

                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                ' The phone and e-mail value boxes start at 15 cm instead of 16, leaving more room
                ' for longer values.
                .WriteBox(15, Y, dblBoxWidth, .VFREE, " " & AktuellerAuftrag(1).Telefon)
                Y += .nHeight
            End If
            '     // Kunden Email
            If Rechnungsformular(1).KundeEmail = True And AktuellerAuftrag(1).Email <> "" Then
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "Email:")

                    Case Englischplatzhalter
                        .WriteBox(14, Y, dblBoxWidth, .VFREE, "mail:")
                End Select

                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                .WriteBox(15, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Email)
                Y += .nHeight
            End If
            ' The document title starts at a fixed 9.5 cm. A long right-hand column can reach this
            ' height, because Y is not carried over from it.
            Y = 9.5
            .SetFont("Arial", 11)
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            ' The button caption is reset on every build and changed only in the
            ' instant-delivery-note branch, so it always offers the other view.
            frm_Hauptform.btn_PDFAnsichtInstantLieferschein.Text = " Instant Lieferschein"
            If InstantLieferschein = True Then
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Lieferschein " & AktuellerAuftrag(1).Auftragsnummer)

                    Case Englischplatzhalter
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Delivery note " & AktuellerAuftrag(1).Auftragsnummer)
                End Select
                frm_Hauptform.btn_PDFAnsichtInstantLieferschein.Text = " Rechnung zeigen"
            Else
                ' A payment-reminder name set elsewhere takes priority over the order type and the
                ' demo prefix for the title.
                If ZahlungsErinnerungsBezeichnung <> "" Then
                    .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, ZahlungsErinnerungsBezeichnung & " zu " & AktuellerAuftrag(1).Auftragsnummer)
                Else
                    If DemoModus = True Then
                        ' In demo mode the type name gets a "DEMO" prefix, and the German-market
                        ' and English title substitutions below are skipped.
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "DEMO " & AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung & " " & AktuellerAuftrag(1).Auftragsnummer)
                    Else
                        ' With the Germany setting, credit notes are titled "Rechnungskorrektur"
                        ' whatever the document language.
                        If My.Settings.Deutschland = True And AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Gutschrift" Then
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Rechnungskorrektur " & AktuellerAuftrag(1).Auftragsnummer)
                        Else
                            ' The German type name is kept unless the document is English and the
                            ' name is one of the six mapped ones. Both "Rechnung" and "Gutschrift"
                            ' map to "Invoice", and unmapped names stay German.
                            Dim KopfTitelName As String = AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung
                            Select Case SpracheIstEnglisch
                                Case True
                                    If AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Rechnung" Then KopfTitelName = "Invoice"
                                    If AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Gutschrift" Then KopfTitelName = "Invoice"
                                    If AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Lieferschein" Then KopfTitelName = "Delivery note"
                                    If AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Auftragsbestätigung" Then KopfTitelName = "Order confirmation"
                                    If AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Angebot" Then KopfTitelName = "Offer"
                                    If AuftragsTypen(AktuellerAuftrag(1).Art).Bezeichnung = "Bestellung" Then KopfTitelName = "Order"
                            End Select
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, KopfTitelName & " " & AktuellerAuftrag(1).Auftragsnummer)
                        End If

                    End If
                End If
            End If
            ' After the title, Y moves down by the title's height. The FIS barcode below is placed
            ' relative to this new Y.
            Y += .nHeight

            ' For invoices that are not instant delivery notes, a Code128 barcode of "FIS", the
            ' gross amount without its decimal separator, "R" and the order number is drawn 1.5 to
            ' 0.6 cm above Y, beside the title. With a comma decimal separator, 1234.5 gives
            ' "1234,50" and then "FIS123450R" followed by the order number.
            If Rechnungsformular(1).FIS = True And AktuellerAuftrag(1).Art = 1 And InstantLieferschein = False Then

                .SetFont("Arial", 6)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                ' Mit FIS Code
                .Barcode(dblXOffset, Y - 1.5, dblXOffset + 6, Y - 0.6, IDEALSoftware.VpeProfessional.BarcodeType.Code128, "FIS" & Replace(FormatNumber(AktuellerAuftrag(1).Bruttobetrag, 2, , , TriState.False), ",", "") & "R" & AktuellerAuftrag(1).Auftragsnummer, "")


            End If

            ' This second address line is shown only when the order has both a delivery street and
            ' a delivery city.
            If AktuellerAuftrag(1).Lieferstrasse <> "" And AktuellerAuftrag(1).Lieferort <> "" Then
                Y += 0.2
                .SetFont("Arial", 9)
                .TextBold = True
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                ' When the main block already shows the delivery address (Art 2 or instant
                ' delivery note), this line shows the billing address. Otherwise it shows the
                ' delivery address, except for Art 5, which gets neither.
                If AktuellerAuftrag(1).Art = 2 Or InstantLieferschein = True Then
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Rechnungsadresse:")

                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "invoice address:")
                    End Select

                    .TextBold = False
                    Dim RechnungsadresseZeile As String = ""
                    If AktuellerAuftrag(1).Firma <> "" Then RechnungsadresseZeile = RechnungsadresseZeile & AktuellerAuftrag(1).Firma & ", "
                    If Trim(AktuellerAuftrag(1).Vorname & " " & AktuellerAuftrag(1).Nachname) <> "" Then RechnungsadresseZeile = RechnungsadresseZeile & Trim(AktuellerAuftrag(1).Vorname & " " & AktuellerAuftrag(1).Nachname) & ", "
                    If AktuellerAuftrag(1).Zusatz <> "" Then RechnungsadresseZeile = RechnungsadresseZeile & AktuellerAuftrag(1).Zusatz & ", "
                    RechnungsadresseZeile = RechnungsadresseZeile & AktuellerAuftrag(1).Strasse & ", " & AktuellerAuftrag(1).PostLeitZahl & " " & AktuellerAuftrag(1).Ort & ", " & AktuellerAuftrag(1).Land

                    ' The address is compressed to one comma-separated line starting 3.3 cm right
                    ' of the label. Empty company, name and addition parts are left out, but
                    ' street, city and country are always included.
                    .WriteBox(dblXOffset + 3.3, Y, dblBoxWidth, .VFREE, RechnungsadresseZeile)
                Else
                    If AktuellerAuftrag(1).Art <> 5 Then
                        Select Case SpracheIstEnglisch
                            Case False
                                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Lieferadresse:")

                            Case Englischplatzhalter
                                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "delivery address:")
                        End Select

                        .TextBold = False
                        Dim Lieferadresse As String = ""
                        If AktuellerAuftrag(1).Lieferfirma <> "" Then Lieferadresse = Lieferadresse & AktuellerAuftrag(1).Lieferfirma & ", "
                        If Trim(AktuellerAuftrag(1).Liefervorname & " " & AktuellerAuftrag(1).Liefernachname) <> "" Then Lieferadresse = Lieferadresse & Trim(AktuellerAuftrag(1).Liefervorname & " " & AktuellerAuftrag(1).Liefernachname) & ", "
                        If AktuellerAuftrag(1).Lieferzusatz <> "" Then Lieferadresse = Lieferadresse & AktuellerAuftrag(1).Lieferzusatz & ", "
                        Lieferadresse = Lieferadresse & AktuellerAuftrag(1).Lieferstrasse & ", " & AktuellerAuftrag(1).Lieferpostleitzahl & " " & AktuellerAuftrag(1).Lieferort & ", " & AktuellerAuftrag(1).Lieferland
                        .WriteBox(dblXOffset + 3, Y, dblBoxWidth, .VFREE, Lieferadresse)
                    End If
                End If
                Y += .nHeight
            End If
            ' ###################################################
            '     // Bestellreferenz
            If Rechnungsformular(1).Bestellreferenz = True Then

                ' The order reference row needs both the form flag and a non-empty reference on
                ' the order.
                If AktuellerAuftrag(1).Bestellreferenz <> "" Then
                    Y += 0.2
                    .SetFont("Arial", 9)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Bestellreferenz:")

                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "order reference:")
                    End Select


                    .TextBold = False
                    .WriteBox(dblXOffset + 3, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Bestellreferenz)
                    Y += .nHeight
                End If
            End If
            ' Einleitungstext aus Nummernkreis-Datenbank
            If Nummernkreise(AktuellerAuftrag(1).Art + 1).Kopftext <> "" And ZahlungsErinnerungsLangtext = "" Then
                ' The introduction text comes from the number-range entry at index Art + 1 (Art 1
                ' reads entry 2). It is suppressed whenever a payment-reminder long text is set,
                ' which is printed instead below.
                Y += 0.2
                .SetFont("Arial", 9)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Nummernkreise(AktuellerAuftrag(1).Art + 1).Kopftext)
                Y += .nHeight + 0.2
            End If


            ' Reminder text replaces the number-range introduction. The 0.2 cm spacing is the same
            ' in both cases.
            If ZahlungsErinnerungsLangtext <> "" Then
                Y += 0.2
                .SetFont("Arial", 9)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, ZahlungsErinnerungsLangtext)
                Y += .nHeight + 0.2
            End If

            Y += 0.1
            ' A 0.03 cm black rule separates the introduction from the item table.
            .PenSize = 0.03
            .PenColor = Color.Black
            .Line(dblXOffset, Y, dblBoxWidth, Y)
            Y += .nHeight + 0.1

            '     // Überschriftenzeile
            Select Case SpracheIstEnglisch
                ' Column layout with the 2 cm margin: Pos 2–3, quantity 3–4.4, unit 4.4–5.8,
                ' description 5.8–13, unit price 13–15, tax rate 15–17 and total 17–19.5 cm. The
                ' item rows below use the same boundaries.
                Case False
                    .PenSize = 0
                    .SetFont("Arial", 7)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
                    .WriteBox(dblXOffset, Y, dblXOffset + 1, .VFREE, "Pos") ' Pos
                    .WriteBox(dblXOffset + 1, Y, dblXOffset + 2.4, .VFREE, "Menge") ' Menge
                    .WriteBox(dblXOffset + 2.4, Y, dblXOffset + 3.8, .VFREE, "Einheit") ' Einheit

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    If Rechnungsformular(1).Artikelnummer = False Then
                        .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, "Beschreibung") ' Bez
                    Else
                        .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, "Artikel-Nr. / Beschreibung") ' Bez
                    End If

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(dblXOffset + 13, Y, dblXOffset + 15, .VFREE, "Steuersatz") ' Steuersatz

                    ' The gross/net headings follow the same Bruttopreise flag that decides how
                    ' each item price is computed.
                    If Rechnungsformular(1).Bruttopreise = True Then
                        .WriteBox(dblXOffset + 11, Y, dblXOffset + 13, .VFREE, "brutto einzel")
                        .WriteBox(dblXOffset + 15, Y, dblXOffset + 17.5, .VFREE, "brutto gesamt")
                    Else
                        .WriteBox(dblXOffset + 11, Y, dblXOffset + 13, .VFREE, "netto einzel")
                        .WriteBox(dblXOffset + 15, Y, dblXOffset + 17.5, .VFREE, "netto gesamt")
                    End If

                Case Englischplatzhalter
                    .PenSize = 0
                    .SetFont("Arial", 7)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
                    .WriteBox(dblXOffset, Y, dblXOffset + 1, .VFREE, "pos") ' Pos
                    .WriteBox(dblXOffset + 1, Y, dblXOffset + 2.4, .VFREE, "amount") ' Menge
                    .WriteBox(dblXOffset + 2.4, Y, dblXOffset + 3.8, .VFREE, "unit") ' Einheit

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    If Rechnungsformular(1).Artikelnummer = False Then
                        .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, "Description") ' Bez
                    Else
                        .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, "item number / description") ' Bez
                    End If

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(dblXOffset + 13, Y, dblXOffset + 15, .VFREE, "tax rate") ' Steuersatz
                    If Rechnungsformular(1).Bruttopreise = True Then
                        .WriteBox(dblXOffset + 11, Y, dblXOffset + 13, .VFREE, "gross")
                        .WriteBox(dblXOffset + 15, Y, dblXOffset + 17.5, .VFREE, "gross total")
                    Else
                        .WriteBox(dblXOffset + 11, Y, dblXOffset + 13, .VFREE, "net")
                        .WriteBox(dblXOffset + 15, Y, dblXOffset + 17.5, .VFREE, "net total")
                    End If
            End Select

            Y = Y + .nHeight + 0.1

            .PenSize = 0.01
            .PenColor = Color.Black
            .Line(dblXOffset, Y, dblBoxWidth, Y)
            Y = Y + .nHeight + 0.3

            ' MwSt(1..18) collects, per tax-rate slot, the net sum Preis × Menge of the items.
            ' Each slot matches Steuersaetze with the same index, and the tax breakdown after the
            ' totals reads these sums.
            Dim RabattProzent As Double = 0
            Dim MwSt(18) As Double
            ' Rows with an empty article number are treated as unused slots and skipped entirely,
            ' including tax accumulation.
            For x As Integer = 1 To MaxAuftragsPosAnzeige
                If AuftragsPositionen(x).Artikelnummer <> "" Then
                    For Steuerobj As Integer = 1 To 18
                        If AuftragsPositionen(x).Steuer = Steuersaetze(Steuerobj) Then MwSt(Steuerobj) += AuftragsPositionen(x).Preis * AuftragsPositionen(x).Menge : Exit For
                    Next
                    .PenSize = 0
                    .SetFont("Arial", 9)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
                    ' Each row starts with position, quantity with two decimals and unit, centred
                    ' in their columns.
                    .WriteBox(dblXOffset, Y, dblXOffset + 1, .VFREE, AuftragsPositionen(x).dbPosition.ToString) 'Pos.
                    .WriteBox(dblXOffset + 1, Y, dblXOffset + 2.4, .VFREE, FormatNumber(AuftragsPositionen(x).Menge, 2)) 'Menge
                    .WriteBox(dblXOffset + 2.4, Y, dblXOffset + 3.8, .VFREE, Trim(AuftragsPositionen(x).Einheit & "")) 'Einheit
                    '     // Preis berechnen und einfügen
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    ' Prices are shown unless the document is a delivery note without
                    ' PreiseAufLieferschein, Art 5 or 6, or an instant delivery note. Text-only
                    ' lines ("TEXT") get no prices.
                    If ((AktuellerAuftrag(1).Art <> 2 Or Rechnungsformular(1).PreiseAufLieferschein = True) And AktuellerAuftrag(1).Art <> 5 And AktuellerAuftrag(1).Art <> 6 And InstantLieferschein = False) And AuftragsPositionen(x).Artikelnummer <> "TEXT" Then
                        If Rechnungsformular(1).Bruttopreise = True Then
                            ' The gross unit price uses the list price Normalpreis, while the
                            ' gross total uses the charged price Preis. For example, Normalpreis
                            ' 50 at 20 % gives 50 / 100 × 120 = 60,00 €, and Preis 40 with
                            ' quantity 2 gives 96,00 €.
                            .WriteBox(dblXOffset + 11, Y, dblXOffset + 13, .VFREE, FormatNumber(AuftragsPositionen(x).Normalpreis / 100 * (100 + AuftragsPositionen(x).Steuer), 2) & " €")
                            .WriteBox(dblXOffset + 13, Y, dblXOffset + 15, .VFREE, FormatNumber(AuftragsPositionen(x).Steuer, 2) & " %") 'Steuer
                            .WriteBox(dblXOffset + 15, Y, dblXOffset + 17.5, .VFREE, FormatNumber(AuftragsPositionen(x).Preis / 100 * (100 + AuftragsPositionen(x).Steuer) * AuftragsPositionen(x).Menge, 2) & " €")
                        Else
                            .WriteBox(dblXOffset + 11, Y, dblXOffset + 13, .VFREE, FormatNumber(AuftragsPositionen(x).Normalpreis, 2) & " €") 'Preis Netto
                            ' In net mode the tax column shows the rate only for taxable orders
                            ' (steuerbar = 1). Otherwise it shows a tax-free note.
                            If AktuellerAuftrag(1).steuerbar = 1 Then
                                .WriteBox(dblXOffset + 13, Y, dblXOffset + 15, .VFREE, FormatNumber(AuftragsPositionen(x).Steuer, 2) & " %") 'Steuer
                            Else
                                Select Case SpracheIstEnglisch
                                    Case False
                                        .WriteBox(dblXOffset + 13, Y, dblXOffset + 15, .VFREE, "steuerfrei")
                                    Case Englischplatzhalter
                                        .WriteBox(dblXOffset + 13, Y, dblXOffset + 15, .VFREE, "tax free")
                                End Select

                            End If


                            .WriteBox(dblXOffset + 15, Y, dblXOffset + 17.5, .VFREE, FormatNumber(AuftragsPositionen(x).Preis * AuftragsPositionen(x).Menge, 2) & " €") 'Gesamt Netto
                        End If
                    End If
                    ' "TEXT" and "SPED" lines get an empty box and do not advance Y, so their
                    ' description starts on the same row as the position. Other lines print the
                    ' article number, or a blank when numbers are hidden, and then move down one
                    ' row.
                    If AuftragsPositionen(x).Artikelnummer = "TEXT" Or AuftragsPositionen(x).Artikelnummer = "SPED" Then
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, "") ' Artikelnr.
                    Else
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        If Rechnungsformular(1).Artikelnummer = False Then
                            .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, " ") ' Artikelnr.
                        Else
                            .WriteBox(dblXOffset + 3.8, Y, dblXOffset + 11, .VFREE, AuftragsPositionen(x).Artikelnummer) ' Artikelnr.
                        End If
                        Y += .nHeight
                    End If

                    ' The start of the description is remembered as the top edge for this item's
                    ' photo further down.
                    Artikelanfang = Y

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    ' The description box runs from 5.8 to 18 cm, leaving the right edge clear.
                    .WriteBox(dblXOffset + 3.8, Y, dblBoxWidth - 1.5, .VFREE, Trim(AuftragsPositionen(x).Artikelbezeichnung & "")) ' Artikelbezeichnung
                    ' The 0.3 cm subtraction pulls the following discount line closer to the
                    ' description.
                    Y += .nHeight - 0.3


                    '     // Sonderberechnungen - Einzelkundenrabatte auf Artikelebene anzeigen
                    If (AuftragsPositionen(x).Preis <> 0 Or AuftragsPositionen(x).Artikelnummer = "SPED") And AuftragsPositionen(x).Normalpreis <> 0 And AuftragsPositionen(x).Menge <> 0 And Rechnungsformular(1).RabattierungenBeiEinzelProdukten = True And AktuellerAuftrag(1).Art <> 2 And InstantLieferschein = False Then
                        ' The discount line needs a non-zero price (or a "SPED" line), a non-zero
                        ' list price and quantity, the per-item discount option, and a document
                        ' that is neither a delivery note nor an instant delivery note. The
                        ' non-zero checks keep the percentage formula from dividing by zero.
                        .SetFont("Arial", 7) 'klein
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                        ' This is the percentage change from list price to charged price. For
                        ' example, Normalpreis 50, Preis 40 and quantity 2 give 100 / 100 × 80 −
                        ' 100 = −20, and RabattBetrag = (50 − 40) × 2 = 20, printed as "-20,00 % /
                        ' -20,00 €".
                        RabattProzent = 100.0 / (AuftragsPositionen(x).Normalpreis * AuftragsPositionen(x).Menge) * (AuftragsPositionen(x).Preis * AuftragsPositionen(x).Menge) - 100
                        Dim RabattBetrag As Double = (AuftragsPositionen(x).Normalpreis - AuftragsPositionen(x).Preis) * AuftragsPositionen(x).Menge
                        ' CInt rounds, so only a percentage that rounds to −1 or below is printed.
                        ' −20 is shown, while −0.4 rounds to 0 and is not shown. Surcharges, which
                        ' give positive values, are never printed.
                        If CInt(RabattProzent) < 0 Then
                            ' "TEXT" and "SPED" lines did not move down after the article-number
                            ' box, so they step one row here to keep the discount from overlapping
                            ' the description.
                            If AuftragsPositionen(x).Artikelnummer = "TEXT" Or AuftragsPositionen(x).Artikelnummer = "SPED" Then Y = Y + .nHeight
                            Select Case SpracheIstEnglisch
                                Case False
                                    .WriteBox(dblXOffset + 10, Y, dblBoxWidth, .VFREE, "Rabatt: " & FormatNumber(RabattProzent, 2) & " % / -" & FormatNumber(RabattBetrag, 2) & " €")

                                Case Englischplatzhalter
                                    .WriteBox(dblXOffset + 10, Y, dblBoxWidth, .VFREE, "discount: " & FormatNumber(RabattProzent, 2) & " % / -" & FormatNumber(RabattBetrag, 2) & " €")
                            End Select

                        End If
                    End If
                    ' This is the first page-break check for the item. It runs before the
                    ' additional text is measured.
                    Y = Y + .nHeight
                    Y = NaechsteSeite(Y, VPEReport)


                    ' RenderWrite measures the additional text in the description column and
                    ' leaves its height in nRenderHeight without placing it on the page.
                    VPEReport.RenderWrite(dblXOffset + 3.8, Y, dblBoxWidth, VPEReport.VFREE, AuftragsPositionen(x).Artikeltext)
                    ' If the measured text would end below 26 cm, a page break is forced before it
                    ' is written, so the text is not split across the footer area.
                    If Y + .nRenderHeight > 26 Then Y = NaechsteSeite(Y, VPEReport, True)

                    ' The additional text is actually written only when the form option is
                    ' enabled. The measurement above happens either way.
                    If Rechnungsformular(1).Artikelzusatztext = True Then
                        .SetFont("Arial", 7)
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        .WriteBox(dblXOffset + 3.8, Y, dblBoxWidth, .VFREE, AuftragsPositionen(x).Artikeltext) ' Artikelzusatztext
                    End If
                    ' Advances past the last object written. With the option on, that is the
                    ' additional text.
                    Y += .nHeight()
                    ' Remembered for the photo code, which uses it when the description started on
                    ' an earlier page.
                    ZusatzTexthoehe = Y

                    ' Parts are joined with leading spaces and then trimmed, after which each
                    ' three-space gap becomes " | ". For example, "  SN: A1   EAN: 400" is trimmed
                    ' to "SN: A1   EAN: 400" and becomes "SN: A1 | EAN: 400".
                    Dim Texte As String = ""
                    If Rechnungsformular(1).Seriennummer And AuftragsPositionen(x).Seriennummer <> "" Then Texte = Texte & "  SN: " & AuftragsPositionen(x).Seriennummer
                    If Rechnungsformular(1).EANCodeinTextform And AuftragsPositionen(x).EAN <> "" Then Texte = Texte & "   EAN: " & AuftragsPositionen(x).EAN
                    If Rechnungsformular(1).Gewicht And AuftragsPositionen(x).Gewicht <> 0 Then Texte = Texte & "   Gewicht: " & FormatNumber(AuftragsPositionen(x).Gewicht, 2) & " kg"
                    If Rechnungsformular(1).Garantie And AuftragsPositionen(x).GarantieInMonaten <> 0 Then Texte = Texte & "   Garantie: " & FormatNumber(AuftragsPositionen(x).GarantieInMonaten, 2) & " Monate"
                    Texte = Trim(Texte)
                    Texte = Replace(Texte, "   ", " | ")
                    If Texte <> "" Then
                        .SetFont("Arial", 7)
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        .WriteBox(dblXOffset + 3.8, Y, dblBoxWidth, .VFREE, Texte)

                        Y += .nHeight()
                    End If


                    ' The EAN barcode needs the option on, and then either the restriction flag
                    ' off, a delivery note (Art 2), or an instant delivery note.
                    If Rechnungsformular(1).EANCodezeigen = True And ((Rechnungsformular(1).NurAufAngebotUndLieferschein And AktuellerAuftrag(1).Art = 2) Or Not Rechnungsformular(1).NurAufAngebotUndLieferschein Or InstantLieferschein = True) Then
                        '#############################################
                        If Rechnungsformular(1).EANCodezeigen = True Then
                            If AuftragsPositionen(x).EAN <> "" Then
                                ' The barcode is 0.8 cm high from Y + 0.1, and Y then moves on by
                                ' 1 cm, leaving a small gap below it.
                                Y = Y + 0.1
                                .Barcode(dblXOffset + 3.8, Y, dblXOffset + 9, Y + 0.8, IDEALSoftware.VpeProfessional.BarcodeType.Code128, AuftragsPositionen(x).EAN, "")

                                Y += 1
                            End If
                        End If
                        '#############################################
                    End If

                    Y = Y + 0.2


                    ' Photos follow the same restriction flag, but with the flag set they appear
                    ' only for Art 0.
                    If Rechnungsformular(1).Artikelfoto = True And ((Rechnungsformular(1).NurAufAngebotUndLieferschein And AktuellerAuftrag(1).Art = 0) Or Not Rechnungsformular(1).NurAufAngebotUndLieferschein) Then
                        ' Photos are looked up by article number as "<Artikelnummer>_1.jpg" in the
                        ' Produktfotos folder under the data folder. A missing file simply means
                        ' no photo.
                        Dim Artikelfoto As String = Path.Combine(TelreNo_DatenOrdner, "Produktfotos", AuftragsPositionen(x).Artikelnummer & "_1.jpg")
                        If IO.File.Exists(Artikelfoto) Then
                            ' Measures the picture at 3.5 cm width. nRenderHeight then holds its
                            ' height for the placement logic.
                            .RenderPicture(3.5, .VFREE, Artikelfoto)
                            ' Candidate start for the next item: photo top plus photo height plus
                            ' 0.2 cm. For example, a description at 12 with a 2.5 cm photo gives
                            ' 14.7.
                            Dim NaechsteAnfang As Double = Artikelanfang + VPEReport.nRenderHeight + 0.2
                            ' Artikelanfang = 0 means NaechsteSeite broke the page after the
                            ' description began. The photo is then placed at 4 cm on the new page,
                            ' and Y goes below whichever is lower, the text or the photo.
                            If Artikelanfang = 0 Then
                                Artikelanfang = 4

                                If ZusatzTexthoehe > VPEReport.nRenderHeight + 0.2 Then
                                    ' For example, with the text ending at 6 and a 3 cm photo, 6 >
                                    ' 3.2, so the next item starts at 6.2.
                                    Y = ZusatzTexthoehe + 0.2
                                Else
                                    Y = 4 + VPEReport.nRenderHeight + 0.2
                                End If
                            Else
                                ' On the same page, a photo taller than the text pushes the next
                                ' item down to its bottom plus 0.2 cm. A shorter photo leaves Y
                                ' unchanged.
                                If Y < NaechsteAnfang Then Y = NaechsteAnfang
                            End If

                            ' The photo goes into the column left of the description (2 to 5.5
                            ' cm), with its top at the description start.
                            .Picture(dblXOffset, Artikelanfang, dblXOffset + 3.5, .VFREE, Artikelfoto)
                        End If
                    End If

                    '    // Neue Seite bei Bedarf einschieben
                    Y = NaechsteSeite(Y, VPEReport)
                End If
            Next

            ' The totals block uses the same visibility rule as the item prices, so documents
            ' without prices have no totals, tax or payment details.
            If (Not (AktuellerAuftrag(1).Art = 2) Or Rechnungsformular(1).PreiseAufLieferschein = True) And AktuellerAuftrag(1).Art <> 5 And AktuellerAuftrag(1).Art <> 6 And InstantLieferschein = False Then

                .PenSize = 0
                .SetFont("Arial", 9)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Rechnungsbetrag netto")

                    Case Englischplatzhalter
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "grand total net")
                End Select

                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                ' Amounts are right-aligned in a box from 16 to 19.5 cm, ending at the same edge
                ' as the item totals.
                .WriteBox(dblXOffset + 14, Y, dblBoxWidth, .VFREE, FormatNumber(AktuellerAuftrag(1).Nettobetrag, 2) & " €")

                Y = Y + .nHeight

                '     // Neue Seite bei Bedarf einschieben
                Y = NaechsteSeite(Y, VPEReport)

                ' The total discount is printed in red only when the global hide setting is off,
                ' the order has a positive discount and the form enables it. The colour is reset
                ' to black right after.
                If My.Settings.Preisvorteilausblenden = False Then
                    If AktuellerAuftrag(1).Rabatt > 0 And Rechnungsformular(1).Gesamtrabattanzeigen = True Then
                        .PenSize = 0
                        .SetFont("Arial", 9)
                        .TextBold = False
                        .TextColor = Color.Red
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        Select Case SpracheIstEnglisch
                            Case False
                                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Preisvorteil netto gesamt: " & FormatNumber(AktuellerAuftrag(1).Rabatt, 2) & " €")

                            Case Englischplatzhalter
                                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "total net discount: " & FormatNumber(AktuellerAuftrag(1).Rabatt, 2) & " €")
                        End Select

                        .TextColor = Color.Black
                        Y = Y + .nHeight

                    End If
                End If

                '    // Neue Seite bei Bedarf einschieben
                Y = NaechsteSeite(Y, VPEReport)

                '    // Mehrwertsteuerausweis
                .PenSize = 0
                .SetFont("Arial", 9)
                .TextBold = False

                ' Taxable orders get one line per tax slot with a non-zero base. For example, base
                ' 40 at 20 % gives "zzgl. 20,00% MwSt. auf 40,00 €" and 8,00 €. These lines are
                ' German in both languages.
                If AktuellerAuftrag(1).steuerbar = 1 Then
                    For x As Integer = 1 To 18
                        If MwSt(x) <> 0 Then
                            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "zzgl. " & FormatNumber(Steuersaetze(x), 2) & "% MwSt. auf " & FormatNumber(MwSt(x), 2) & " €")
                            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                            .WriteBox(dblXOffset + 14, Y, dblBoxWidth, .VFREE, FormatNumber(MwSt(x) / 100 * Steuersaetze(x), 2) & " €")
                            Y = Y + .nHeight
                        End If
                    Next
                Else
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    ' For tax-free orders the wording depends on the customer data. With a VAT ID
                    ' the note is combined with that ID, without one the custom note is used, and
                    ' failing that a fixed German sentence is used.
                    If AktuellerAuftrag(1).UId <> "" Then
                        Select Case SpracheIstEnglisch
                            Case False
                                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "steuerfrei: " & AktuellerAuftrag(1).IGText & " (" & AktuellerAuftrag(1).UId & ")")
                            Case Englischplatzhalter
                                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "tax free: " & AktuellerAuftrag(1).IGText & " (" & AktuellerAuftrag(1).UId & ")")
                        End Select

                    Else
                        If AktuellerAuftrag(1).IGText <> "" Then
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).IGText)
                        Else
                            .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Kunde / Rechnung wurde steuerfrei angelegt")
                        End If
                    End If
                    Y += .nHeight
                End If
                Y = NaechsteSeite(Y, VPEReport)

                Y += 0.1
                .PenSize = 0.01
                .PenColor = Color.Black
                .Line(dblXOffset, Y, dblBoxWidth, Y)
                Y = Y + .nHeight + 0.1

                .PenColor = Color.Black
                .PenSize = 0

                .SetFont("Arial", 10)
                .TextBold = True

                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "GESAMTBETRAG")
                    Case Englischplatzhalter
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "GRAND TOTAL")
                End Select

                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                ' The grand total is the gross amount for taxable orders and the net amount
                ' otherwise.
                If AktuellerAuftrag(1).steuerbar = 1 Then
                    .WriteBox(dblXOffset + 14, Y, dblBoxWidth, .VFREE, FormatNumber(AktuellerAuftrag(1).Bruttobetrag, 2) & " €")
                Else
                    .WriteBox(dblXOffset + 14, Y, dblBoxWidth, .VFREE, FormatNumber(AktuellerAuftrag(1).Nettobetrag, 2) & " €")
                End If

                Y = Y + .nHeight + 0.1

                .PenSize = 0.01
                .PenColor = Color.Black
                .Line(dblXOffset, Y, dblBoxWidth, Y)
                Y = Y + .nHeight + 0.1
                .PenColor = Color.Black
                Y = NaechsteSeite(Y, VPEReport)
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False


                ' Each payment detail (terms, shipping, payment method) is printed only when
                ' present and is followed by a page-break check. Labels sit in a 2–6 cm box and
                ' values start at 5.2 cm.
                If AktuellerAuftrag(1).Zahlungsbedingungen <> "" Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "Zahlungsbedingungen:")

                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "terms of payment:")
                    End Select

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset + 3.2, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Zahlungsbedingungen)
                    Y = Y + .nHeight
                End If

                Y = NaechsteSeite(Y, VPEReport)

                If AktuellerAuftrag(1).Lieferart <> "" Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "Versandart:")

                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "shipping method:")
                    End Select

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset + 3.2, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Lieferart)
                    Y = Y + .nHeight
                End If

                Y = NaechsteSeite(Y, VPEReport)

                If AktuellerAuftrag(1).Zahlart <> "" Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "Zahlart:")
                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "payment method:")
                    End Select

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset + 3.2, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Zahlart)
                    Y = Y + .nHeight
                End If


                Y = NaechsteSeite(Y, VPEReport)

                ' The payment date is shown only for invoices flagged aktiv = 1.
                If AktuellerAuftrag(1).aktiv = 1 And AktuellerAuftrag(1).Art = 1 Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "Bezahlt am :")
                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "paid on :")
                    End Select

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset + 3.2, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Zahldatum.ToShortDateString)
                    Y = Y + .nHeight
                End If

                Y = NaechsteSeite(Y, VPEReport)

                ' The due date is shown only when it differs from the order date and is later than
                ' a fixed cut-off date. That cut-off is parsed with the current culture.
                If AktuellerAuftrag(1).Faelligkeitsdatum <> AktuellerAuftrag(1).Auftragsdatum And AktuellerAuftrag(1).Faelligkeitsdatum > Date.Parse("01.01.2008") Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    Select Case SpracheIstEnglisch
                        Case False
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "Fälligkeit der Rechnung :")
                        Case Englischplatzhalter
                            .WriteBox(dblXOffset, Y, dblXOffset + 4, .VFREE, "due date :")
                    End Select

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset + 3.2, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Faelligkeitsdatum.ToShortDateString)
                    Y = Y + .nHeight
                End If
            End If
            Y = NaechsteSeite(Y, VPEReport)

            ' Fiscal receipts are loaded for this order number. An empty order number in the first
            ' slot means there are none, and the block is skipped.
            LadeFiscalBelege(AktuellerAuftrag(1).Auftragsnummer)
            If FiscalBelege(1).Auftragsnummer <> "" Then
                Y += 0.2
                Y = NaechsteSeite(Y, VPEReport)

                ' Up to 10 receipts are listed. Each gets a 2.5 cm QR code at the margin with its
                ' details to the right, then Y moves down by 2.5 cm. A page-break check runs
                ' before each one.
                For x As Integer = 1 To 10
                    If FiscalBelege(x).Auftragsnummer <> "" Then
                        Y = NaechsteSeite(Y, VPEReport)
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        .QRCode(dblXOffset, Y, dblXOffset + 2.5, Y + 2.5, FiscalBelege(x).EFSTA_Code)
                        .PenSize = 0
                        .SetFont("Arial", 10)
                        .TextBold = False
                        .WriteBox(dblXOffset + 2.7, Y, dblBoxWidth, .VFREE, FiscalBelege(x).EFSTA_Label & vbNewLine & FiscalBelege(x).Datum.ToLongDateString & " " & FiscalBelege(x).Datum.ToShortTimeString & vbNewLine & FiscalBelege(x).Zahlart & " € " & FormatNumber(FiscalBelege(x).Betrag, 2) & vbNewLine & "Belegnummer " & FiscalBelege(x).BarBelegNummer.ToString & " (Bareingang zu " & FiscalBelege(x).Auftragsnummer & ")" & vbNewLine & "Kassen-ID: " & My.Settings.EFSTA_Kassennummer)
                        Y += 2.5
                    End If
                Next

            End If
            '###############################################################
            ' Unterschriftsbild
            Y = NaechsteSeite(Y, VPEReport)

            ' The signature is placed only on invoices with a configured image and Y above 23 cm.
            ' Below 21 it goes at Y; between 21 and 23 it is lifted by 2 cm (Y 22 gives top 20),
            ' overlapping the space above. The box is from 10 to 15 cm.
            If Rechnungsformular(1).Unterschrift <> "" And Y < 23 And AktuellerAuftrag(1).Art = 1 Then
                Dim UntSchriftOben As Double = Y
                If Y > 21 Then UntSchriftOben = Y - 2
                If IO.File.Exists(Rechnungsformular(1).Unterschrift) Then
                    UnterschriftsbildEingesetzt = True
                    .Picture(10, UntSchriftOben, 15, .VFREE, Rechnungsformular(1).Unterschrift)
                    Y = UntSchriftOben + .nHeight
                End If
            End If
            '###############################################################
            Y = NaechsteSeite(Y, VPEReport)
            ' The demo notice is appended after the payment/fiscal area with 0.5 cm spacing.
            If DemoModus = True Then
                '###############################################################
                ' Demotext
                '###############################################################
                .PenSize = 0
                Y += 0.5
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, "Demohinweis: Dieser Auftrag wurde mit einer nicht lizenzierten Testversion von TelreNo Business-Software erstellt und ist somit nicht gültig! Nähere Informationen über die Möglichkeiten von TelreNo Business-Software für alle Branchen finden Sie auf https://www.erp-software.example")
                Y = Y + .nHeight
            End If

            Y = NaechsteSeite(Y, VPEReport)
            '       // Footer-Ausdruck als Einleitungstext
            If AktuellerAuftrag(1).Footer <> "" Then


                .PenSize = 0
                Y = Y + 0.5
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, AktuellerAuftrag(1).Footer)
                Y = Y + .nHeight

            End If
            Y = NaechsteSeite(Y, VPEReport)
            '    // Nummernkreis-Datenbankeinträge ausdrucken
            .PenSize = 0

            Y = Y + 0.5
            .SetFont("Arial", 7)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            ' For invoices (not instant delivery notes), with the setting on, the number-range
            ' footer text is followed by a sentence giving the delivery date as the date of
            ' performance. Otherwise only the footer text is printed.
            If AktuellerAuftrag(1).Art = 1 And InstantLieferschein = False And My.Settings.ZeitpunktDerLeistungDrucken = True Then
                Select Case SpracheIstEnglisch
                    Case False
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Nummernkreise(AktuellerAuftrag(1).Art + 1).Fusstext & " Zeitpunkt der Leistung (falls nicht anders angegeben) ist der " & AktuellerAuftrag(1).Lieferdatum.ToString("dd. MMMM yyyy"))
                    Case Englischplatzhalter
                        .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Nummernkreise(AktuellerAuftrag(1).Art + 1).Fusstext & " Period of performance (unless otherwise stated) is " & AktuellerAuftrag(1).Lieferdatum.ToString("dd. MMMM yyyy"))
                End Select
            Else
                .WriteBox(dblXOffset, Y, dblBoxWidth, .VFREE, Nummernkreise(AktuellerAuftrag(1).Art + 1).Fusstext)
            End If
            Y = Y + .nHeight
            Y = NaechsteSeite(Y, VPEReport)

            '###############################################################
            ' Unterschriftsbild
            If Rechnungsformular(1).Unterschrift <> "" And Y < 23 And UnterschriftsbildEingesetzt = False And AktuellerAuftrag(1).Art = 1 Then
                ' Second chance for the signature, after the footer texts. It is used only if the
                ' first placement did not happen and the same Y limits hold.
                Dim UntSchriftOben As Double = Y
                If Y > 21 Then UntSchriftOben = Y - 2
                If IO.File.Exists(Rechnungsformular(1).Unterschrift) Then
                    .Picture(10, UntSchriftOben, 15, .VFREE, Rechnungsformular(1).Unterschrift)
                    Y = UntSchriftOben + .nHeight
                End If
            End If
            '###############################################################
            '    // Fusszeile
            If My.Settings.DruckeFusszeile = True Then
                ' The footer is drawn at a fixed 26 cm on the page that is current now, so it
                ' appears on the last page only.
                Y = 26
                .PenSize = 0.03
                .PenColor = Color.Black
                .Line(dblXOffset, Y, dblBoxWidth, Y)
                Y += 0.1
                ' One element spans the full width down to 29 cm. Otherwise three columns are
                ' drawn at 2–7.8, 7.8–13.6 and 13.6–19.5 cm.
                If Rechnungsformular(1).NureinElementInFusszeile = True Then
                    .PenSize = 0
                    .SetFont("Arial", 7)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset, Y, dblBoxWidth, 29, Rechnungsformular(1).Fusszeile1)
                    Y += .nHeight
                Else
                    .PenSize = 0
                    .SetFont("Arial", 7)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(dblXOffset, Y, dblXOffset + 5.8, 29.7, Rechnungsformular(1).Fusszeile1)
                    .WriteBox(dblXOffset + 5.8, Y, dblXOffset + 11.6, 29.7, Rechnungsformular(1).Fusszeile2)
                    .WriteBox(dblXOffset + 11.6, Y, dblBoxWidth, 29.7, Rechnungsformular(1).Fusszeile3)
                    Y += .nHeight
                End If
            End If
            ' Shows the finished document, inside the panel when one was given.
            .Preview()

        End With

    End Sub

    ''' <summary>
    ''' Prints a card-sized page (5.5 × 8.5, landscape) with the name, tax number and fixed text
    ''' lines directly to the given printer.
    ''' </summary>
    Public Sub DruckeChipKarte(Steuernummer As String, Name As String, Drucker As String)
        With VPEReport
            If .IsOpen Then .CloseDoc()
            ' Unlike the order document, this uses an external window, and the device is set after
            ' OpenDoc.
            .ExternalWindow = True
            .OpenDoc()
            .Device = Drucker
            .PageFormat = IDEALSoftware.VpeProfessional.PageFormat.UserDefined
            .PageWidth = 5.5
            .PageHeight = 8.5
            .DevPaperWidth = 5.5
            .DevPaperHeight = 8.5
            .StatusText = "Chipkarte"
            .DevOrientation = IDEALSoftware.VpeProfessional.PageOrientation.Landscape
            .PageOrientation = IDEALSoftware.VpeProfessional.PageOrientation.Landscape
            .PerformAutoScale()
            .PenSize = 0
            .SetFont("Verdana", 10)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            ' Boxes start at 0.5 cm and are spaced 0.5 cm apart vertically. The bottom edge of 5
            ' is passed explicitly instead of .VFREE.
            .WriteBox(0.5, 1, 7, 5, Name)
            .WriteBox(0.5, 1.5, 7, 5, Steuernummer)
            .WriteBox(0.5, 2, 7, 5, "Pin=123456")
            .SetFont("Verdana", 8)
            .TextBold = True
            .WriteBox(0.5, 2.7, 7.2, 5, "erp-software.example Software")
            .TextBold = False
            ' The current year in parentheses is written at 3.3 cm on the same row as the bold
            ' line.
            .WriteBox(3.3, 2.7, 7.2, 5, "(" & Year(Now).ToString & ")")

            ' Sends the document to the device set above, with False passed to PrintDoc.
            .PrintDoc(False)
        End With
    End Sub

    ''' <summary>
    ''' Prints a ListView as a landscape A4 list with title, additional title, page number and
    ''' company name on each page. Skalierung converts a column's pixel width into cm: the default
    ''' 0.027 turns a 100-pixel column into 2.7 cm, less where the columns would pass 27 cm.
    ''' Columns of width 0 are left out. The result is
    ''' shown in the internal preview or written as a PDF to the data folder's pdf subfolder and
    ''' opened with its associated program.
    ''' </summary>
    Public Sub DruckeListeA4(ByVal LView As ListView, ByVal SeitenTitel As String, Optional ByVal Zusatztitel As String = "", Optional ByVal Skalierung As Double = 0.027, Optional ByVal Schriftgroesse As Integer = 8)
        ' Used to compare against each subitem's Font.Bold so that bold list cells print bold.
        Const sFettschrift = True
        ' A single space stands in for an empty additional title, so the window title and file
        ' name keep the "title + space + addition" form.
        If Zusatztitel = "" Then Zusatztitel = " "
        Dim Seite As Integer = 1
        Dim Y = 1.5

        Dim X As Double = 1.5

        Dim ListBoxwidth As Double

        ' Columns wider than the page up to the header's right edge at 27 cm are scaled to fit.
        Dim Spaltenbreiten As Integer = 0
        ' Negative widths count as 0. For example, 12 columns of 100 px give 1200 × 0.027 = 32.4
        ' cm, which exceeds 25.5, so Skalierung becomes 25.5 / 1200 = 0.02125 and the columns
        ' total exactly 25.5 cm.
        For Each Spalte As ColumnHeader In LView.Columns
            Spaltenbreiten += Math.Max(0, Spalte.Width)
        Next
        If Spaltenbreiten * Skalierung > 27 - X Then Skalierung = (27 - X) / Spaltenbreiten

        ' A separate control is used here instead of the shared VPEReport, so this list does not
        ' close or disturb an order preview.
        Dim VPEDialog As New IDEALSoftware.VpeProfessional.VpeControl

        Dim MostBottomItem As Integer = 0
        With VPEDialog
            .ExternalWindow = True
            .Left = 1
            .Top = 1

            .Rulers = False

            .ToolBar = True
            .tbMail = True
            .tbClose = True
            .tbGrid = False
            .tbOpen = False
            .tbPrintSetup = True
            .tbPrint = True
            .tbScale = True
            .tbSave = True
            .tbHelp = False
            .tbNavigate = False
            .tbAbout = False
            .StatusBar = True

            .PageScroller = True

            .GridVisible = False
            .BorderStyle = BorderStyle.None
            .Text = SeitenTitel & " " & Zusatztitel
            .OpenDoc()

            ' This file name is also used for the PDF written to the data folder's pdf subfolder.
            .SaveFileName = SeitenTitel & " " & Zusatztitel & "_TelreNo.pdf"
            .DevCopies = 1
            Y = 1.5
            .PageFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageOrientation = IDEALSoftware.VpeProfessional.PageOrientation.Landscape
            .StatusText = "A4"
            ' NoAutoPageDims keeps VPE from adjusting the page dimensions to the printer when
            ' printing.
            .PrintOptions = IDEALSoftware.VpeProfessional.PrintOptions.NoAutoPageDims

            .PerformAutoScale()

            .Device = ""
            .SetPrintOffset(0, 0) ' x,y

            .PenSize = 0

' Jump target for each new page. The title, page number, company and column headers are redrawn
' here before the rows from MostBottomItem onward.
VerschiebeErsterPreis:
            ' Within this Sub, the name refers to this local flag and not to the module's
            ' NaechsteSeite function. It is set to 1 when a page break is made and is checked
            ' after the footer stamp.
            Dim NaechsteSeite As Integer = 0
            Y = 1.5

            .SetFont("Arial", Schriftgroesse + 4)
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .WriteBox(X, Y, 24, .VFREE, SeitenTitel)
            .SetFont("Arial", Schriftgroesse + 2)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .WriteBox(X + 14, Y, 24, .VFREE, Zusatztitel)
            Y += .nHeight + 0.2
            .SetFont("Arial", Schriftgroesse)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            ' The page number is right-aligned up to 27 cm on the same row as the company name.
            .WriteBox(X + 14, Y, 27, .VFREE, "Seite " & Seite.ToString) ' Seitenzahl
            .SetFont("Arial", Schriftgroesse)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left

            .WriteBox(X, Y, 24, .VFREE, My.Settings.Firmenbezeichnung)
            Y += .nHeight + 0.6


            .SetFont("Arial", Schriftgroesse)
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            ' Running x position. Each visible column advances it by its scaled width, and columns
            ' of width 0 are skipped.
            Dim SpaltenAutoBreite As Double = X
            For i As Integer = 0 To LView.Columns.Count - 1
                ListBoxwidth = LView.Columns(i).Width * Skalierung
                If ListBoxwidth > 0 Then
                    .TextAlignment = LView.Columns(i).TextAlign
                    ' Each cell box stops 0.2 cm before the next column. Its height is the font
                    ' size / 20, for example 8 pt gives 0.4 cm.
                    .WriteBox(SpaltenAutoBreite, Y, SpaltenAutoBreite + ListBoxwidth - 0.2, Y + (Schriftgroesse / 20), LView.Columns(i).Text)
                    SpaltenAutoBreite += ListBoxwidth
                End If
            Next

            Y += .nHeight + 0.2
            ' The header rule runs from the margin to the right end of the last visible column.
            .Line(X, Y, SpaltenAutoBreite, Y)
            Y += 0.1
            Y += .nHeight + 0.2
            .TextBold = False

            ' Rows continue from the first item not yet printed. MostBottomItem is 0 on the first
            ' page.
            For i = MostBottomItem To LView.Items.Count - 1
                SpaltenAutoBreite = X
                For tempcol = 0 To LView.Columns.Count - 1
                    ListBoxwidth = LView.Columns(tempcol).Width * Skalierung
                    If ListBoxwidth > 0 Then
                        .TextAlignment = LView.Columns(tempcol).TextAlign
                        ' Bold is set per cell from the ListView subitem's font, so row and cell
                        ' emphasis carry over to print.
                        If LView.Items(i).SubItems(tempcol).Font.Bold = sFettschrift Then .TextBold = True Else .TextBold = False
                        .WriteBox(SpaltenAutoBreite, Y, SpaltenAutoBreite + ListBoxwidth - 0.2, Y + (Schriftgroesse / 20), LView.Items(i).SubItems(tempcol).Text)
                        SpaltenAutoBreite += ListBoxwidth
                    End If
                Next
                Y += .nHeight + 0.05
                ' A break happens once Y passes 17 cm and at least two rows remain. For example,
                ' with 50 items a break is possible through index 47, while at index 48 the last
                ' two rows are printed on the current page.
                If Y > 17 And i + 1 < LView.Items.Count - 1 Then
                    Seite += 1
                    Y += .nHeight + 0.1
                    .SetFont("Arial", Schriftgroesse)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(X, Y, 24, .VFREE, "weiter auf Seite " & Seite.ToString & " >>>")
                    ' Marks that another page follows and stores the next row to print.
                    NaechsteSeite = 1
                    MostBottomItem = i + 1

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
                    .TextBold = False
                    .SetFont("Arial", Schriftgroesse - 3)
                    .TextColor = Color.Gray
                    ' Gray generation stamp at 18.3 cm on the page being closed, written before
                    ' PageBreak.
                    .WriteBox(X, 18.3, 27, .VFREE, "-- erstellt am " & Now.ToString("dd. MMMM yyyy HH:mm") & " mit TelreNo Business-Software - www.erp-software.example --")
                    .TextColor = Color.Black
                    .PageBreak()
                    Exit For


                End If
            Next

            ' Reached when the row loop ends or breaks. The stamp is written on the current page;
            ' after a break, that is the new page, before the header is redrawn on it.
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            .TextBold = False
            .SetFont("Arial", Schriftgroesse - 3)
            .TextColor = Color.Gray
            .WriteBox(X, 18.3, 27, .VFREE, "-- erstellt am " & Now.ToString("dd. MMMM yyyy HH:mm") & " mit TelreNo Business-Software - www.erp-software.example --")
            .TextColor = Color.Black
            ' Loops back to draw the next page's header and rows until a page finishes without a
            ' break.
            If NaechsteSeite = 1 Then GoTo VerschiebeErsterPreis
            ' Either shows the internal preview, or writes the PDF to the data folder's pdf
            ' subfolder, opens it with OeffneLink and closes the document.
            If My.Settings.UseInternPDFViewer = True Then
                .Preview()
            Else
                .WriteDoc(Path.Combine(TelreNo_DatenOrdner, "pdf", .SaveFileName))
                OeffneLink(Path.Combine(TelreNo_DatenOrdner, "pdf", .SaveFileName))
                .CloseDoc()
            End If

        End With

    End Sub

    ''' <summary>
    ''' Returns the Y at which layout continues. Below 26 cm, and without SofortUmbrechen, the input
    ''' comes back unchanged. Otherwise a "continued on" note is written at the current Y (+1 when
    ''' forced, capped at 27), the page is broken, and a "continued from" note is written at 2 cm.
    ''' The function then returns 4 for order documents or 3 for reports (IstBericht).
    ''' </summary>
    Public Function NaechsteSeite(ByVal RenderHoehe As Double, ByVal vpeTemp As IDEALSoftware.VpeProfessional.VpeControl, Optional ByVal SofortUmbrechen As Boolean = False, Optional ByVal IstBericht As Boolean = False) As Double
        If (RenderHoehe > 26 Or SofortUmbrechen = True) Then
            ' Signals the item-photo code in ErstelleAuftragsPDF that a page break happened after
            ' the current description began.
            Artikelanfang = 0
            ' For example, a forced break at 25 writes the note at 26, and one at 26.5 gives 27.5,
            ' which is then capped to 27.
            If SofortUmbrechen = True Then RenderHoehe += 1
            vpeTemp.PenSize = 0
            vpeTemp.SetFont("Arial", 8)
            vpeTemp.TextBold = False
            vpeTemp.TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            If RenderHoehe > 27 Then RenderHoehe = 27
            vpeTemp.WriteBox(2, RenderHoehe, 19.5, vpeTemp.VFREE, "--- Fortsetzung auf Seite: " & (AktuelleSeite + 1).ToString & " ---")
            ' The break is made on the shared VPEReport, while the notes go to vpeTemp. Every
            ' caller in this module passes VPEReport, so both refer to the same document.
            VPEReport.PageBreak()
            ' The "continued from" note goes at 2 cm on the new page.
            RenderHoehe = 2

            vpeTemp.PenSize = 0
            vpeTemp.SetFont("Arial", 8)
            vpeTemp.TextBold = False
            vpeTemp.TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            If IstBericht = True Then
                vpeTemp.WriteBox(2, RenderHoehe, 19.5, vpeTemp.VFREE, "--- Fortsetzung von Seite " & AktuelleSeite.ToString & " ---")
            Else
                vpeTemp.WriteBox(2, RenderHoehe, 19.5, vpeTemp.VFREE, "--- Fortsetzung von Seite " & AktuelleSeite.ToString & " für den Auftrag " & AktuellerAuftrag(1).Auftragsnummer & " ---")
            End If



            RenderHoehe += vpeTemp.nHeight

            ' Incremented after both notes, so the "from page N" text still uses the old number
            ' and the next break reports N + 1.
            AktuelleSeite += 1
            ' A fixed start is returned instead of RenderHoehe, so the next content begins at 3 or
            ' 4 cm whatever height the note took.
            If IstBericht = True Then
                Return 3
            Else
                Return 4
            End If

        Else
            ' No break needed: layout continues at the given position.
            Return RenderHoehe
        End If

    End Function

    ''' <summary>
    ''' Builds one article label for the first article whose name equals ArtikelBezeichnung. Layout
    ''' codes are chosen by the first character of Etikettenlayout ("1" to "9"), and the page is
    ''' sized to the content before it is previewed or printed with Anzahl copies. Nothing happens
    ''' if the name, printer or layout is empty.
    ''' </summary>
    Public Sub EtikettenErstellen(ByVal Drucker As String, ByVal ArtikelBezeichnung As String, ByVal Etikettenlayout As String, ByVal Anzahl As Integer, Optional ByVal Begrenzungspanel As Panel = Nothing)
        If ArtikelBezeichnung = "" Or Drucker = "" Or Etikettenlayout = "" Then Exit Sub
        ' The "layout not suitable" label in the settings form is hidden first and shown again by
        ' layouts that set it below.
        If frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = False
        Dim Artikelindex As Integer = 0
        Dim Xbreite As Double
        Dim Ybreite As Double
        Dim Zeile As Double

        ' Linear search with first match. If no article matches, Artikelindex stays 0 and the slot
        ' at index 0 is used.
        For i As Integer = 1 To MaxArtikelGeladen
            If ArtikelBezeichnung = Artikelliste(i).Bezeichnung Then
                Artikelindex = i

                Exit For
            End If
        Next
        ' The price suffix depends on two settings. Net prices give "EUR exkl." (wide) or "€ nto"
        ' (narrow); gross prices give "EUR" or "€".
        Dim NettoText As String = "EUR exkl."
        If My.Settings.Etiketten29mm = True Then NettoText = "€ nto"
        If My.Settings.EtikettenBrutto = True Then
            NettoText = "EUR"
            If My.Settings.Etiketten29mm = True Then NettoText = "€"
        End If

        ' Xbreite is the left margin and Ybreite the label width: 5.9 cm, or 2.6 cm when the
        ' narrow label setting is on.
        Xbreite = 0.2
        Ybreite = 5.9
        If My.Settings.Etiketten29mm = True Then Ybreite = 2.6
        Zeile = 0.2
        With VPEReport
            If .IsOpen = True Then .CloseDoc()
            ' Embeds the preview in the panel with a 4-unit inset. Position, toolbar and status
            ' bar are set below in either case.
            If Begrenzungspanel IsNot Nothing Then
                Begrenzungspanel.Controls.Add(VPEReport)

                VPEReport.Width = Begrenzungspanel.Width - 4
                VPEReport.Height = Begrenzungspanel.Height - 4
            End If
            .ExternalWindow = False
            .Left = 1
            .Top = 1

            .Rulers = False

            .ToolBar = False
            .tbClose = False
            .tbGrid = False
            .tbOpen = False
            .tbPrintSetup = False
            .tbPrint = False
            .tbScale = False
            .tbSave = False
            .tbHelp = False
            .tbNavigate = False
            .tbAbout = False
            .StatusBar = False

            .PageScroller = False

            .GridVisible = False
            .BorderStyle = BorderStyle.None
            .Text = "Etikette.pdf"

            ' After the CloseDoc above, a document that is still open stops the routine with a
            ' message instead of opening a second one.
            If .IsOpen = True Then
                MsgBox("Debug-Info: zu schnell hintereinander, vpe dokument noch offen")
                Exit Sub
            End If
            .OpenDoc()
            .Device = Drucker
            .PageFormat = IDEALSoftware.VpeProfessional.PageFormat.UserDefined
            .SaveFileName = "Etikette.pdf"
            ' The copy count is handed to the printer driver, so one laid-out label prints Anzahl
            ' times.
            .DevCopies = Anzahl

            .PageFormat = IDEALSoftware.VpeProfessional.PageFormat.UserDefined
            ' Page width equals the label width. The 297 paper height is provisional, and both
            ' heights are set from the content after the layout.
            .PageWidth = Ybreite
            .PageHeight = 5
            .DevPaperWidth = Ybreite
            .DevPaperHeight = 297
            .StatusText = "Etikette"
            .PrintOptions = IDEALSoftware.VpeProfessional.PrintOptions.NoAutoPageDims
            .SetPrintOffset(0, 0) ' x,y
            ' The preview is scaled to page width at 300 % so that the small label is readable.
            .ScaleMode = IDEALSoftware.VpeProfessional.ScaleMode.PageWidth
            .ScalePercent = 300
            .PerformAutoScale()
            .PenSize = 0
            .PageOrientation = IDEALSoftware.VpeProfessional.PageOrientation.Portrait
            ' Only the first character of the layout string selects the design, so "1" and "1
            ' something" choose the same layout.
            Select Case Left(Etikettenlayout, 1)
                Case "1"

                    ' The font shrinks from 22 to 18 pt when the price-group-1 unit price is 1000
                    ' or more, while the printed amount comes from VK.
                    If Artikelliste(Artikelindex).VK_Preisgruppe1.Einzelpreis < 1000 Then .SetFont("Arial", 22) Else .SetFont("Arial", 18)
                    .TextBold = True
                    .TextItalic = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    If My.Settings.EtikettenBrutto = True Then
                        ' Gross = net / 100 × (rate + 100). For example, 10,00 at 20 % prints
                        ' 12,00.
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber((Artikelliste(Artikelindex).VK.Einzelpreis / 100 * (Artikelliste(Artikelindex).Steuersatz + 100)), 2))
                    Else
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber(Artikelliste(Artikelindex).VK.Einzelpreis, 2))
                    End If

                    Zeile += .nHeight

                    .SetFont("Arial", 8)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, NettoText)
                    Zeile += .nHeight
                    .SetFont("Arial", 6)
                    Dim EtikettenEAN As String
                    EtikettenEAN = Artikelliste(Artikelindex).EAN
                    ' An article without an EAN falls back to its article number for the Code128
                    ' barcode.
                    If EtikettenEAN = "" Then EtikettenEAN = Artikelliste(Artikelindex).Artikelnummer

                    .BarcodeAlignment = IDEALSoftware.VpeProfessional.BarcodeAlignment.Left

                    ' The barcode fills the top left, from 0.2 to 1.4 cm down and up to half the
                    ' width plus 0.5 cm, which is 3.45 cm on a 5.9 cm label. The price sits
                    ' right-aligned beside it.
                    .Barcode(Xbreite, 0.2, (Ybreite / 2) + 0.5, 1.4, IDEALSoftware.VpeProfessional.BarcodeType.Code128, EtikettenEAN, "")
                    Zeile += 0.1
                    .SetFont("Arial", 10)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, Ybreite, Zeile + 1.3, Artikelliste(Artikelindex).Artikelnummer & " " & Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01
                    ' The label height is fixed at 3 cm regardless of the text heights measured
                    ' above.
                    Zeile = 3
                    ' Shows the "layout not suitable" label when the narrow setting is on and the
                    ' settings form is open. Every layout except 4 and 6 does this.
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

                Case "2"
                    .SetFont("Arial", 22)
                    .TextBold = True
                    .TextItalic = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    If My.Settings.EtikettenBrutto = True Then
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber((Artikelliste(Artikelindex).VK.Einzelpreis / 100 * (Artikelliste(Artikelindex).Steuersatz + 100)), 2))
                    Else
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber(Artikelliste(Artikelindex).VK.Einzelpreis, 2))
                    End If

                    Zeile += .nHeight
                    .SetFont("Arial", 8)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    ' The suffix is written 0.3 cm higher than the running position, tucked under
                    ' the price.
                    .WriteBox(Xbreite, Zeile - 0.3, Ybreite, .VFREE, NettoText)
                    Zeile = Zeile + 0.3
                    .SetFont("Arial", 10)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, Ybreite, Zeile + 1.3, Artikelliste(Artikelindex).Artikelnummer & " " & Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01
                    Zeile = 3
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

                Case "3"
                    .SetFont("Arial", 24)
                    .TextBold = True
                    .TextItalic = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    If My.Settings.EtikettenBrutto = True Then
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber((Artikelliste(Artikelindex).VK.Einzelpreis / 100 * (Artikelliste(Artikelindex).Steuersatz + 100)), 2))
                    Else
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber(Artikelliste(Artikelindex).VK.Einzelpreis, 2))
                    End If

                    Zeile += .nHeight
                    .SetFont("Arial", 8)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile - 0.3, Ybreite, .VFREE, NettoText)
                    Zeile += 0.1
                    .SetFont("Arial", 8)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, Ybreite, Zeile + 0.5, Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01
                    ' Layout 3 gives a 2 cm high label.
                    Zeile = 2
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

                ' Layout 4 is barcode-only, 1.6 cm high across the full label width, on a 2 cm
                ' page.
                Case "4"
                    Dim EtikettenEAN As String
                    EtikettenEAN = Artikelliste(Artikelindex).EAN
                    If EtikettenEAN = "" Then EtikettenEAN = Artikelliste(Artikelindex).Artikelnummer
                    .BarcodeAlignment = IDEALSoftware.VpeProfessional.BarcodeAlignment.Left
                    .Barcode(Xbreite, 0.2, Ybreite, 1.8, IDEALSoftware.VpeProfessional.BarcodeType.Code128, EtikettenEAN, "")
                    Zeile = 2

                Case "5"
                    .SetFont("Arial", 6)
                    .TextBold = False
                    Zeile += .nHeight
                    Dim EtikettenEAN As String
                    EtikettenEAN = Artikelliste(Artikelindex).EAN
                    If EtikettenEAN = "" Then EtikettenEAN = Artikelliste(Artikelindex).Artikelnummer
                    .BarcodeAlignment = IDEALSoftware.VpeProfessional.BarcodeAlignment.Left
                    .Barcode(Xbreite, 0.2, (Ybreite / 2) + 0.5, 1.4, IDEALSoftware.VpeProfessional.BarcodeType.Code128, EtikettenEAN, "")
                    Zeile += .nHeight
                    Zeile += 0.1
                    .SetFont("Arial", 10)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, Ybreite, Zeile + 1.3, Artikelliste(Artikelindex).Artikelnummer & " " & Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01
                    Zeile = 3
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

                ' Layout 6 sets no fixed height, so the page ends right after the last text box.
                Case "6"
                    .SetFont("Arial", 16)
                    .TextBold = True
                    .TextItalic = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    If My.Settings.EtikettenBrutto = True Then
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber((Artikelliste(Artikelindex).VK.Einzelpreis / 100 * (Artikelliste(Artikelindex).Steuersatz + 100)), 2))
                    Else
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, FormatNumber(Artikelliste(Artikelindex).VK.Einzelpreis, 2))
                    End If
                    Zeile += .nHeight

                    .SetFont("Arial", 7)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile - 0.3, Ybreite, .VFREE, NettoText)
                    Zeile = Zeile + 0.3
                    .SetFont("Arial", 8)
                    .TextBold = True
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, Artikelliste(Artikelindex).Artikelnummer & " " & Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01

                Case "7"

                    .SetFont("Arial", 6)
                    .TextBold = False
                    Zeile += .nHeight

                    ' Layouts 7 and 8 place the product photo at the right, 4 to 5.6 cm, and keep
                    ' the description within 4.2 cm.
                    Dim Artikelfoto As String = Path.Combine(TelreNo_DatenOrdner, "Produktfotos", Artikelliste(Artikelindex).Artikelnummer & "_1.jpg")
                    If IO.File.Exists(Artikelfoto) Then
                        .Picture(4, Zeile, 5.6, .VFREE, Artikelfoto)
                    End If

                    Dim EtikettenEAN As String
                    EtikettenEAN = Artikelliste(Artikelindex).EAN
                    If EtikettenEAN = "" Then EtikettenEAN = Artikelliste(Artikelindex).Artikelnummer

                    .BarcodeAlignment = IDEALSoftware.VpeProfessional.BarcodeAlignment.Left
                    .Barcode(Xbreite, 0.2, (Ybreite / 2) + 0.5, 1.4, IDEALSoftware.VpeProfessional.BarcodeType.Code128, EtikettenEAN, "")
                    Zeile += .nHeight
                    Zeile += 0.1
                    .SetFont("Arial", 10)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, 4.2, Zeile + 1.3, Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01
                    Zeile = 3
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

                Case "8"
                    .SetFont("Arial", 6)
                    .TextBold = False
                    Zeile += .nHeight

                    Dim Artikelfoto As String = Path.Combine(TelreNo_DatenOrdner, "Produktfotos", Artikelliste(Artikelindex).Artikelnummer & "_1.jpg")
                    If IO.File.Exists(Artikelfoto) Then
                        .Picture(4, Zeile, 5.6, .VFREE, Artikelfoto)
                    End If

                    .SetFont("Arial", 20)
                    .TextBold = True
                    .TextItalic = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    If My.Settings.EtikettenBrutto = True Then
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, "€ " & FormatNumber((Artikelliste(Artikelindex).VK.Einzelpreis / 100 * (Artikelliste(Artikelindex).Steuersatz + 100)), 2))
                    Else
                        .WriteBox(Xbreite, Zeile, Ybreite, .VFREE, "€ " & FormatNumber(Artikelliste(Artikelindex).VK.Einzelpreis, 2))
                    End If
                    ' After the price, the description starts at a fixed 1.3 cm.
                    Zeile = 1.2

                    Zeile += 0.1
                    .SetFont("Arial", 10)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(Xbreite, Zeile, 4.2, Zeile + 1.3, Artikelliste(Artikelindex).Bezeichnung)
                    Zeile += .nHeight + 0.01
                    Zeile = 3
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

                Case "9"
                    ' Layout 9 reconfigures the page to 12 × 6 cm landscape at 200 % preview
                    ' scale. It has the photo at the left, name and additional text at 5.2 cm, and
                    ' a barcode at the bottom right.
                    Ybreite = 11
                    Xbreite = 0.4
                    .PageWidth = 6
                    .PageHeight = 12
                    .PageOrientation = IDEALSoftware.VpeProfessional.PageOrientation.Landscape
                    .ScaleMode = IDEALSoftware.VpeProfessional.ScaleMode.PageWidth
                    .ScalePercent = 200
                    .PerformAutoScale()

                    .SetFont("Arial", 6)
                    .TextBold = False
                    Zeile = 0

                    Dim Artikelfoto As String = Path.Combine(TelreNo_DatenOrdner, "Produktfotos", Artikelliste(Artikelindex).Artikelnummer & "_1.jpg")
                    If IO.File.Exists(Artikelfoto) Then
                        .Picture(0.5, 0.5, 5, .VFREE, Artikelfoto)
                    End If

                    .SetFont("Arial", 14)
                    .TextBold = False
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(5.2, 0.5, 11, 2, Artikelliste(Artikelindex).Bezeichnung)
                    .SetFont("Arial", 8)
                    .WriteBox(5.2, 1.8, 11, 4, Artikelliste(Artikelindex).Zusatztext)

                    .SetFont("Arial", 8)
                    .TextBold = False


                    Dim EtikettenEAN As String
                    EtikettenEAN = Artikelliste(Artikelindex).EAN
                    If EtikettenEAN = "" Then EtikettenEAN = Artikelliste(Artikelindex).Artikelnummer
                    .BarcodeAlignment = IDEALSoftware.VpeProfessional.BarcodeAlignment.Left

                    ' The barcode reaches down to 5.79 cm, just inside the 6 cm page height set
                    ' below.
                    .Barcode(5.2, 4, Ybreite, 5.79, IDEALSoftware.VpeProfessional.BarcodeType.Code128, EtikettenEAN, "")
                    Zeile += .nHeight
                    Zeile = 6
                    If My.Settings.Etiketten29mm = True And frm_Einstellungen.Visible = True Then frm_Einstellungen.lbl_EtikettenLayoutNichtGeeignet.Visible = True

            End Select


            ' Layout 9 keeps a fixed 6 cm page on 11.5 cm paper. All other layouts use the final
            ' running height for both page and paper.
            If Left(Etikettenlayout, 1) = "9" Then
                .PageHeight = 6
                .DevPaperHeight = 11.5
            Else
                .PageHeight = Zeile
                .DevPaperHeight = Zeile
            End If
            ' A preview is shown in both cases. Without a panel the document is also sent to the
            ' printer.
            If Begrenzungspanel IsNot Nothing Then
                .Preview()
            Else
                .Preview()
                .PrintDoc(False)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Registers a null receipt with the fiscal service, then stores and displays it if the send
    ''' succeeds. The result globals are cleared in every case afterwards.
    ''' </summary>
    Public Sub ErstelleEFSTANullBeleg(Optional ByVal ArtDesNullbeleges As String = "")

        ' A new receipt number is fetched first, and it is used in the transaction name, the
        ' database entry and the printout.
        EFSTA_Belegnummer = GetEFSTADatenbankNeuenEintrag()
        Dim ESRDatum = Now
        Dim ESRDatumString As String = "'" & Format(ESRDatum, "yyyy-MM-ddTHH:mm:ss") & "'"
        ' The number gets a leading dash, and a non-empty type is inserted before it. For example,
        ' type "Monat" and number 17 give "-Monat-17", and the transaction name becomes
        ' "Nullbeleg-Monat-17".
        Dim EFSTA_BarBelegNr_String As String = "-" & EFSTA_Belegnummer.ToString

        If ArtDesNullbeleges <> "" Then EFSTA_BarBelegNr_String = "-" & ArtDesNullbeleges & EFSTA_BarBelegNr_String
        ' XML transaction with the timestamp, register number and name as single-quoted
        ' attributes. ESRDatumString already contains its own quotes.
        Dim Nullbeleg As String = "<Tra><ESR D=" & ESRDatumString & " TT='" & My.Settings.EFSTA_Kassennummer & "' TN='Nullbeleg" & EFSTA_BarBelegNr_String & "'></ESR></Tra>"
        Dim EFSTA_Ergebnis As String = SendEFSTA_V2(Nullbeleg)
        ' Any reply other than the literal "ERROR" counts as success. The receipt is then saved
        ' and shown with zero amount and no payment type.
        If EFSTA_Ergebnis <> "ERROR" Then
            SchreibeEFSTADatenbank(EFSTA_Belegnummer, "Nullbeleg" & EFSTA_BarBelegNr_String, ESRDatum, "", 0, EFSTA_TRAC_Code, EFSTA_TRAC_Label)
            DruckeBarbeleg(EFSTA_Belegnummer, "Nullbeleg (" & ArtDesNullbeleges & ")", ESRDatum, "", 0, EFSTA_TRAC_Code, EFSTA_TRAC_Label)
        End If
        ' The result globals are cleared so that the next receipt cannot reuse this one's code or
        ' label.
        EFSTA_TRAC_ResultRC = ""
        EFSTA_TRAC_Link = ""
        EFSTA_TRAC_Code = ""
        EFSTA_TRAC_Label = ""
        EFSTA_TRAC_Warning = ""
        EFSTA_TRAC_UserMessage = ""
    End Sub
    ''' <summary>
    ''' Shows a fiscal receipt on an A4 page: company, rule, QR code with title and label, register
    ''' ID, receipt number, optional amount and date, then the form footer. Output goes to the
    ''' preview or to a PDF that is opened.
    ''' </summary>
    Public Sub DruckeBarbeleg(ByVal BarBelegNr As Long, ByVal Titel As String, ByVal Datum As DateTime, ByVal zahlart As String, ByVal Betrag As Double, ByVal QRCode As String, ByVal QRLabel As String)
        ' Codes shorter than 9 characters are rejected with a message, because the register ID
        ' below is taken from the characters after the eighth.
        If QRCode.Length < 9 Then
            MessageBox.Show("Der Beleg ist fehlerhaft oder leer und kann deswegen nicht angezeigt werden!", "Beleg leer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim YPos As Double
        Dim XPos As Double = 2
        Dim dblBoxWidth As Double = 19.5
        Dim dblPageHeight As Double = 29 ' Page height - 1 for clipping the bottom of the page
        With VPEReport
            ' Uses the shared control, so a document still open, such as an order preview, is
            ' closed here.
            If .IsOpen Then .CloseDoc()

            .tbGrid = False

            .ExternalWindow = True

            .tbAbout = False
            .tbClose = True
            .tbHelp = False
            .tbMail = True
            .tbNavigate = True
            .tbOpen = False
            .tbPrint = True
            .tbPrintSetup = True
            .tbSave = True


            .OpenDoc()

            .DevPaperFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageWidth = 21
            .PageHeight = 29.7
            .DevPaperWidth = 21
            .DevPaperHeight = 29.7
            .StatusText = "A4"

            .PerformAutoScale()
            .GUITheme = IDEALSoftware.VpeProfessional.GUITheme.Whidbey
            ' BreakDoc with Border
            .PenSize = 0.01
            .PenColor = Color.Gray
            .Line(0.3, 10.3, 0.7, 10.3)
            .Line(0.3, 14.8, 0.6, 14.8)
            .Line(0.3, 20.8, 0.7, 20.8)



            'Titelzeile
            YPos = 3
            .PenColor = Color.Black
            .PenSize = 0

            .SetFont("Arial", 10)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, My.Settings.Firmenbezeichnung)
            YPos = YPos + .nHeight + 0.5

            .PenSize = 0.03
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos = YPos + .nHeight + 1
            .PenSize = 0

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .QRCode(XPos, YPos, XPos + 3, YPos + 3, QRCode)
            YPos += 0.2
            .SetFont("Arial", 12)
            .TextBold = True
            .WriteBox(XPos + 3.2, YPos, dblBoxWidth, .VFREE, Titel)
            YPos += .nHeight + 0.2

            .SetFont("Arial", 10)
            .TextBold = False
            If QRLabel <> "" Then
                .WriteBox(XPos + 3.2, YPos, dblBoxWidth, .VFREE, QRLabel)
                YPos += .nHeight
            End If


            ' Drops the first 8 characters and keeps the text up to the first "_". For example,
            ' "ABCDEFGH12_XYZ" gives "12_XYZ" and then "12". With no "_", InStr returns 0 and Left
            ' receives −1, which raises an ArgumentException.
            Dim EFSTA_Kassennummer As String = Right(QRCode, QRCode.Length - 8)


            Dim instring As Integer = InStr(EFSTA_Kassennummer, "_")
            EFSTA_Kassennummer = Left(EFSTA_Kassennummer, instring - 1)

            .WriteBox(XPos + 3.2, YPos, dblBoxWidth, .VFREE, "Kassen-ID: " & EFSTA_Kassennummer)
            YPos += .nHeight


            .WriteBox(XPos + 3.2, YPos, dblBoxWidth, .VFREE, "Belegnummer: " & BarBelegNr.ToString)
            YPos += .nHeight


            If zahlart <> "" Then
                .WriteBox(XPos + 3.2, YPos, dblBoxWidth, .VFREE, zahlart & " € " & FormatNumber(Betrag, 2))
                YPos += .nHeight
            End If

            .WriteBox(XPos + 3.2, YPos, dblBoxWidth, .VFREE, "Belegdatum: " & Datum.ToString)
            YPos += .nHeight

            ' The footer is drawn at a fixed 26 cm, using the same one- or three-column layout as
            ' the order document.
            YPos = 26
            .PenSize = 0.03
            .PenColor = Color.Black
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos += 0.1
            ' The same form options as in the order document, referenced through the module that
            ' holds them.
            If mdl_hauptmodul.Rechnungsformular(1).NureinElementInFusszeile = True Then
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, dblBoxWidth, 29, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                YPos += .nHeight
            Else
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, XPos + 5.8, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                .WriteBox(XPos + 5.8, YPos, XPos + 11.6, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile2)
                .WriteBox(XPos + 11.6, YPos, dblBoxWidth, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile3)
                YPos += .nHeight
            End If

            If My.Settings.UseInternPDFViewer = True Then
                .Preview()
            Else
                ' The PDF name contains the title and the current short date in the current
                ' culture's format.
                Dim BarbelegDateiName As String = Path.Combine(TelreNo_DatenOrdner, "pdf", "Barbeleg_" & Titel & "_" & Now.ToShortDateString & ".pdf")

                .WriteDoc(BarbelegDateiName)
                OeffneLink(BarbelegDateiName)
                .CloseDoc()
            End If

        End With

    End Sub

    ''' <summary>
    ''' Prints a goods-receipt sheet for a purchase order: header data, then one row per stocked
    ''' order line (Art 0) with ordered, previously received, received today and still open
    ''' quantities, then the form footer.
    ''' </summary>
    Public Sub LagerZugangDruck(Bestellnummer As String, Bestelldatum As Date, Lieferscheinnummer As String, Lieferscheindatum As Date, Lieferantenname As String, Mitarbeiter As String)
        Dim YPos As Double
        Dim XPos As Double = 2
        Dim dblBoxWidth As Double = 19.5
        Dim dblPageHeight As Double = 29 ' Page height - 1 for clipping the bottom of the page
        With VPEReport
            ' The shared control is reused, so any open document is closed first.
            If .IsOpen Then .CloseDoc()

            .tbGrid = False

            .ExternalWindow = True

            .tbAbout = False
            .tbClose = True
            .tbHelp = False
            .tbMail = True
            .tbNavigate = True
            .tbOpen = False
            .tbPrint = True
            .tbPrintSetup = True
            .tbSave = True


            .OpenDoc()

            .DevPaperFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageWidth = 21
            .PageHeight = 29.7
            .DevPaperWidth = 21
            .DevPaperHeight = 29.7
            .StatusText = "A4"

            .PerformAutoScale()
            .GUITheme = IDEALSoftware.VpeProfessional.GUITheme.Whidbey
            ' BreakDoc with Border
            .PenSize = 0.01
            .PenColor = Color.Gray
            .Line(0.3, 10.3, 0.7, 10.3)
            .Line(0.3, 14.8, 0.6, 14.8)
            .Line(0.3, 20.8, 0.7, 20.8)



            'Titelzeile
            YPos = 3
            .PenColor = Color.Black
            .PenSize = 0

            .SetFont("Arial", 10)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, My.Settings.Firmenbezeichnung)
            YPos = YPos + .nHeight + 0.5

            .PenSize = 0.03
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos = YPos + .nHeight + 1
            .PenSize = 0

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .SetFont("Arial", 14)
            .TextBold = True
            ' Title at 14 pt bold. The labelled rows below put their values at 6 cm, 4 cm right of
            ' the labels.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Lagerzugang zu Bestellung " & Bestellnummer)
            YPos += .nHeight + 0.2
            .SetFont("Arial", 10)
            .TextBold = False
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Bestelldatum: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Bestelldatum.ToShortDateString)
            YPos += .nHeight

            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Lieferscheinnummer: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Lieferscheinnummer)
            YPos += .nHeight

            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Lieferscheindatum: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Lieferscheindatum.ToShortDateString)
            YPos += .nHeight

            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Lieferant: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Lieferantenname)
            YPos += .nHeight

            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Bearbeitet von: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Mitarbeiter)
            YPos += .nHeight

            'Body
            YPos += .nHeight + 1
            .SetFont("Arial", 6)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Bestellmenge")
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            .WriteBox(XPos + 12.5, YPos, XPos + 14, .VFREE, "Zugang bisher")
            .WriteBox(XPos + 14, YPos, XPos + 15.5, .VFREE, "Zugang heute")
            .WriteBox(XPos + 15.5, YPos, XPos + 17, .VFREE, "noch offen")
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .WriteBox(XPos + 1.5, YPos, XPos + 5, .VFREE, "Artikelnummer")
            .WriteBox(XPos + 5, YPos, XPos + 12.5, .VFREE, "Artikelbezeichnung")
            YPos += .nHeight + 0.2
            .PenSize = 0.03
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos = YPos + .nHeight + 0.2
            .PenSize = 0
            .SetFont("Arial", 10)
            .TextBold = False
            ' Only lines with a name and Art 0 are listed. Each row advances by its height plus
            ' 0.3 cm.
            For x As Integer = 1 To MaxAuftragsPosAnzeige
                If BestellPositionen(x).Artikelbezeichnung <> "" And BestellPositionen(x).Art = 0 Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, BestellPositionen(x).Menge.ToString)
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(XPos + 12.5, YPos, XPos + 14, .VFREE, BestellPositionen(x).Lagerzugang_Verbucht.ToString)
                    .WriteBox(XPos + 14, YPos, XPos + 15.5, .VFREE, BestellPositionen(x).Lagerzugang_Zugang.ToString)
                    ' Open = ordered − (previously booked + received today). For example, 10
                    ' ordered, 4 earlier and 3 today leave 3.
                    .WriteBox(XPos + 15.5, YPos, XPos + 17, .VFREE, (BestellPositionen(x).Menge - (BestellPositionen(x).Lagerzugang_Verbucht + BestellPositionen(x).Lagerzugang_Zugang)).ToString)
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(XPos + 1.5, YPos, XPos + 5, .VFREE, BestellPositionen(x).Artikelnummer)
                    .WriteBox(XPos + 5, YPos, XPos + 12.5, .VFREE, BestellPositionen(x).Artikelbezeichnung)


                    YPos += .nHeight + 0.3
                End If
            Next
            ' The footer is drawn at a fixed 26 cm on the current page.
            YPos = 26
            .PenSize = 0.03
            .PenColor = Color.Black
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos += 0.1
            If mdl_hauptmodul.Rechnungsformular(1).NureinElementInFusszeile = True Then
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, dblBoxWidth, 29, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                YPos += .nHeight
            Else
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, XPos + 5.8, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                .WriteBox(XPos + 5.8, YPos, XPos + 11.6, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile2)
                .WriteBox(XPos + 11.6, YPos, dblBoxWidth, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile3)
                YPos += .nHeight
            End If

            ' Preview, or a PDF named after the order number and the current short date, written
            ' and opened.
            If My.Settings.UseInternPDFViewer = True Then
                .Preview()
            Else
                Dim BestellungDateiName As String = Path.Combine(TelreNo_DatenOrdner, "pdf", "Lagerzugang_zu_" & Bestellnummer & "_" & Now.ToShortDateString & ".pdf")

                .WriteDoc(BestellungDateiName)
                OeffneLink(BestellungDateiName)
                .CloseDoc()
            End If

        End With
    End Sub


    ''' <summary>
    ''' Builds a day, month or year report in the report panel. It sums incoming orders, breaks them
    ''' down by payment type, groups positions by article and product group, and lists payments
    ''' received. Titel must be "Tagesbericht", "Monatsbericht" or "Jahresbericht" to load data; von
    ''' selects the period, and bis is used only for the position query.
    ''' </summary>
    Public Sub Berichterstellung(von As Date, bis As Date, Titel As String)
        Dim YPos As Double
        Dim XPos As Double = 2
        Dim dblBoxWidth As Double = 19.5
        Dim dblPageHeight As Double = 29 ' Page height - 1 for clipping the bottom of the page

        Dim Datumtext As String = ""
        With VPEReport
            ' The shared control is closed and then embedded into the report panel with a 1-unit
            ' inset.
            If .IsOpen Then .CloseDoc()

            .tbGrid = False

            .ExternalWindow = False

            .tbAbout = False
            .tbClose = True
            .tbHelp = False
            .tbMail = True
            .tbNavigate = True
            .tbOpen = False
            .tbPrint = True
            .tbPrintSetup = True
            .tbSave = True

            ' Re-parents the shared control, so it leaves any panel it was in before.
            frm_Hauptform.Panel_BerichteUmVPE.Controls.Add(VPEReport)
            VPEReport.Left = 1
            VPEReport.Top = 1
            VPEReport.Width = frm_Hauptform.Panel_BerichteUmVPE.Width - 2
            VPEReport.Height = frm_Hauptform.Panel_BerichteUmVPE.Height - 2

            .OpenDoc()

            ' The default save name is the title followed by the current short date.
            .SaveFileName = Titel & Now.ToShortDateString

            .DevPaperFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageWidth = 21
            .PageHeight = 29.7
            .DevPaperWidth = 21
            .DevPaperHeight = 29.7
            .StatusText = "A4"

            .PerformAutoScale()
            .GUITheme = IDEALSoftware.VpeProfessional.GUITheme.Whidbey
            ' BreakDoc with Border
            .PenSize = 0.01
            .PenColor = Color.Gray
            .Line(0.3, 10.3, 0.7, 10.3)
            .Line(0.3, 14.8, 0.6, 14.8)
            .Line(0.3, 20.8, 0.7, 20.8)

            'Titelzeile
            YPos = 3
            .PenColor = Color.Black
            .PenSize = 0

            .SetFont("Arial", 9)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, My.Settings.Firmenbezeichnung)
            YPos = YPos + .nHeight + 0.5

            .PenSize = 0.03
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos = YPos + .nHeight + 1
            .PenSize = 0


            ' The period is selected by a date-text filter: "dd.MM.yyyy" for a day, "MM.yyyy" for
            ' a month, "yyyy" for a year. Any other title loads nothing and leaves the date text
            ' empty.
            Select Case Titel
                Case "Tagesbericht"
                    LadeAuftragsDatenbankFuerAuftragsliste(von.ToString("dd.MM.yyyy"), "", "", "Auftragsdatum", "")
                    Datumtext = von.ToString("dd. MMMM yyyy")
                Case "Monatsbericht"
                    LadeAuftragsDatenbankFuerAuftragsliste(von.ToString("MM.yyyy"), "", "", "Auftragsdatum", "")
                    Datumtext = von.ToString("MMMM yyyy")
                Case "Jahresbericht"
                    LadeAuftragsDatenbankFuerAuftragsliste(von.ToString("yyyy"), "", "", "Auftragsdatum", "")
                    Datumtext = von.ToString("yyyy")
            End Select

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .SetFont("Arial", 12)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, Titel & " " & Datumtext)
            YPos += .nHeight + 0.2

            .SetFont("Arial", 9)
            .TextBold = False
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Druckdatum: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Now.ToString)
            YPos += .nHeight

            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Nutzungslizenz: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Programmseriennummer.Seriennummer)
            YPos += .nHeight

            ' The fiscal identification row is printed only when the fiscal service is active.
            If My.Settings.EFSTA_Aktiv = True Then
                .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "EFSTA ID: ")
                .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, EFSTA_STATE_Company & " | " & EFSTA_STATE_SC & " | " & EFSTA_STATE_RNcloud & "." & My.Settings.EFSTA_Kassennummer)
                YPos += .nHeight
            End If

            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Erstellt von: ")
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Mitarbeiter(AktuellerBenutzer).Name & "")
            YPos += .nHeight

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .TextBold = True
            'Body
            YPos += .nHeight + 0.7
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Auftragseingänge vom " & Datumtext & ":")
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            .WriteBox(XPos, YPos, XPos + 13.5, .VFREE, "brutto")
            .WriteBox(XPos, YPos, XPos + 15.5, .VFREE, "netto")
            .WriteBox(XPos, YPos, XPos + 17.5, .VFREE, "Erlös")
            YPos = YPos + .nHeight + 0.1
            .TextBold = False
            ' Reset because NaechsteSeite numbers its continuation notes from this counter.
            AktuelleSeite = 1
            Dim Bruttogesamt As Double = 0
            Dim NettoGesamt As Double = 0
            Dim ErloesGesamt As Double = 0
            ' Slots 1 to 200 hold payment-type names and their net sums. An empty name marks a
            ' free slot.
            Dim ArrayZahlart(200) As String
            Dim ArrayZahlartSumme(200) As Double
            Dim ZahlartGefunden As Boolean = False

            .SetFont("Arial", 9)
            .TextBold = False
            'Auftragsliste
            For x As Integer = 1 To MaxAuftraegeGeladen
                ZahlartGefunden = False
                ' Only types 1 and 3 count towards the totals and the payment-type breakdown.
                If Auftragsliste(x).Art = 1 Or Auftragsliste(x).Art = 3 Then
                    Bruttogesamt += Auftragsliste(x).Bruttobetrag
                    NettoGesamt += Auftragsliste(x).Nettobetrag
                    ErloesGesamt += Auftragsliste(x).Erloes

                    ' An empty payment type is grouped as "n/a", as in the payment section below,
                    ' so it does not match a free slot.
                    If Auftragsliste(x).Zahlart = "" Then Auftragsliste(x).Zahlart = "n/a"
                    ' Looks for the payment type among the existing slots and adds the net amount
                    ' there, or claims the first free slot. For example, Bar 100, Karte 50 and Bar
                    ' 30 give Bar 130 and Karte 50.
                    For Zahlart As Integer = 1 To 200
                        If Auftragsliste(x).Zahlart = ArrayZahlart(Zahlart) Then
                            ArrayZahlartSumme(Zahlart) += Auftragsliste(x).Nettobetrag
                            ZahlartGefunden = True
                            Exit For
                        End If
                    Next

                    If ZahlartGefunden = False Then
                        For Zahlart As Integer = 1 To 200
                            If ArrayZahlart(Zahlart) = "" Then
                                ArrayZahlart(Zahlart) = Auftragsliste(x).Zahlart
                                ArrayZahlartSumme(Zahlart) += Auftragsliste(x).Nettobetrag
                                Exit For
                            End If
                        Next
                    End If
                    ' The per-order rows are printed only when the details checkbox is unchecked.
                    ' The totals are accumulated either way.
                    If frm_Hauptform.Checkbox_Berichtdetails.Checked = False Then
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                        .WriteBox(XPos, YPos, XPos + 13.5, .VFREE, FormatNumber(Auftragsliste(x).Bruttobetrag, 2))
                        .WriteBox(XPos, YPos, XPos + 15.5, .VFREE, FormatNumber(Auftragsliste(x).Nettobetrag, 2))
                        .WriteBox(XPos, YPos, XPos + 17.5, .VFREE, FormatNumber(Auftragsliste(x).Erloes, 2))
                        .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                        .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, Auftragsliste(x).Auftragsdatum.ToShortDateString)
                        .WriteBox(XPos + 2, YPos, XPos + 17.5, .VFREE, Auftragsliste(x).Auftragsnummer)
                        .WriteBox(XPos + 4.5, YPos, XPos + 12, .VFREE, Trim(Auftragsliste(x).Vorname & " " & Auftragsliste(x).Nachname & " " & Auftragsliste(x).Firma) & " ")

                        YPos = YPos + .nHeight + 0.1
                        ' IstBericht = True makes a page break resume at 3 cm with the shorter
                        ' continuation note.
                        YPos = NaechsteSeite(YPos, VPEReport, False, True)
                    End If
                    .SetFont("Arial", 9)
                End If
            Next

            ' Column totals are written in bold under the brutto, netto and revenue columns, with
            ' a blank line before them.
            YPos += .nHeight + 0.1
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            .WriteBox(XPos, YPos, XPos + 13.5, .VFREE, "€ " & FormatNumber(Bruttogesamt, 2))
            .WriteBox(XPos, YPos, XPos + 15.5, .VFREE, "€ " & FormatNumber(NettoGesamt, 2))
            .WriteBox(XPos, YPos, XPos + 17.5, .VFREE, "€ " & FormatNumber(ErloesGesamt, 2))

            YPos += .nHeight + 0.1
            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .TextBold = True
            YPos += .nHeight + 0.7

            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            .WriteBox(XPos + 4.5, YPos, dblBoxWidth, .VFREE, "Zahlarten enthalten in allen Aufträgen vom " & Datumtext & " (netto):")
            .TextBold = False
            YPos = YPos + .nHeight + 0.2
            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            'Auftragsliste
            For zahlartpos As Integer = 1 To 200
                If ArrayZahlart(zahlartpos) <> "" Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(XPos + 4.5, YPos, dblBoxWidth, .VFREE, ArrayZahlart(zahlartpos))
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(XPos + 10, YPos, dblBoxWidth, .VFREE, "€ " & FormatNumber(ArrayZahlartSumme(zahlartpos), 2))

                    YPos = YPos + .nHeight + 0.1
                    YPos = NaechsteSeite(YPos, VPEReport, False, True)
                    .SetFont("Arial", 9)
                End If
            Next


            ' Fills the position list for the period from von to bis. The merging, sorting and
            ' product-group steps below work on that list.
            LadeAuftragsPositionenFuerBericht(von, bis)

            'Doubletten zusammenfassen
            For x As Integer = 1 To MaxPosInVorschau
                ' Text lines lose their article number, which excludes them from merging, the
                ' product-group sums and the article list.
                If AuftragsPositionenKundenVorschau(x).Artikelnummer = "TEXT" Then AuftragsPositionenKundenVorschau(x).Artikelnummer = ""
                For i As Integer = x + 1 To MaxPosInVorschau
                    ' Later rows with the same number, name and price are folded into the first
                    ' such row and then blanked. A later row of order type 3 reduces the quantity,
                    ' for example 5 − 2 = 3, while other types add to it.
                    If AuftragsPositionenKundenVorschau(x).Artikelnummer <> "" And AuftragsPositionenKundenVorschau(x).Artikelnummer = AuftragsPositionenKundenVorschau(i).Artikelnummer And AuftragsPositionenKundenVorschau(x).Artikelbezeichnung = AuftragsPositionenKundenVorschau(i).Artikelbezeichnung And AuftragsPositionenKundenVorschau(x).Preis = AuftragsPositionenKundenVorschau(i).Preis Then
                        If AuftragsPositionenKundenVorschau(i).Auftragsart = 3 Then
                            AuftragsPositionenKundenVorschau(x).Menge -= AuftragsPositionenKundenVorschau(i).Menge
                        Else
                            AuftragsPositionenKundenVorschau(x).Menge += AuftragsPositionenKundenVorschau(i).Menge
                        End If
                        AuftragsPositionenKundenVorschau(i).Menge = 0
                        AuftragsPositionenKundenVorschau(i).Artikelnummer = ""

                    End If
                Next
            Next


            'Top.10 Liste nach oben sortieren
            'Standard-Sortiermodus 
            Dim Hilfsvariable(1) As AuftragPosStructure
            ' Pairwise exchange sort by quantity, largest first, over the non-empty rows. Blank
            ' rows are skipped by the comparisons.
            For x As Integer = 1 To MaxPosInVorschau
                For i As Integer = x + 1 To MaxPosInVorschau
                    If AuftragsPositionenKundenVorschau(x).Artikelnummer <> "" And AuftragsPositionenKundenVorschau(i).Artikelnummer <> "" Then
                        If AuftragsPositionenKundenVorschau(x).Menge < AuftragsPositionenKundenVorschau(i).Menge Then
                            Hilfsvariable(1) = AuftragsPositionenKundenVorschau(x)
                            AuftragsPositionenKundenVorschau(x) = AuftragsPositionenKundenVorschau(i)
                            AuftragsPositionenKundenVorschau(i) = Hilfsvariable(1)
                        End If
                    End If
                Next
            Next

            'Warengruppen Berichte
            ReDim WarengruppenBerichte(MaxWarenGruppenAnzeige)
            ' The ReDim above starts every product-group sum at zero. Each position adds Preis ×
            ' Menge to the group whose Kuerzel matches its Warengruppe.
            For x As Integer = 1 To MaxPosInVorschau
                If AuftragsPositionenKundenVorschau(x).Warengruppe <> "" Then
                    For i As Integer = 1 To MaxWarenGruppenAnzeige
                        If Warengruppen(i).Kuerzel = AuftragsPositionenKundenVorschau(x).Warengruppe Then
                            WarengruppenBerichte(i).Hilfssumme += (AuftragsPositionenKundenVorschau(x).Preis * AuftragsPositionenKundenVorschau(x).Menge)
                            Exit For
                        End If
                    Next
                End If
            Next


            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .TextBold = True
            YPos += .nHeight + 0.7

            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            .WriteBox(XPos + 4.5, YPos, dblBoxWidth, .VFREE, "Warengruppenauswertung (netto):")
            .TextBold = False
            YPos = YPos + .nHeight + 0.2
            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            For Warengruppe = 1 To MaxWarenGruppenAnzeige
                ' Groups with a zero sum are left out of the list.
                If WarengruppenBerichte(Warengruppe).Hilfssumme <> 0 Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(XPos + 10, YPos, dblBoxWidth, .VFREE, "€ " & FormatNumber(WarengruppenBerichte(Warengruppe).Hilfssumme, 2))
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, Warengruppen(Warengruppe).Kuerzel)
                    .WriteBox(XPos + 4.5, YPos, dblBoxWidth - 2, .VFREE, Warengruppen(Warengruppe).Bezeichnung)

                    YPos = YPos + .nHeight + 0.1
                    YPos = NaechsteSeite(YPos, VPEReport, False, True)
                    .SetFont("Arial", 9)
                End If
            Next


            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .TextBold = True
            YPos += .nHeight + 0.7

            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            .WriteBox(XPos + 4.5, YPos, dblBoxWidth, .VFREE, "Artikelauswertung (Stück):")
            .TextBold = False
            YPos = YPos + .nHeight + 0.2
            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            Dim dblGesamtMenge As Double = 0
            'Artikel mit Menge/Artikelgruppen pro Zeitraum
            For x As Integer = 1 To MaxPosInVorschau
                ' Each remaining article row shows number, name, price and quantity, and its
                ' quantity is added to the total printed after the loop.
                If AuftragsPositionenKundenVorschau(x).Artikelnummer <> "" Then
                    dblGesamtMenge += AuftragsPositionenKundenVorschau(x).Menge

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(XPos + 10, YPos, dblBoxWidth, .VFREE, FormatNumber(AuftragsPositionenKundenVorschau(x).Menge, 2))
                    .WriteBox(XPos, YPos, dblBoxWidth - 3, .VFREE, "€ " & FormatNumber(AuftragsPositionenKundenVorschau(x).Preis, 2))
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, AuftragsPositionenKundenVorschau(x).Artikelnummer)
                    .WriteBox(XPos + 4.5, YPos, dblBoxWidth - 5, .VFREE, AuftragsPositionenKundenVorschau(x).Artikelbezeichnung)

                    YPos = YPos + .nHeight + 0.1

                    YPos = NaechsteSeite(YPos, VPEReport, False, True)
                    .SetFont("Arial", 9)
                End If
            Next
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
            ' The total quantity is right-aligned at the page's right text edge, in bold.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, FormatNumber(dblGesamtMenge, 2))
            .TextBold = False

            YPos += .nHeight + 0.1

            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)

            ' Reloads the order list with orders of type 1 or 3 marked aktiv = 1 whose
            ' payment-date text contains the period text, sorted by payment date. This replaces
            ' the list used above.
            Dim sql As String = ""
            Select Case Titel
                Case "Tagesbericht"
                    sql = "SELECT * FROM Auftrag WHERE (art = 1 OR art = 3) AND zahldatum like '%" & von.ToString("dd.MM.yyyy") & "%' AND aktiv=1 ORDER BY Zahldatum"
                    LadeAuftragsDatenbankFuerAuftragsliste("", "", "", "", sql)
                Case "Monatsbericht"
                    sql = "SELECT * FROM Auftrag WHERE (art = 1 OR art = 3) AND  zahldatum like '%" & von.ToString("MM.yyyy") & "%' AND aktiv=1 ORDER BY Zahldatum"
                    LadeAuftragsDatenbankFuerAuftragsliste("", "", "", "", sql)
                Case "Jahresbericht"
                    sql = "SELECT * FROM Auftrag WHERE (art = 1 OR art = 3) AND  zahldatum like '%" & von.ToString("yyyy") & "%' AND aktiv=1 ORDER BY Zahldatum"
                    LadeAuftragsDatenbankFuerAuftragsliste("", "", "", "", sql)
            End Select

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .TextBold = True

            YPos += .nHeight + 0.7
            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)
            ' The count shown is the number of orders loaded by this second query.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Zahlungseingänge von " & Datumtext & " (" & MaxAuftraegeGeladen.ToString & " Aufträge)")
            .TextBold = False
            YPos = YPos + .nHeight + 0.2
            YPos = NaechsteSeite(YPos, VPEReport, False, True)
            .SetFont("Arial", 9)

            ' Fresh arrays with 100 slots for the gross-by-payment-type breakdown of payments
            ' received.
            ReDim ArrayZahlart(100)
            ReDim ArrayZahlartSumme(100)
            Dim BruttoZahlartGefunden As Boolean = False
            'Auftragsliste
            For x As Integer = 1 To MaxAuftraegeGeladen
                ' An empty payment type is grouped as "n/a", in the same way as in the
                ' incoming-orders breakdown.
                If Auftragsliste(x).Zahlart = "" Then Auftragsliste(x).Zahlart = "n/a"
                ' Per-payment rows are printed only when the details checkbox is unchecked.
                If frm_Hauptform.Checkbox_Berichtdetails.Checked = False Then
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left

                    .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, Auftragsliste(x).Auftragsnummer)
                    .WriteBox(XPos + 2.5, YPos, XPos + 10, .VFREE, Trim(Auftragsliste(x).Firma & " " & Auftragsliste(x).Vorname & " " & Auftragsliste(x).Nachname))
                    .WriteBox(XPos + 10, YPos, XPos + 17, .VFREE, Auftragsliste(x).Zahlart)

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(XPos + 15, YPos, dblBoxWidth, .VFREE, "€ " & FormatNumber(Auftragsliste(x).Bruttobetrag, 2))

                    YPos = YPos + .nHeight + 0.1
                    YPos = NaechsteSeite(YPos, VPEReport, False, True)
                End If
                BruttoZahlartGefunden = False
                ' Adds the gross amount to the slot holding this payment type.
                For Zahlart As Integer = 1 To 100
                    If ArrayZahlart(Zahlart) = Auftragsliste(x).Zahlart Then
                        BruttoZahlartGefunden = True
                        ArrayZahlartSumme(Zahlart) += Auftragsliste(x).Bruttobetrag
                    End If

                Next

                ' The first order of a new type takes the first free slot, and its amount starts
                ' that slot's sum.
                If BruttoZahlartGefunden = False Then
                    For Zahlart As Integer = 1 To 100
                        If ArrayZahlart(Zahlart) = "" Then
                            ArrayZahlart(Zahlart) = Auftragsliste(x).Zahlart
                            ArrayZahlartSumme(Zahlart) = Auftragsliste(x).Bruttobetrag

                            Exit For
                        End If
                    Next
                End If
            Next

            .TextBold = True
            YPos += .nHeight + 0.1
            For Zahlart As Integer = 1 To 100
                ' Only types with a non-zero sum are printed, in bold, right-aligned to the page
                ' edge.
                If ArrayZahlart(Zahlart) <> "" And ArrayZahlartSumme(Zahlart) <> 0 Then

                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                    .WriteBox(XPos + 10, YPos, XPos + 17, .VFREE, ArrayZahlart(Zahlart))
                    .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Right
                    .WriteBox(XPos + 10, YPos, dblBoxWidth, .VFREE, "€ " & FormatNumber(ArrayZahlartSumme(Zahlart), 2))

                    YPos = YPos + .nHeight + 0.1
                    YPos = NaechsteSeite(YPos, VPEReport, False, True)
                End If
            Next
            .TextBold = False

            ' Both shared lists are shrunk to a single slot after use, so any later reader of
            ' these globals finds them emptied.
            ReDim AuftragsPositionenKundenVorschau(1)
            ReDim Auftragsliste(1)


            'Footer
            YPos = 26
            ' The footer is drawn at 26 cm on whatever page the report ended on.
            .PenSize = 0.03

            .PenColor = Color.Black
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos += 0.1
            If mdl_hauptmodul.Rechnungsformular(1).NureinElementInFusszeile = True Then
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, dblBoxWidth, 29, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                YPos += .nHeight
            Else
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, XPos + 5.8, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                .WriteBox(XPos + 5.8, YPos, XPos + 11.6, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile2)
                .WriteBox(XPos + 11.6, YPos, dblBoxWidth, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile3)
                YPos += .nHeight
            End If

            ' Shows the report in the embedded panel.
            .Preview()
        End With

    End Sub
    ''' <summary>
    ''' Prints the e-mail at ListenIndex in Emails: a bold sender heading, a rule, labelled rows for
    ''' sender address, date, recipient, subject and attachments, then the body in one box. The
    ''' document goes to the printer with PrintDoc(True).
    ''' </summary>
    Public Sub DruckeEmail(ListenIndex As Integer)
        Dim YPos As Double
        Dim XPos As Double = 2
        Dim dblBoxWidth As Double = 19.5
        Dim dblPageHeight As Double = 29 ' Page height - 1 for clipping the bottom of the page
        With VPEReport
            ' The shared control is reused, so any open document is closed first.
            If .IsOpen Then .CloseDoc()

            .tbGrid = False

            .ExternalWindow = True

            .tbAbout = False
            .tbClose = True
            .tbHelp = False
            .tbMail = True
            .tbNavigate = True
            .tbOpen = False
            .tbPrint = True
            .tbPrintSetup = True
            .tbSave = True


            .OpenDoc()
            .DevPaperFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageWidth = 21
            .PageHeight = 29.7
            .DevPaperWidth = 21
            .DevPaperHeight = 29.7
            .StatusText = "A4"

            .PerformAutoScale()
            .GUITheme = IDEALSoftware.VpeProfessional.GUITheme.Whidbey
            ' BreakDoc with Border
            .PenSize = 0.01
            .PenColor = Color.Gray
            .Line(0.3, 10.3, 0.7, 10.3)
            .Line(0.3, 14.8, 0.6, 14.8)
            .Line(0.3, 20.8, 0.7, 20.8)


            'Titelzeile
            YPos = 2
            .PenColor = Color.Black
            .PenSize = 0

            .SetFont("Arial", 10)
            .TextBold = True
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            ' The heading combines the sender's name and address in brackets. Trim removes
            ' surrounding spaces when the name is empty.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, Trim(Emails(ListenIndex).AbsenderName & " [" & Emails(ListenIndex).AbsenderAdresse & "]"))
            YPos = YPos + .nHeight + 0.2

            .PenSize = 0.03
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos = YPos + .nHeight + 0.2
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Von:")
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = False
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Emails(ListenIndex).AbsenderAdresse)
            YPos = YPos + .nHeight

            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Gesendet:")
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = False
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Emails(ListenIndex).ErhaltenAm.ToLongDateString)
            YPos = YPos + .nHeight

            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "An:")
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = False
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Emails(ListenIndex).Empfaenger)
            YPos = YPos + .nHeight

            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Betreff:")
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = False
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Emails(ListenIndex).Betreff)
            YPos = YPos + .nHeight

            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Anlagen:")
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 8)
            .TextBold = False
            ' Labels are bold at the margin, and values are regular 4 cm to the right.
            .WriteBox(XPos + 4, YPos, dblBoxWidth, .VFREE, Emails(ListenIndex).Attachements.ToString)
            YPos = YPos + .nHeight + 1


            'Body
            .PenColor = Color.Black
            .PenSize = 0
            .SetFont("Arial", 10)
            .TextBold = False
            ' The body is written as one 10 pt box across the full text width.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, Emails(ListenIndex).Inhalt)


            ' Sends the document to the printer. True is passed to PrintDoc.
            .PrintDoc(True)

        End With


    End Sub
    ''' <summary>
    ''' Prints a confirmation of a validated VAT identification number from the GepruefteUID_*
    ''' globals filled by an earlier check: requester IDs, check time, session, query level, service
    ''' message, a confirmation sentence and the buyer's data. Output goes to the preview or to a
    ''' PDF named after the checked ID.
    ''' </summary>
    Public Sub UIDPruefungDruck()
        Dim YPos As Double
        Dim XPos As Double = 2
        Dim dblBoxWidth As Double = 19.5
        Dim dblPageHeight As Double = 29 ' Page height - 1 for clipping the bottom of the page

        With VPEReport
            If .IsOpen Then .CloseDoc()

            .tbGrid = False

            .ExternalWindow = True

            .tbAbout = False
            .tbClose = True
            .tbHelp = False
            .tbMail = True
            .tbNavigate = True
            .tbOpen = False
            .tbPrint = True
            .tbPrintSetup = True
            .tbSave = True


            .OpenDoc()

            .DevPaperFormat = IDEALSoftware.VpeProfessional.PageFormat.A4
            .PageWidth = 21
            .PageHeight = 29.7
            .DevPaperWidth = 21
            .DevPaperHeight = 29.7
            .StatusText = "A4"

            .PerformAutoScale()
            .GUITheme = IDEALSoftware.VpeProfessional.GUITheme.Whidbey
            ' BreakDoc with Border
            .PenSize = 0.01
            .PenColor = Color.Gray
            .Line(0.3, 10.3, 0.7, 10.3)
            .Line(0.3, 14.8, 0.6, 14.8)
            .Line(0.3, 20.8, 0.7, 20.8)

            'Titelzeile
            YPos = 3
            .PenColor = Color.Black
            .PenSize = 0

            .SetFont("Arial", 10)
            .TextBold = False
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Center
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, My.Settings.Firmenbezeichnung)
            YPos = YPos + .nHeight + 0.5

            .PenSize = 0.03
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos = YPos + .nHeight + 1
            .PenSize = 0

            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .SetFont("Arial", 14)
            .TextBold = True
            ' The two-line title is one box, split by vbNewLine, and Y moves below it with 1 cm
            ' spacing.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Bestätigung der Gültigkeit einer" & vbNewLine & "Umsatzsteuer-Identifikationsnummer (UID)")
            YPos = YPos + .nHeight + 1

            .SetFont("Arial", 11)
            .TextBold = False
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Antragsteller TID:")
            ' Values are aligned 6 cm right of their labels in every row.
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, My.Settings.UID_TID)
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Antragsteller UID:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, My.Settings.UID_UID)
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Prüfzeitpunkt:")
            ' The check time is the timestamp stored by the earlier check, in the current
            ' culture's format.
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, GepruefteUID_Zeitpunkt.ToString)
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "FON Webservice Session:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, GepruefteUID_SessionID & "")
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Abfragestufe:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, "2 (qualifiziertes Bestätigungsverfahren)")
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "FON Webservice Nachricht:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, GepruefteUID_Meldung & "")
            YPos += .nHeight + 2

            .TextBold = True
            ' The confirmation sentence states validity for the checked ID without checking it
            ' here. It relies on the earlier check having stored the global values.
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Auf Ihre Anfrage wird mitgeteilt, dass die UID " & mdl_hauptmodul.GepruefteUID_UID & " gültig ist.")
            .TextColor = Color.Black
            .TextBold = False
            YPos += .nHeight + 1
            .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
            .SetFont("Arial", 12)
            .TextBold = True
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Daten des Erwerbers")
            YPos += .nHeight + 0.2

            .SetFont("Arial", 11)
            .TextBold = False
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "UID:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, GepruefteUID_UID & "")
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Name:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, GepruefteUID_Name & "")
            YPos += .nHeight
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Anschrift:")
            .WriteBox(XPos + 6, YPos, dblBoxWidth, .VFREE, GepruefteUID_Anschrift & "")
            YPos += .nHeight

            'Body
            YPos += .nHeight + 1
            .WriteBox(XPos, YPos, dblBoxWidth, .VFREE, "Der Ausdruck erfolgte durch den Abfragenden über die TelreNo Business-Software welches die Daten direkt aus der FON Webservice Schnittstelle ausliest." & vbNewLine & "Die ausgedruckte Bestätigung gilt als Beleg und ist gemäß § 132 BAO aufzubewahren.")
            YPos += .nHeight

            'Footer
            YPos = 26
            ' Same fixed footer at 26 cm as the other A4 documents in this module.
            .PenSize = 0.03
            .PenColor = Color.Black
            .Line(XPos, YPos, dblBoxWidth, YPos)
            YPos += 0.1
            If mdl_hauptmodul.Rechnungsformular(1).NureinElementInFusszeile = True Then
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, dblBoxWidth, 29, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                YPos += .nHeight
            Else
                .PenSize = 0
                .SetFont("Arial", 7)
                .TextBold = False
                .TextAlignment = IDEALSoftware.VpeProfessional.TextAlignment.Left
                .WriteBox(XPos, YPos, XPos + 5.8, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile1)
                .WriteBox(XPos + 5.8, YPos, XPos + 11.6, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile2)
                .WriteBox(XPos + 11.6, YPos, dblBoxWidth, 29.7, mdl_hauptmodul.Rechnungsformular(1).Fusszeile3)
                YPos += .nHeight
            End If

            ' Preview, or a PDF in the data folder's pdf subfolder named after the checked ID and
            ' the current short date, which is then opened.
            If My.Settings.UseInternPDFViewer = True Then
                .Preview()
            Else
                ' The file name contains the checked ID and the current short date in the current
                ' culture's format.
                Dim UIDDateiName As String = Path.Combine(TelreNo_DatenOrdner, "pdf", "UID-Bestaetigung " & mdl_hauptmodul.GepruefteUID_UID & " " & Now.ToShortDateString & ".pdf")
                .WriteDoc(UIDDateiName)
                OeffneLink(UIDDateiName)
                .CloseDoc()
            End If

        End With

    End Sub

End Module
