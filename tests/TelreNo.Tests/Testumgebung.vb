' Gemeinsamer Start aller Tests: das Programm läuft einmal über seinen eigenen Start (Sub main)
' auf einem frischen Datenordner; das Hauptfenster wird geschlossen, sobald es sichtbar ist.
<Assembly: Apartment(ApartmentState.STA)>

<SetUpFixture>
Public Class Testumgebung

    Public Shared Datenordner As String
    Public Shared HauptformWarSichtbar As Boolean
    Public Shared StartseiteWarSichtbar As Boolean
    Public Shared Startfehler As Exception
    ' Meldungsfenster (MessageBox) werden vom Dialogwächter mit dieser Antwort geschlossen und ihr Titel gemerkt.
    Public Shared Antwort As DialogResult = DialogResult.Yes
    Public Shared Meldungen As New List(Of String)

    <OneTimeSetUp>
    Public Sub ProgrammStarten()
        Datenordner = Path.Combine(Path.GetTempPath(), "TelreNoTest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Datenordner)
        Global.TelreNo.My.MySettings.Default.TelreNoDatenordner = Datenordner
        Global.TelreNo.My.MySettings.Default.UserAnmeldungErforderlich = False

        Dim StartThread As New Thread(AddressOf StarteMain)
        StartThread.SetApartmentState(ApartmentState.STA)
        StartThread.Start()
        If Not StartThread.Join(TimeSpan.FromMinutes(3)) Then Startfehler = New TimeoutException("Der Start hat das Hauptfenster nicht erreicht")
    End Sub

    ''' <summary>
    ''' Schließt auf dem aufrufenden Thread jedes Meldungsfenster, sobald dessen Nachrichtenschleife läuft.
    ''' </summary>
    Public Shared Sub StarteDialogWaechter()
        Dim Waechter As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler Waechter.Tick, Sub()
                                      For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If Fenster.Modal AndAlso Fenster.GetType().Name = "MessageBoxForm" Then
                                              Meldungen.Add(Fenster.Text)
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
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Steuerelement, {EventArgs.Empty})
    End Sub

    Private Sub StarteMain()
        StarteDialogWaechter()
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler Uhr.Tick, Sub()
                                 Dim Haupt = Global.TelreNo.My.MyProject.Forms.frm_Hauptform
                                 If Haupt.Visible Then
                                     Uhr.Stop()
                                     HauptformWarSichtbar = True
                                     StartseiteWarSichtbar = Haupt.Panel1.Visible And Haupt.Panel3.Visible And Not Haupt.Panel_Auftrag.Visible
                                     Haupt.Close()
                                 End If
                             End Sub
        Uhr.Start()
        Try
            mdl_hauptmodul.main()
        Catch ex As Exception
            Startfehler = ex
        End Try
    End Sub

    <OneTimeTearDown>
    Public Sub Aufraeumen()
        Global.TelreNo.My.MySettings.Default.Reset()
    End Sub
End Class
