''' <summary>
''' Prilohy karty (obrazky) podle AttachDocID a AttachDocType, jako FilesView; Border kresli
''' ramecek, ViewControlButtons jen drzi nastaveni navrhare.
''' </summary>
Public Class ImageView
    Inherits FilesView

    Public Property Border As Boolean
        Get
            Return BorderStyle <> BorderStyle.None
        End Get
        Set(value As Boolean)
            BorderStyle = If(value, BorderStyle.FixedSingle, BorderStyle.None)
        End Set
    End Property

    Public Property ViewControlButtons As Boolean = True
End Class
