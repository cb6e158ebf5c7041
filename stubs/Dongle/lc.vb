' lc: Stand-in fuer die Schnittstelle des USB-Lizenzmoduls (lc.dll).
' Hier ist kein Lizenzmodul angesteckt: jeder Aufruf liefert den Fehlercode LC_KEIN_MODUL,
' die Lizenzpruefung (PruefeDongle) bleibt damit in Kraft und das Programm laeuft im Demomodus.
Public NotInheritable Class lc

    ' Fehlercode "kein Modul gefunden" (jeder Wert <> 0 gilt beim Aufrufer als Fehler)
    Private Const LC_KEIN_MODUL As Integer = 1

    Public Structure LC_hardware_info
        Public serialNumber As Byte()
    End Structure

    Public Shared Function LC_open(ByVal moduleNumber As Integer, ByVal index As Integer, ByRef handle As Integer) As Integer
        Return LC_KEIN_MODUL
    End Function

    Public Shared Function LC_close(ByVal handle As Integer) As Integer
        Return LC_KEIN_MODUL
    End Function

    Public Shared Function LC_get_hardware_info(ByVal handle As Integer, ByRef info As LC_hardware_info) As Integer
        Return LC_KEIN_MODUL
    End Function

    Public Shared Function LC_passwd(ByVal handle As Integer, ByVal typ As Integer, ByVal passwort As String) As Integer
        Return LC_KEIN_MODUL
    End Function

    Public Shared Function LC_read(ByVal handle As Integer, ByVal block As Integer, ByRef daten As Byte) As Integer
        Return LC_KEIN_MODUL
    End Function

    Public Shared Function LC_write(ByVal handle As Integer, ByVal block As Integer, ByRef daten As Byte) As Integer
        Return LC_KEIN_MODUL
    End Function

End Class
