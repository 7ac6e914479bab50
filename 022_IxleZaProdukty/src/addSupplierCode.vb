Imports Ixleza.Controls

Public Class addSupplierCode
    ''' <summary>
    ''' Holds -1 only until the constructor stores the product ID.
    ''' </summary>
    Dim iIDProdukt As Integer = -1



    Public Sub New(ByVal IDProdukt As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDProdukt = IDProdukt

    End Sub

    Private Sub addSupplierCode_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Only the order number is required; prefix and brand may stay empty.
        If TxtCiziKod.TextLength = 0 Then
            UI.MsgboxTranslated("Není zadáno objednací číslo.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub
End Class
