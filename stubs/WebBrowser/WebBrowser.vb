' WebBrowser: Stand-in für das Browser-Steuerelement, dem unter Mono die Browser-Engine fehlt
' (dort wirft Navigate eine NullReferenceException). Ohne Engine lädt keine Seite:
' Navigate merkt sich nur die Adresse, Document bleibt Nothing und DocumentCompleted kommt nie.
Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits Control

        Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler

        Public Property Url As Uri
        Public Property ScrollBarsEnabled As Boolean = True
        Public Property ScriptErrorsSuppressed As Boolean

        Public ReadOnly Property Document As HtmlDocument
            Get
                Return Nothing
            End Get
        End Property

        Public Sub Navigate(Adresse As String)
            Dim Ziel As Uri = Nothing
            If Uri.TryCreate(Adresse, UriKind.Absolute, Ziel) Then Url = Ziel
        End Sub

        Public Sub [Stop]()
        End Sub
    End Class

End Namespace
