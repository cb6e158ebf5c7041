Module MDL_APILizenzdaten

    ' Hardwarekennung, gesetzt von UebermittleLizenzdaten
    Public GlobalHDDSN As String

    ''' <summary>
    ''' Sends serial number, dongle number and the hardware code (GlobalHDDSN) to the licence
    ''' server over Frm_WebbrowserFormular, like UebermittleLizenzdaten. The answer is not read;
    ''' nothing here changes the licence state.
    ''' </summary>
    Public Sub UebermittleAPILizenzdaten()
        If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable Then
            Try
                Dim RegistUrl As String = "https://www.torlevia.example/asp/onlinesystem.asp"
                Dim Seriennummer As String = Programmseriennummer.Seriennummer
                If Seriennummer = "öffentliche BETA" Or Seriennummer = "" Or Seriennummer = "Kostenlose Vollversion" Or Seriennummer = "11111-11111111-11" Then Seriennummer = "ERP2DEMO"
                RegistUrl = RegistUrl & "?api=1&sn=" & Seriennummer & "&fc=" & Programmseriennummer.DongleSeriennummerAusHardware.ToString & "&hdsn=" & GlobalHDDSN & "&idstring=V: " & VariableProduktVersion & " (Noch " & Programmseriennummer.AnzahlVerbleibenderTage.ToString & " Tage / Erstaktivierung: " & Programmseriennummer.Erstaktivierung.ToString("dd.MM.yyyy") & ")"
                GlobalRegistUrl = RegistUrl
                Frm_WebbrowserFormular.Left = 0
                Frm_WebbrowserFormular.Top = 0
                Frm_WebbrowserFormular.Height = 0
                Frm_WebbrowserFormular.Width = 0
                Frm_WebbrowserFormular.ShowDialog()
            Catch ex As Exception
                ' Offline-Zähler führt bereits UebermittleLizenzdaten
            End Try
        End If
    End Sub

End Module
