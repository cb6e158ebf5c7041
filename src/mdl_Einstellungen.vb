''' <summary>
''' Saves every My.Settings value to text files in a data folder and loads them back. ExportSettings
''' writes the same lines of the form type;name;value twice: once to a file named after the current
''' machine, and once to a shared file that every client overwrites. ImportSettings reads the
''' machine file if it exists, otherwise the shared file, and otherwise leaves the settings
''' untouched. It assigns each line by its type name and then saves the settings.
''' </summary>
Public Module mdl_Einstellungen
    Public Sub ExportSettings(Optional Datenordner As String = "")
        If Datenordner = "" Then Datenordner = My.Application.Info.DirectoryPath

        ' New StreamWriter(path) overwrites an existing file, so each export replaces this
        ' machine's earlier file.
        Dim dateiGlobaleParameter As String = System.IO.Path.Combine(Datenordner, "erp2client_" & System.Environment.MachineName & ".config")

        Dim strSpltr As String = ";"

        Using sw As New IO.StreamWriter(dateiGlobaleParameter)
            For Each setting As Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                ' Colors are written as their signed ARGB integer, which ImportSettings turns back
                ' with Color.FromArgb; opaque red gives -65536.
                If setting.Property.PropertyType.ToString = "System.Drawing.Color" Then
                    sw.WriteLine(setting.Property.PropertyType.ToString & strSpltr & setting.Name & strSpltr & CType(setting.PropertyValue, System.Drawing.Color).ToArgb.ToString)
                Else
                    ' Every line has the form type;name;value. Import splits only at the first two
                    ' ';', so a value containing ';' is restored whole.
                    sw.WriteLine(setting.Property.PropertyType.ToString & strSpltr & setting.Name & strSpltr & setting.SerializedValue.ToString)
                End If
            Next
        End Using


        'Im selben Ordner hinterlässt jeder Client seine Einstellungen, damit alle vorhandenen Clients beim Updaten synchronisiert werden können
        dateiGlobaleParameter = System.IO.Path.Combine(Datenordner, "erp2client.config")

        strSpltr = ";"

        ' Identical content goes to the shared file, so whichever client exports last decides what
        ' a machine without its own file imports.
        Using sw As New IO.StreamWriter(dateiGlobaleParameter)
            For Each setting As Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                If setting.Property.PropertyType.ToString = "System.Drawing.Color" Then
                    sw.WriteLine(setting.Property.PropertyType.ToString & strSpltr & setting.Name & strSpltr & CType(setting.PropertyValue, System.Drawing.Color).ToArgb.ToString)
                Else
                    sw.WriteLine(setting.Property.PropertyType.ToString & strSpltr & setting.Name & strSpltr & setting.SerializedValue.ToString)
                End If
            Next
        End Using


    End Sub

    Public Sub ImportSettings(Optional Datenordner As String = "")
        If Datenordner = "" Then Datenordner = My.Application.Info.DirectoryPath

        'zuerst prüfen ob Datei mit dem Maschinennamen vorhanden ist. Dann Datei ohne Maschinennamen verwenden. Erst wenn beide nciht vorhanden sind wird standardwert aus MySettings verwendet.
        Dim dateiGlobaleParameter As String = System.IO.Path.Combine(Datenordner, "erp2client_" & System.Environment.MachineName & ".config")
        ' If neither file exists the sub returns before Save, so the current settings stay as they
        ' are.
        If Not System.IO.File.Exists(dateiGlobaleParameter) Then
            dateiGlobaleParameter = System.IO.Path.Combine(Datenordner, "erp2client.config")
            If Not System.IO.File.Exists(dateiGlobaleParameter) Then
                Exit Sub
            End If
        End If

        Dim strSpltr As String = ";"

        Try
            Using sr As New IO.StreamReader(dateiGlobaleParameter)
                Do Until sr.Peek <= 0
                    Dim zeile As String = sr.ReadLine
                    ' An empty line gives one empty part and matches no Case. A line with a type
                    ' but fewer than two separators throws on the missing index and lands in the
                    ' Catch.
                    Dim zeilenteile() As String = zeile.Split(New Char() {CChar(strSpltr)}, 3)
                    ' Types other than these five are skipped, so those settings keep their
                    ' current values.
                    Select Case zeilenteile(0)
                        Case "System.Boolean"
                            My.Settings.Item(zeilenteile(1)) = CBool(zeilenteile(2))
                        Case "System.String"
                            My.Settings.Item(zeilenteile(1)) = zeilenteile(2)
                        Case "System.Int32"
                            My.Settings.Item(zeilenteile(1)) = CInt(zeilenteile(2))
                        Case "System.Double"
                            My.Settings.Item(zeilenteile(1)) = CDbl(zeilenteile(2))
                        Case "System.Drawing.Color"
                            My.Settings.Item(zeilenteile(1)) = System.Drawing.Color.FromArgb(CInt(zeilenteile(2)))
                    End Select
                Loop
            End Using
            ' Save runs only after the whole file has been read. After an exception, values
            ' assigned so far stay in memory but are not saved.
            My.Settings.Save()
        Catch
            MessageBox.Show("Fehler beim Importieren der Clienteinstellungen!", "Dateifehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Module
