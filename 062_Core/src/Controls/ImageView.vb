''' <summary>
''' Obrazky (prilohy) prilozene k zaznamu: seznam souboru FilesView s volbou ramecku a
''' ovladacich tlacitek.
''' </summary>
Public Class ImageView
    Inherits FilesView

    Public Property Border As Boolean
        Get
            Return Me.BorderStyle <> BorderStyle.None
        End Get
        Set(ByVal value As Boolean)
            Me.BorderStyle = If(value, BorderStyle.FixedSingle, BorderStyle.None)
        End Set
    End Property

    Public Property ViewControlButtons As Boolean = True

End Class
