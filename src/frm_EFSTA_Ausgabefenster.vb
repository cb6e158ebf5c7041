''' <summary>
''' Class with no members, so it adds no behaviour of its own.
''' </summary>
Public Class frm_EFSTA_Ausgabefenster

End Class
