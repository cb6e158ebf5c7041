''' <summary>
''' Declares a form class whose shown body adds no members or logic.
''' </summary>
Public Class frm_startfenster

End Class
