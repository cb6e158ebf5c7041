' Gemeinsamer Start aller Tests: das Programm läuft einmal über seinen eigenen Start (Sub main)
' auf einem frischen Datenordner; das Hauptfenster wird geschlossen, sobald es sichtbar ist.
<Assembly: Apartment(ApartmentState.STA)>

<SetUpFixture>
Public Class Testumgebung

    Public Shared Datenordner As String
    ''' <summary>
    ''' HauptformWarSichtbar and StartseiteWarSichtbar are set by the timer in StarteMain on the
    ''' start thread. Startfehler holds either an exception thrown by main() or the TimeoutException
    ''' from ProgrammStarten.
    ''' </summary>
    Public Shared HauptformWarSichtbar As Boolean
    Public Shared StartseiteWarSichtbar As Boolean
    Public Shared Startfehler As Exception
    ' Meldungsfenster (MessageBox) werden vom Dialogwächter mit dieser Antwort geschlossen und ihr Titel gemerkt.
    Public Shared Antwort As DialogResult = DialogResult.Yes
    ''' <summary>
    ''' Holds the titles of every message box the guardian closed, in order. HauptfensterTests
    ''' clears it before each test, so a test compares only what its own actions raised.
    ''' </summary>
    Public Shared Meldungen As New List(Of String)

    <OneTimeSetUp>
    Public Sub ProgrammStarten()
        Datenordner = Path.Combine(Path.GetTempPath(), "TelreNoTest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Datenordner)
        ' Both settings are changed before main() runs on the start thread, so the start reads the
        ' fresh folder with the login requirement switched off.
        Global.TelreNo.My.MySettings.Default.TelreNoDatenordner = Datenordner
        Global.TelreNo.My.MySettings.Default.UserAnmeldungErforderlich = False

        ' Windows Forms needs a single-threaded apartment, and SetApartmentState must be called
        ' before Start.
        Dim StartThread As New Thread(AddressOf StarteMain)
        StartThread.SetApartmentState(ApartmentState.STA)
        StartThread.Start()
        ' Join returns False when main() has not ended after three minutes. The timeout is then
        ' stored as the start error and the thread is left running.
        If Not StartThread.Join(TimeSpan.FromMinutes(3)) Then Startfehler = New TimeoutException("Der Start hat das Hauptfenster nicht erreicht")
    End Sub

    ''' <summary>
    ''' Schließt auf dem aufrufenden Thread jedes Meldungsfenster, sobald dessen Nachrichtenschleife läuft.
    ''' </summary>
    Public Shared Sub StarteDialogWaechter()
        ' A Windows Forms timer ticks only on the thread that created it, and only while that
        ' thread pumps messages. The modal loop of a shown MessageBox pumps them, which gives the
        ' guardian its chance to close it.
        Dim Waechter As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler Waechter.Tick, Sub()
                                      ' OpenForms is copied to a list first because closing a form
                                      ' changes the collection while it is being enumerated.
                                      For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          ' Only modal forms whose runtime type is named
                                          ' MessageBoxForm are touched, so the program's own modal
                                          ' dialogs stay open.
                                          If Fenster.Modal AndAlso Fenster.GetType().Name = "MessageBoxForm" Then
                                              Meldungen.Add(Fenster.Text)
                                              ' Looks first for a button whose caption equals the
                                              ' answer's name, e.g. "Yes" for DialogResult.Yes,
                                              ' and then for a button whose DialogResult is the
                                              ' answer. If neither exists, the box is just closed.
                                              Dim Knopf = If(Fenster.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = Antwort.ToString), Fenster.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = Antwort))
                                              If Knopf Is Nothing Then Fenster.Close() Else Knopf.PerformClick()
                                          End If
                                      Next
                                  End Sub
        Waechter.Start()
    End Sub

    ''' <summary>
    ''' Löst das Click-Ereignis eines Steuerelements aus, wie ein Mausklick es täte.
    ''' </summary>
    Public Shared Sub Klicke(Steuerelement As Control)
        Aufruf(Steuerelement, "OnClick", EventArgs.Empty)
    End Sub

    Public Shared Sub DoppelKlicke(Steuerelement As Control)
        Aufruf(Steuerelement, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Public Shared Sub TasteLos(Feld As Control, Taste As Keys)
        Aufruf(Feld, "OnKeyUp", New KeyEventArgs(Taste))
    End Sub

    ''' <summary>
    ''' Ruft eine geschützte On...-Methode des Steuerelements auf, wie eine Eingabe es täte.
    ''' </summary>
    Public Shared Sub Aufruf(Ziel As Control, Methode As String, Argument As EventArgs)
        ' Methode must name a protected instance method declared on Control, such as OnClick or
        ' OnKeyUp. Reflection still dispatches to the concrete control's override, so a Button's
        ' own OnClick runs.
        GetType(Control).GetMethod(Methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ziel, {Argument})
    End Sub

    ''' <summary>
    ''' Das Hauptfenster des Programms, gezeigt.
    ''' </summary>
    Public Shared Function Hauptfenster() As frm_Hauptform
        ' Returns the My.Forms default instance and shows it only if it is hidden, so repeated
        ' calls do not show it twice.
        Dim F = Global.TelreNo.My.MyProject.Forms.frm_Hauptform
        If Not F.Visible Then F.Show()
        Return F
    End Function

    Friend Shared ReadOnly Property Einstellungen As Global.TelreNo.My.MySettings
        Get
            Return Global.TelreNo.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Eine Kennung, die kein anderer Test und kein anderer Lauf benutzt.
    ''' </summary>
    Public Shared Function NeueKennung(Praefix As String) As String
        ' The prefix is followed by the first 10 of the GUID's 32 hex digits, e.g. "WVL-" gives a
        ' 14-character key.
        Return Praefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    Public Shared Sub SpeichereKunden(Nummer As String, Optional Firma As String = "", Optional Lieferant As Integer = 0, Optional Freifeld1 As String = "", Optional Nachname As String = "")
        ' ReDim creates slots 0 and 1 with default values, so any field not set here stays empty.
        ' Only slot 1 is filled before the save is called with the same number.
        ReDim AktuellerKunde(1)
        AktuellerKunde(1).Kundennummer = Nummer
        AktuellerKunde(1).Firma = Firma
        AktuellerKunde(1).Nachname = Nachname
        AktuellerKunde(1).IstLieferant = Lieferant
        AktuellerKunde(1).Freifeld1 = Freifeld1
        SpeichereAktuellenKunden(Nummer)
    End Sub

    ''' <summary>
    ''' Speichert einen neuen Auftrag mit seinen Positionen (ab Position 1), wie der Auftragseditor es tut.
    ''' </summary>
    Friend Shared Sub SpeichereAuftrag(Auftrag As AuftragsStructure, ParamArray Positionen As AuftragPosStructure())
        ReDim AktuellerAuftrag(1)
        ' The positions array is recreated at its display size. CopyTo puts Positionen(0) at index
        ' 1 and leaves index 0 empty; it throws when more than MaxAuftragsPosAnzeige positions are
        ' passed.
        ReDim AuftragsPositionen(MaxAuftragsPosAnzeige)
        AktuellerAuftrag(1) = Auftrag
        Positionen.CopyTo(AuftragsPositionen, 1)
        AuftragIstNeu = True
        SpeichereAuftragUndPositionen(Auftrag.Auftragsnummer)
    End Sub

    ''' <summary>
    ''' The guardian and the polling timer are created on the start thread before main(), because
    ''' their ticks are dispatched only by message loops that main() runs on this thread.
    ''' </summary>
    Private Sub StarteMain()
        StarteDialogWaechter()
        ' Every 300 ms it checks whether the main window is visible. Once it is, the timer stops
        ' so the check happens once, the start-page state is recorded and the window is closed.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler Uhr.Tick, Sub()
                                 Dim Haupt = Global.TelreNo.My.MyProject.Forms.frm_Hauptform
                                 If Haupt.Visible Then
                                     Uhr.Stop()
                                     HauptformWarSichtbar = True
                                     ' Startseite ohne Auftragsliste, das Startfenster geschlossen
                                     StartseiteWarSichtbar = Haupt.Panel1.Visible And Haupt.Panel3.Visible And Not Haupt.Panel_Auftrag.Visible And Not Application.OpenForms.OfType(Of frm_startfenster).Any()
                                     Haupt.Close()
                                 End If
                             End Sub
        Uhr.Start()
        ' An exception from main() is kept in Startfehler instead of escaping the thread, where
        ' the fixture's setup could not catch it.
        Try
            mdl_hauptmodul.main()
        Catch ex As Exception
            Startfehler = ex
        End Try
    End Sub

    <OneTimeTearDown>
    Public Sub Aufraeumen()
        ' Restores the settings' default values, so the temporary folder and the disabled login do
        ' not stay in the user settings.
        Global.TelreNo.My.MySettings.Default.Reset()
    End Sub
End Class

' Grundlage der Fixtures am Hauptfenster: F ist das gezeigte Hauptfenster; vor jedem Test antwortet
' der Dialogwächter wieder mit Ja, und die gemerkten Meldungen sind leer.
Public MustInherit Class HauptfensterTests

    ''' <summary>
    ''' Set once per fixture in HauptfensterZeigen and shared by all tests of the derived class.
    ''' </summary>
    Protected F As frm_Hauptform

    <OneTimeSetUp>
    Public Sub HauptfensterZeigen()
        ' Starts a second guardian on the thread running this setup, since the one from StarteMain
        ' ticks only on the start thread.
        Testumgebung.StarteDialogWaechter()
        F = Testumgebung.Hauptfenster()
    End Sub

    <SetUp>
    Public Sub JedesMal()
        ' A test may set Antwort to another result, e.g. No, so it is reset to Yes before each
        ' test.
        Testumgebung.Antwort = DialogResult.Yes
        Testumgebung.Meldungen.Clear()
    End Sub
