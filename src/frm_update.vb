Imports System.Net

Public Class frm_update

    Public Event DownloadProgressChanged As DownloadProgressChangedEventHandler

    ''' <summary>
    ''' Set on first activation so later activations of the form do not start a second download; the
    ''' Load handler clears it again.
    ''' </summary>
    Private SchonDagewesen As Boolean = False

    Private Sub frm_update_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If SchonDagewesen = True Then Exit Sub
        SchonDagewesen = True

        Warte(1 / 10)

        ' The same temp path is rebuilt in the completion handler, so both must stay identical.
        Dim zielpfad As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "_ERP2Setup.exe")
        Dim client As New WebClient
        AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted
        client.DownloadFileAsync(New Uri("https://www.erp-update.example/download/TelreNo Business-Software Setup.exe"), zielpfad)

    End Sub

    Private Sub frm_update_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SchonDagewesen = False
    End Sub

    Private Sub client_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim dVon As Double = Double.Parse(e.BytesReceived.ToString)
        Dim dBis As Double = Double.Parse(e.TotalBytesToReceive.ToString)
        ' When the server reports no total length, this check avoids dividing by zero or a
        ' negative size.
        If dBis <= 0 Then Exit Sub
        ' For example, 512 of 2048 bytes gives 25, which is truncated to fit the progress bar's
        ' integer value.
        Dim dProzent As Double = dVon / dBis * 100
        ProgressBar1.Value = Int32.Parse(Math.Truncate(dProzent).ToString)
    End Sub

    Private Sub client_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

        Dim zielpfad As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "_ERP2Setup.exe")

        Dim p As New Process
        With p.StartInfo
            .FileName = zielpfad
            .CreateNoWindow = False
            .Arguments = "/quiet"
            .RedirectStandardInput = False
            .RedirectStandardOutput = False
            .RedirectStandardError = False
            .UseShellExecute = True
            ' With shell execute on, the "runas" verb asks Windows to start the installer
            ' elevated.
            .Verb = "runas"
        End With
        OeffneLink(p.StartInfo)

        ' Settings are saved here because End stops the process straight afterwards.
        My.Settings.Save()
        End

    End Sub

End Class
