' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting), which Mono lacks:
' only the members TelreNo uses. Chart paints its series itself: axes, columns or a line per series
' in the colours of PaletteCustomColors, the values as labels when IsValueShownAsLabel, a small legend.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only Column and Line exist here; the real SeriesChartType enumeration has many more chart
    ''' types.
    ''' </summary>
    Public Enum SeriesChartType
        Column
        Line
    End Enum

    Public Class ChartArea
        Public Property Name As String = ""
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class BorderSkin
        Public Property BorderColor As System.Drawing.Color = System.Drawing.Color.Black
    End Class

    Public Class DataPointCollection
        Friend XWerte As New List(Of String)
        Friend YWerte As New List(Of Double)

        ''' <summary>
        ''' AddXY is a Sub here, taking one Y value and returning nothing, while the real method
        ''' takes a parameter array of Y values and returns the index of the added point. X values
        ''' are kept only as text.
        ''' </summary>
        Public Sub AddXY(xValue As Object, yValue As Object)
            XWerte.Add(Convert.ToString(xValue))
            YWerte.Add(Convert.ToDouble(yValue))
        End Sub

        Public Sub Clear()
            XWerte.Clear()
            YWerte.Clear()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        ''' <summary>
        ''' ChartArea and Legend are stored but painting never reads them. Every series goes into
        ''' one shared plot area and one legend, whereas the real control places each series by
        ''' these names.
        ''' </summary>
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property IsValueShownAsLabel As Boolean
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Friend Liste As New List(Of Series)

        Public Sub Add(serie As Series)
            Liste.Add(serie)
        End Sub

        Public Function Add(name As String) As Series
            Dim Serie As New Series With {.Name = name}
            Liste.Add(Serie)
            Return Serie
        End Function

        Public Sub RemoveAt(index As Integer)
            Liste.RemoveAt(index)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Series
            Get
                Dim Serie As Series = Liste.Find(Function(s) s.Name = name)
                If Serie Is Nothing Then Throw New ArgumentException("Series '" & name & "' not found")
                Return Serie
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property BorderSkin As New BorderSkin
        ''' <summary>
        ''' These are plain lists, so there is no lookup by name as the real ChartAreaCollection and
        ''' LegendCollection provide.
        ''' </summary>
        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Public Property PaletteCustomColors As System.Drawing.Color() = {}

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = System.Drawing.Color.White
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Function Farbe(index As Integer) As System.Drawing.Color
            Dim Farben() As System.Drawing.Color = PaletteCustomColors
            ' With no custom colours, this stub cycles through three fixed colours. The real
            ' control falls back to its built-in default palette instead.
            If Farben Is Nothing OrElse Farben.Length = 0 Then Farben = {System.Drawing.Color.SteelBlue, System.Drawing.Color.Orange, System.Drawing.Color.SeaGreen}
            Return Farben(index Mod Farben.Length)
        End Function

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As System.Drawing.Graphics = e.Graphics
            Dim Schrift As System.Drawing.Font = Font
            Dim Alle As List(Of Series) = Series.Liste

            ' Wertebereich und Anzahl der Kategorien (X-Werte)
            Dim Anzahl As Integer = 0, YMin As Double = 0, YMax As Double = 0
            For Each s As Series In Alle
                Anzahl = Math.Max(Anzahl, s.Points.YWerte.Count)
                For Each y As Double In s.Points.YWerte
                    YMin = Math.Min(YMin, y)
                    YMax = Math.Max(YMax, y)
                Next
            Next
            If YMax = YMin Then YMax = YMin + 1
            Dim Schritt As Double = Math.Pow(10, Math.Floor(Math.Log10((YMax - YMin) / 5)))
            For Each f As Double In {1, 2, 5, 10}
                If (YMax - YMin) / (Schritt * f) <= 6 Then Schritt *= f : Exit For
            Next
            YMin = Math.Floor(YMin / Schritt) * Schritt
            YMax = Math.Ceiling(YMax / Schritt) * Schritt

            ' Legende rechts oben
            Dim LegendeBreite As Integer = 0
            For Each s As Series In Alle
                LegendeBreite = Math.Max(LegendeBreite, CInt(g.MeasureString(LegendenText(s), Schrift).Width) + 24)
            Next
            Dim Zeile As Integer = Schrift.Height + 4
            For i As Integer = 0 To Alle.Count - 1
                Dim y As Integer = 10 + i * Zeile
                Using b As New System.Drawing.SolidBrush(Farbe(i))
                    g.FillRectangle(b, Width - LegendeBreite - 6, y + 2, 12, Schrift.Height - 4)
                End Using
                g.DrawString(LegendenText(Alle(i)), Schrift, System.Drawing.Brushes.Black, Width - LegendeBreite + 10, y)
            Next

            ' Zeichenfläche und Achsen
            Dim Beschriftung As Integer = CInt(Math.Max(g.MeasureString(YMax.ToString, Schrift).Width, g.MeasureString(YMin.ToString, Schrift).Width)) + 8
            Dim Flaeche As New System.Drawing.Rectangle(Beschriftung + 6, 10, Width - Beschriftung - LegendeBreite - 24, Height - Schrift.Height - 24)
            If Flaeche.Width < 10 OrElse Flaeche.Height < 10 Then Return
            Dim YPixel = Function(v As Double) CSng(Flaeche.Bottom - (v - YMin) / (YMax - YMin) * Flaeche.Height)
            For n As Integer = 0 To CInt(Math.Round((YMax - YMin) / Schritt))
                Dim v As Double = Math.Round(YMin + n * Schritt, 10)
                Dim y As Single = YPixel(v)
                g.DrawLine(System.Drawing.Pens.Gainsboro, Flaeche.Left, y, Flaeche.Right, y)
                Dim t As String = v.ToString
                g.DrawString(t, Schrift, System.Drawing.Brushes.Black, Flaeche.Left - 4 - g.MeasureString(t, Schrift).Width, y - Schrift.Height / 2)
            Next
            g.DrawLine(System.Drawing.Pens.Black, Flaeche.Left, Flaeche.Top, Flaeche.Left, Flaeche.Bottom)
            g.DrawLine(System.Drawing.Pens.Black, Flaeche.Left, YPixel(0), Flaeche.Right, YPixel(0))
            If Anzahl = 0 Then Return

            ' X-Beschriftung aus der ersten Serie mit Punkten
            Dim Kategorie As Single = CSng(Flaeche.Width / Anzahl)
            Dim Beschriftet As Series = Alle.Find(Function(s) s.Points.XWerte.Count = Anzahl)
            For k As Integer = 0 To Anzahl - 1
                Dim t As String = Beschriftet.Points.XWerte(k)
                g.DrawString(t, Schrift, System.Drawing.Brushes.Black, Flaeche.Left + (k + 0.5F) * Kategorie - g.MeasureString(t, Schrift).Width / 2, Flaeche.Bottom + 4)
            Next

            ' Säulen nebeneinander je Kategorie, Linien über den Kategoriemitten
            Dim Saeulen As List(Of Series) = Alle.FindAll(Function(s) s.ChartType = SeriesChartType.Column)
            For i As Integer = 0 To Alle.Count - 1
                Dim s As Series = Alle(i)
                Dim Punkte As New List(Of System.Drawing.PointF)
                Using b As New System.Drawing.SolidBrush(Farbe(i)), p As New System.Drawing.Pen(Farbe(i), 2)
                    For k As Integer = 0 To s.Points.YWerte.Count - 1
                        Dim y As Double = s.Points.YWerte(k)
                        Dim x As Single = Flaeche.Left + (k + 0.5F) * Kategorie
                        If s.ChartType = SeriesChartType.Column Then
                            Dim Breite As Single = Kategorie * 0.8F / Saeulen.Count
                            x = Flaeche.Left + k * Kategorie + Kategorie * 0.1F + Saeulen.IndexOf(s) * Breite
                            Dim Oben As Single = Math.Min(YPixel(y), YPixel(0))
                            g.FillRectangle(b, x, Oben, Math.Max(Breite - 1, 1), Math.Abs(YPixel(y) - YPixel(0)))
                            x += Breite / 2
                        End If
                        Punkte.Add(New System.Drawing.PointF(x, YPixel(y)))
                        If s.IsValueShownAsLabel Then
                            Dim t As String = y.ToString
                            g.DrawString(t, Schrift, System.Drawing.Brushes.Black, x - g.MeasureString(t, Schrift).Width / 2, YPixel(y) - Schrift.Height - 1)
                        End If
                    Next
                    If s.ChartType = SeriesChartType.Line AndAlso Punkte.Count > 1 Then g.DrawLines(p, Punkte.ToArray)
                End Using
            Next
        End Sub

        Private Function LegendenText(s As Series) As String
            If s.LegendText <> "" Then Return s.LegendText
            Return s.Name
        End Function
    End Class

End Namespace
