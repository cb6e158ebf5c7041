' Stand-in for the VPE print engine (IDEALSoftware.VpeProfessional): only the members TelreNo calls.
' VpeControl keeps what is drawn (texts, lines, barcodes/QR codes as their text, pictures as their file
' name) page by page in cm, shows it in Preview and writes it as a simple PDF (WriteDoc). There is no
' printer here: PrintDoc writes the same PDF into <Temp>/TelreNo_Druck/.

Namespace Global.IDEALSoftware.VpeProfessional

    Public Enum TextAlignment
        Left = 0
        Right = 1
        Center = 2
    End Enum

    Public Enum PageFormat
        A4
        UserDefined
    End Enum

    Public Enum PageOrientation
        Portrait
        Landscape
    End Enum

    Public Enum BarcodeType
        Code128
    End Enum

    Public Enum BarcodeAlignment
        Left
    End Enum

    Public Enum GUITheme
        Whidbey
    End Enum

    Public Enum ScaleMode
        PageWidth
    End Enum

    Public Enum PrintOptions
        NoAutoPageDims
    End Enum

    Public Class VpeControl
        Inherits System.Windows.Forms.Control

        ' Ein gezeichnetes Objekt, Maße in cm. Art 0 = Text, 1 = Linie, 2 = Rahmen
        Private Class Element
            Public Art As Integer
            Public X1, Y1, X2, Y2 As Double
            Public Zeilen As List(Of String)
            Public Schrift As String
            Public Groesse As Double
            Public Fett As Boolean
            Public Ausrichtung As TextAlignment
            Public Farbe As Color
            Public Strich As Double
        End Class

        ' Zeichenbreiten (1/1000 em) von Helvetica und Helvetica-Bold für die Zeichen 32 bis 255 (WinAnsi)
        Private Shared ReadOnly BreitenNormal As Integer() = "278,278,355,556,556,889,667,191,333,333,389,584,278,333,278,278,556,556,556,556,556,556,556,556,556,556,278,278,584,584,584,556,1015,667,667,722,722,667,611,778,722,278,500,667,556,833,722,778,667,778,722,667,611,722,667,944,667,667,611,278,278,278,469,556,333,556,556,500,556,556,278,556,556,222,222,500,222,833,556,556,556,556,333,500,278,556,500,722,500,500,500,334,260,334,584,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,333,556,556,556,556,260,556,333,737,370,333,584,584,737,333,400,584,333,333,333,578,537,278,333,333,365,333,834,834,834,611,667,667,667,667,667,667,1000,722,667,667,667,667,278,278,278,278,722,722,778,778,778,778,778,584,778,722,722,722,722,667,667,611,556,556,556,556,556,556,889,500,556,556,556,556,278,278,278,278,556,556,556,556,556,556,556,584,611,556,556,556,556,500,556,500".Split(","c).Select(Function(s) CInt(s)).ToArray()
        Private Shared ReadOnly BreitenFett As Integer() = "278,333,474,556,556,889,722,238,333,333,389,584,278,333,278,278,556,556,556,556,556,556,556,556,556,556,333,333,584,584,584,611,975,722,722,722,722,667,611,778,722,278,556,722,611,833,722,778,667,778,722,667,611,722,667,944,667,667,611,333,278,333,584,556,333,556,611,556,611,556,333,611,611,278,278,556,278,889,611,611,611,611,389,556,333,611,556,778,556,556,500,389,280,389,584,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,556,333,556,556,556,556,280,556,333,737,370,333,584,584,737,333,400,584,333,333,333,611,556,278,333,333,365,333,834,834,834,611,722,722,722,722,722,722,1000,722,667,667,667,667,278,278,278,278,722,722,778,778,778,778,778,584,778,722,722,722,722,667,667,611,556,556,556,556,556,556,889,556,556,556,556,556,278,278,278,278,611,611,611,611,611,611,611,584,611,611,611,611,611,556,611,556".Split(","c).Select(Function(s) CInt(s)).ToArray()
        Private Const PunkteJeCm As Double = 72 / 2.54

        Private Seiten As New List(Of List(Of Element))
        Private Fenster As System.Windows.Forms.Form
        Private Verschiebung As Integer = 0
        Private Schriftart As String = "Arial"
        Private Schriftgroesse As Double = 10
        Private mPageOrientation As PageOrientation = Global.IDEALSoftware.VpeProfessional.PageOrientation.Portrait

        ''' <summary>
        ''' The toolbar, ruler, status bar, grid, page scroller and border settings are only stored
        ''' in this stub. Nothing reads them, so the preview looks the same however they are set. In
        ''' VPE these flags shape the preview window.
        ''' </summary>
        Public Property ToolBar As Boolean
        Public Property tbScale As Boolean
        Public Property tbGrid As Boolean
        Public Property tbAbout As Boolean
        Public Property tbClose As Boolean
        Public Property tbHelp As Boolean
        Public Property tbMail As Boolean
        Public Property tbNavigate As Boolean
        Public Property tbOpen As Boolean
        Public Property tbPrint As Boolean
        Public Property tbPrintSetup As Boolean
        Public Property tbSave As Boolean
        Public Property Rulers As Boolean
        Public Property StatusBar As Boolean
        Public Property PageScroller As Boolean
        Public Property GridVisible As Boolean
        Public Property ExternalWindow As Boolean
        Public Property TextBold As Boolean
        Public Property TextItalic As Boolean
        Public Property TextUnderline As Boolean
        Public Property BorderStyle As System.Windows.Forms.BorderStyle
        Public Property PenSize As Double = 0.01
        Public Property PenColor As Color = Color.Black
        Public Property TextColor As Color = Color.Black
        Public Property PageWidth As Double = 21
        Public Property PageHeight As Double = 29.7
        ''' <summary>
        ''' The device settings (paper size, format and orientation, copies, printer name) are only
        ''' stored here and change no output. In VPE they configure the printer.
        ''' </summary>
        Public Property DevPaperWidth As Double = 21
        Public Property DevPaperHeight As Double = 29.7
        Public Property DevPaperFormat As PageFormat
        Public Property DevOrientation As PageOrientation
        Public Property StatusText As String = ""
        Public Property Device As String = ""
        Public Property SaveFileName As String = ""
        Public Property DevCopies As Integer = 1
        Public Property ScalePercent As Integer = 100
        Public Property GUITheme As GUITheme
        Public Property PrintOptions As PrintOptions
        Public Property ScaleMode As ScaleMode
        Public Property TextAlignment As TextAlignment
        Public Property BarcodeAlignment As BarcodeAlignment
        Private _IsOpen As Boolean
        Private _nHeight As Double
        Private _nRenderHeight As Double

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return _IsOpen
            End Get
        End Property

        ' Höhe des zuletzt ausgegebenen Objekts in cm
        Public ReadOnly Property nHeight As Double
            Get
                Return _nHeight
            End Get
        End Property

        ' von RenderWrite/RenderPicture gemessene Höhe in cm
        Public ReadOnly Property nRenderHeight As Double
            Get
                Return _nRenderHeight
            End Get
        End Property

        ' Platzhalter für "Höhe aus dem Inhalt"
        Public ReadOnly Property VFREE As Double
            Get
                Return -1.0E+30
            End Get
        End Property

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Gray
        End Sub

        ' A4 setzt die Maße, UserDefined lässt PageWidth/PageHeight wie gesetzt
        Public Property PageFormat As PageFormat
            Get
                Return _PageFormat
            End Get
            Set(value As PageFormat)
                _PageFormat = value
                If value = Global.IDEALSoftware.VpeProfessional.PageFormat.A4 Then
                    If mPageOrientation = Global.IDEALSoftware.VpeProfessional.PageOrientation.Landscape Then PageWidth = 29.7 : PageHeight = 21 Else PageWidth = 21 : PageHeight = 29.7
                End If
            End Set
        End Property
        Private _PageFormat As PageFormat

        ' Querformat tauscht Breite und Höhe einer hochkant gesetzten Seite; Hochformat lässt die Seite, wie der Aufrufer sie gesetzt hat
        Public Property PageOrientation As PageOrientation
            Get
                Return mPageOrientation
            End Get
            Set(value As PageOrientation)
                mPageOrientation = value
                Dim Quer As Boolean = (value = Global.IDEALSoftware.VpeProfessional.PageOrientation.Landscape)
                If Quer And PageWidth < PageHeight Then
                    Dim h As Double = PageWidth
                    PageWidth = PageHeight
                    PageHeight = h
                End If
            End Set
        End Property

        Public Sub OpenDoc()
            Seiten = New List(Of List(Of Element))
            Seiten.Add(New List(Of Element))
            _IsOpen = True
            Invalidate()
        End Sub

        Public Sub CloseDoc()
            _IsOpen = False
            Seiten = New List(Of List(Of Element))
            If Fenster IsNot Nothing Then Fenster.Close()
            Fenster = Nothing
            Invalidate()
        End Sub

        Public Sub PageBreak()
            Seiten.Add(New List(Of Element))
        End Sub

        Public Sub SetFont(Name As String, Groesse As Double)
            Schriftart = Name
            Schriftgroesse = Groesse
        End Sub

        Public Sub SetPrintOffset(x As Double, y As Double)
            ' kein Drucker: der Versatz hat keine Wirkung
        End Sub

        Public Sub PerformAutoScale()
            Invalidate()
        End Sub

        Private ReadOnly Property AktuelleSeite As List(Of Element)
            Get
                If Seiten.Count = 0 Then Seiten.Add(New List(Of Element))
                Return Seiten(Seiten.Count - 1)
            End Get
        End Property

        Private Shared Function ZeilenHoehe(Groesse As Double) As Double
            Return Groesse * 1.15 / PunkteJeCm
        End Function

        Private Shared Function Textbreite(Text As String, Groesse As Double, Fett As Boolean) As Double
            Dim Summe As Integer = 0
            Dim Tabelle As Integer() = If(Fett, BreitenFett, BreitenNormal)
            For Each c As Char In Text
                Dim Code As Integer = AscW(c)
                If Code >= 32 And Code <= 255 Then Summe += Tabelle(Code - 32) Else Summe += 556
            Next
            Return Summe / 1000 * Groesse / PunkteJeCm
        End Function

        ' bricht den Text an Zeilenenden und Wortgrenzen in die Breite (cm) um
        Private Shared Function Umbrechen(Text As String, Breite As Double, Groesse As Double, Fett As Boolean) As List(Of String)
            Dim Zeilen As New List(Of String)
            If Text Is Nothing Then Text = ""
            If Breite <= 0 Then Breite = Double.MaxValue
            For Each Absatz As String In Text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbTab, " ").Split(CChar(vbLf))
                Dim Zeile As String = ""
                For Each Wort As String In Absatz.Split(" "c)
                    Dim Versuch As String = If(Zeile = "", Wort, Zeile & " " & Wort)
                    If Zeile <> "" AndAlso Textbreite(Versuch, Groesse, Fett) > Breite Then
                        Zeilen.Add(Zeile)
                        Versuch = Wort
                    End If
                    Do While Versuch.Length > 1 AndAlso Textbreite(Versuch, Groesse, Fett) > Breite
                        Dim n As Integer = Versuch.Length - 1
                        Do While n > 1 AndAlso Textbreite(Versuch.Substring(0, n), Groesse, Fett) > Breite
                            n -= 1
                        Loop
                        Zeilen.Add(Versuch.Substring(0, n))
                        Versuch = Versuch.Substring(n)
                    Loop
                    Zeile = Versuch
                Next
                Zeilen.Add(Zeile)
            Next
            Return Zeilen
        End Function

        Private Sub NeuerText(x1 As Double, y1 As Double, x2 As Double, Zeilen As List(Of String), Groesse As Double, Fett As Boolean, Ausrichtung As TextAlignment)
            AktuelleSeite.Add(New Element With {.Art = 0, .X1 = x1, .Y1 = y1, .X2 = x2, .Zeilen = Zeilen, .Schrift = Schriftart, .Groesse = Groesse, .Fett = Fett, .Ausrichtung = Ausrichtung, .Farbe = TextColor})
        End Sub

        Private Sub NeueLinie(Art As Integer, x1 As Double, y1 As Double, x2 As Double, y2 As Double, Farbe As Color)
            AktuelleSeite.Add(New Element With {.Art = Art, .X1 = x1, .Y1 = y1, .X2 = x2, .Y2 = y2, .Farbe = Farbe, .Strich = PenSize})
        End Sub

        Public Sub WriteBox(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Text As String)
            Dim Zeilen As List(Of String) = Umbrechen(Text, x2 - x1, Schriftgroesse, TextBold)
            ' ein Kasten mit fester Unterkante zeigt nur die Zeilen, die hineinpassen, mindestens eine
            If y2 <> VFREE Then Zeilen = Zeilen.Take(Math.Max(1, CInt(Int((y2 - y1) / ZeilenHoehe(Schriftgroesse))))).ToList()
            _nHeight = If(y2 = VFREE, Zeilen.Count * ZeilenHoehe(Schriftgroesse), y2 - y1)
            NeuerText(x1, y1, x2, Zeilen, Schriftgroesse, TextBold, TextAlignment)
            If PenSize > 0 Then NeueLinie(2, x1, y1, x2, y1 + _nHeight, PenColor)
        End Sub

        Public Sub RenderWrite(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Text As String)
            _nRenderHeight = If(y2 = VFREE, Umbrechen(Text, x2 - x1, Schriftgroesse, TextBold).Count * ZeilenHoehe(Schriftgroesse), y2 - y1)
        End Sub

        Public Sub Line(x1 As Double, y1 As Double, x2 As Double, y2 As Double)
            NeueLinie(1, x1, y1, x2, y2, PenColor)
            _nHeight = y2 - y1
        End Sub

        ' Höhe eines Bildes bei gegebener Breite aus dem Seitenverhältnis; lädt es nicht, 1 cm
        Private Shared Function Bildhoehe(Datei As String, Breite As Double) As Double
            Try
                Using Bild As Image = Image.FromFile(Datei)
                    Return Breite * Bild.Height / Bild.Width
                End Using
            Catch
                Return 1
            End Try
        End Function

        ''' <summary>
        ''' Instead of the image, this stub draws a gray frame with the file name in small type. The
        ''' picture file is read only to get the height, and only when y2 is VFREE. VPE renders the
        ''' picture itself.
        ''' </summary>
        Public Sub Picture(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Datei As String)
            _nHeight = If(y2 = VFREE, Bildhoehe(Datei, x2 - x1), y2 - y1)
            Kennzeichen(x1, y1, x2, y1 + _nHeight, System.IO.Path.GetFileName(Datei), Global.IDEALSoftware.VpeProfessional.TextAlignment.Left)
        End Sub

        Public Sub RenderPicture(Breite As Double, Hoehe As Double, Datei As String)
            _nRenderHeight = If(Hoehe = VFREE, Bildhoehe(Datei, Breite), Hoehe)
        End Sub

        ''' <summary>
        ''' Typ and Zusatztext are ignored and no bars are drawn: the code shows as plain text in a
        ''' gray frame. VPE renders the barcode.
        ''' </summary>
        Public Sub Barcode(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Typ As BarcodeType, Code As String, Zusatztext As String)
            Kennzeichen(x1, y1, x2, y2, Code, Global.IDEALSoftware.VpeProfessional.TextAlignment.Left)
            _nHeight = y2 - y1
        End Sub

        ''' <summary>
        ''' No QR symbol is drawn; the data shows as text in a gray frame, where VPE renders the
        ''' matrix code.
        ''' </summary>
        Public Sub QRCode(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Daten As String)
            Kennzeichen(x1, y1, x2, y2, Daten, Global.IDEALSoftware.VpeProfessional.TextAlignment.Left)
            _nHeight = y2 - y1
        End Sub

        ' Code oder Bild als Rahmen mit seinem Text, kleine Schrift, notfalls verkleinert bis er in die Höhe passt
        Private Sub Kennzeichen(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Text As String, Ausrichtung As TextAlignment)
            Dim Groesse As Double = 6
            Dim Zeilen As List(Of String) = Umbrechen(Text, x2 - x1 - 0.1, Groesse, False)
            If Zeilen.Count * ZeilenHoehe(Groesse) > y2 - y1 AndAlso y2 > y1 Then Groesse = Groesse * (y2 - y1) / (Zeilen.Count * ZeilenHoehe(Groesse))
            Dim Farbe As Color = TextColor
            NeueLinie(2, x1, y1, x2, y2, Color.Gray)
            TextColor = Color.Black
            NeuerText(x1 + 0.05, y1, x2, Zeilen, Groesse, False, Ausrichtung)
            TextColor = Farbe
        End Sub

        ' Vorschau: im Elternpanel, oder mit ExternalWindow in einem eigenen Fenster
        Public Sub Preview()
            If ExternalWindow Then
                If Fenster IsNot Nothing Then Fenster.Close()
                Fenster = New System.Windows.Forms.Form With {.Text = Me.Text, .Width = 800, .Height = CInt(Screen.PrimaryScreen.WorkingArea.Height * 0.9)}
                Dim Ansicht As New VpeControl With {.Dock = DockStyle.Fill}
                Ansicht.Seiten = Seiten
                Ansicht.PageWidth = PageWidth
                Ansicht.PageHeight = PageHeight
                Fenster.Controls.Add(Ansicht)
                Fenster.Show()
            Else
                Verschiebung = 0
                Visible = True
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            Focus()
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Verschiebung = Math.Max(0, Verschiebung - e.Delta \ 2)
            Invalidate()
        End Sub

        ' zeichnet alle Seiten untereinander, auf Seitenbreite skaliert
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            If PageWidth <= 0 Then Return
            Dim M As Double = Math.Max(1, ClientSize.Width - 20) / PageWidth
            Dim Oben As Double = 10 - Verschiebung
            For Each Seite As List(Of Element) In Seiten
                g.FillRectangle(Brushes.White, 10, CSng(Oben), CSng(PageWidth * M), CSng(PageHeight * M))
                For Each El As Element In Seite
                    If El.Art = 0 Then
                        Dim lh As Double = ZeilenHoehe(El.Groesse)
                        Using Schrift As New Font(El.Schrift, CSng(Math.Max(1, El.Groesse / PunkteJeCm * M)), If(El.Fett, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Pixel), Pinsel As New SolidBrush(El.Farbe), Format As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip)
                            If El.Ausrichtung = Global.IDEALSoftware.VpeProfessional.TextAlignment.Right Then Format.Alignment = StringAlignment.Far
                            If El.Ausrichtung = Global.IDEALSoftware.VpeProfessional.TextAlignment.Center Then Format.Alignment = StringAlignment.Center
                            For i As Integer = 0 To El.Zeilen.Count - 1
                                g.DrawString(El.Zeilen(i), Schrift, Pinsel, New RectangleF(CSng(10 + El.X1 * M), CSng(Oben + (El.Y1 + i * lh) * M), CSng(Math.Max(1, (El.X2 - El.X1) * M)), CSng(lh * M * 1.5)), Format)
                            Next
                        End Using
                    Else
                        Using Stift As New Pen(El.Farbe, CSng(Math.Max(1, El.Strich * M)))
                            If El.Art = 1 Then
                                g.DrawLine(Stift, CSng(10 + El.X1 * M), CSng(Oben + El.Y1 * M), CSng(10 + El.X2 * M), CSng(Oben + El.Y2 * M))
                            Else
                                g.DrawRectangle(Stift, CSng(10 + El.X1 * M), CSng(Oben + El.Y1 * M), CSng((El.X2 - El.X1) * M), CSng((El.Y2 - El.Y1) * M))
                            End If
                        End Using
                    End If
                Next
                Oben += PageHeight * M + 10
            Next
        End Sub

        Private Shared Function Zahl(d As Double) As String
            Return d.ToString("0.###", System.Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Farbwerte(c As Color) As String
            Return Zahl(c.R / 255) & " " & Zahl(c.G / 255) & " " & Zahl(c.B / 255)
        End Function

        ' schreibt das Dokument als PDF 1.4 (Helvetica, WinAnsi), eine Inhaltsseite je Seite, y von oben
        Public Sub WriteDoc(Datei As String)
            Dim Kodierung As System.Text.Encoding
            Try
                Kodierung = System.Text.Encoding.GetEncoding(1252)
            Catch
                Kodierung = System.Text.Encoding.GetEncoding(28591)
            End Try
            If Seiten.Count = 0 Then Seiten.Add(New List(Of Element))
            Dim B As Double = PageWidth * PunkteJeCm
            Dim H As Double = PageHeight * PunkteJeCm
            Dim Objekte As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>", "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"}
            Dim Kinder As New List(Of String)
            For Each Seite As List(Of Element) In Seiten
                Dim Inhalt As New System.Text.StringBuilder
                For Each El As Element In Seite
                    If El.Art = 0 Then
                        For i As Integer = 0 To El.Zeilen.Count - 1
                            Dim x As Double = El.X1
                            Dim Breite As Double = Textbreite(El.Zeilen(i), El.Groesse, El.Fett)
                            If El.Ausrichtung = Global.IDEALSoftware.VpeProfessional.TextAlignment.Right Then x = El.X2 - Breite
                            If El.Ausrichtung = Global.IDEALSoftware.VpeProfessional.TextAlignment.Center Then x = El.X1 + (El.X2 - El.X1 - Breite) / 2
                            Dim Grundlinie As Double = El.Y1 + i * ZeilenHoehe(El.Groesse) + El.Groesse * 0.9 / PunkteJeCm
                            Dim t As String = El.Zeilen(i).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                            Inhalt.Append("BT /F" & If(El.Fett, "2", "1") & " " & Zahl(El.Groesse) & " Tf " & Farbwerte(El.Farbe) & " rg " & Zahl(x * PunkteJeCm) & " " & Zahl(H - Grundlinie * PunkteJeCm) & " Td (" & t & ") Tj ET" & vbLf)
                        Next
                    ElseIf El.Art = 1 Then
                        Inhalt.Append(Zahl(El.Strich * PunkteJeCm) & " w " & Farbwerte(El.Farbe) & " RG " & Zahl(El.X1 * PunkteJeCm) & " " & Zahl(H - El.Y1 * PunkteJeCm) & " m " & Zahl(El.X2 * PunkteJeCm) & " " & Zahl(H - El.Y2 * PunkteJeCm) & " l S" & vbLf)
                    Else
                        Inhalt.Append(Zahl(El.Strich * PunkteJeCm) & " w " & Farbwerte(El.Farbe) & " RG " & Zahl(El.X1 * PunkteJeCm) & " " & Zahl(H - El.Y2 * PunkteJeCm) & " " & Zahl((El.X2 - El.X1) * PunkteJeCm) & " " & Zahl((El.Y2 - El.Y1) * PunkteJeCm) & " re S" & vbLf)
                    End If
                Next
                Objekte.Add("<< /Length " & Kodierung.GetByteCount(Inhalt.ToString) & " >>" & vbLf & "stream" & vbLf & Inhalt.ToString & vbLf & "endstream")
                Objekte.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & Zahl(B) & " " & Zahl(H) & "] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents " & Objekte.Count & " 0 R >>")
                Kinder.Add(Objekte.Count & " 0 R")
            Next
            Objekte(1) = "<< /Type /Pages /Kids [" & String.Join(" ", Kinder) & "] /Count " & Kinder.Count & " >>"

            Using Strom As New System.IO.MemoryStream
                Dim Schreibe = Sub(s As String)
                                   Dim Bytes As Byte() = Kodierung.GetBytes(s)
                                   Strom.Write(Bytes, 0, Bytes.Length)
                               End Sub
                Schreibe("%PDF-1.4" & vbLf & "%" & ChrW(226) & ChrW(227) & ChrW(207) & ChrW(211) & vbLf)
                Dim Positionen As New List(Of Long)
                For i As Integer = 0 To Objekte.Count - 1
                    Positionen.Add(Strom.Position)
                    Schreibe((i + 1) & " 0 obj" & vbLf & Objekte(i) & vbLf & "endobj" & vbLf)
                Next
                Dim XrefPosition As Long = Strom.Position
                Schreibe("xref" & vbLf & "0 " & (Objekte.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each p As Long In Positionen
                    Schreibe(p.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                Schreibe("trailer" & vbLf & "<< /Size " & (Objekte.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & XrefPosition & vbLf & "%%EOF" & vbLf)
                Dim Ordner As String = System.IO.Path.GetDirectoryName(Datei)
                If Ordner <> "" Then System.IO.Directory.CreateDirectory(Ordner)
                System.IO.File.WriteAllBytes(Datei, Strom.ToArray())
            End Using
        End Sub

        ' kein Drucker: das Dokument geht als PDF in den Druckordner <Temp>/TelreNo_Druck
        Public Sub PrintDoc(MitDialog As Boolean)
            Dim Name As String = If(SaveFileName = "", "Druck", SaveFileName)
            If Name.ToLower.EndsWith(".pdf") Then Name = Name.Substring(0, Name.Length - 4)
            For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
                Name = Name.Replace(c, "_"c)
            Next
            WriteDoc(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "TelreNo_Druck", Name & "_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".pdf"))
        End Sub

    End Class

End Namespace
