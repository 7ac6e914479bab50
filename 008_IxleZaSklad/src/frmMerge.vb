Public Class frmMerge
#Region "Deklarace"

#End Region

    ''' <summary>
    ''' Only the first picker gets IDSkupina; the second stays at -1.
    ''' </summary>
    Sub New(ByVal IDSkupina As Integer)
        ' This call is required by the Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Polozka_Produkt1.IDSkupina = IDSkupina
    End Sub

    Private Sub Nacist()
    End Sub

    Private Sub Merge()
        Dim MyIcol As Collection
        MyIcol = New Collection
    End Sub
End Class