End Class

' Kleinste SMTP-Gegenstelle auf 127.0.0.1: nimmt eine Mail an und liefert ihre Kopfzeilen und ihren Text.
Public Class SmtpGegenstelle

    Public ReadOnly Port As Integer
    Public ReadOnly Empfang As System.Threading.Tasks.Task(Of String)

    Public Sub New()
        ' Port 0 lets the system pick a free loopback port. The chosen port can be read from
        ' LocalEndpoint only after Start.
        Dim Lauscher As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        Lauscher.Start()
        Port = CType(Lauscher.LocalEndpoint, System.Net.IPEndPoint).Port
        ' The task serves exactly one connection. It greets with 220, answers every command with
        ' 250, and on QUIT or a closed connection sends 221 and stops listening. Its result holds
        ' only the lines received after DATA.
        Empfang = System.Threading.Tasks.Task.Run(Function()
                                                      Dim Daten As New System.Text.StringBuilder
                                                      Using Verbindung = Lauscher.AcceptTcpClient(), Strom = Verbindung.GetStream(), Leser As New StreamReader(Strom), Schreiber As New StreamWriter(Strom) With {.NewLine = vbCrLf, .AutoFlush = True}
                                                          Schreiber.WriteLine("220 localhost")
                                                          Do
                                                              Dim Zeile As String = Leser.ReadLine()
                                                              If Zeile Is Nothing OrElse Zeile.ToUpper.StartsWith("QUIT") Then Exit Do
                                                              ' After DATA, the lines up to a lone "." are
                                                              ' collected as headers and body. Several DATA blocks
                                                              ' would be appended one after another.
                                                              If Zeile.ToUpper.StartsWith("DATA") Then
                                                                  Schreiber.WriteLine("354 weiter")
                                                                  Zeile = Leser.ReadLine()
                                                                  Do While Zeile IsNot Nothing AndAlso Zeile <> "."
                                                                      Daten.AppendLine(Zeile)
                                                                      Zeile = Leser.ReadLine()
                                                                  Loop
                                                              End If
                                                              ' This 250 answers both an ordinary command and the
                                                              ' end of a data block.
                                                              Schreiber.WriteLine("250 OK")
                                                          Loop
                                                          Schreiber.WriteLine("221 Ende")
                                                      End Using
                                                      Lauscher.Stop()
                                                      Return Daten.ToString()
                                                  End Function)
    End Sub
End Class
