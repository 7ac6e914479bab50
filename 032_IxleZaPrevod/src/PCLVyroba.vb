Imports Core.NETCore

''' <summary>
''' Třída rozhraní zajišťující propojení částí Ixleza ERP
''' </summary>
Public Class PCLVyroba
    Inherits Vyroba.IProductionOrder

#Region " Obecné "

    ''' <summary>
    ''' Dodanka vyrobit danou skupinu na daný sklad
    ''' </summary>
    ''' <param name="IDSkupina">Id Skupiny</param>
    ''' <param name="IDSklad">ID skladu</param>
    ''' <returns>Vrací true pokud se dodanka vyrobila a ulozila...jinak false</returns>
    Public Overrides Function Add(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Boolean
        Dim f As New FDVyrobit(IDSkupina, IDSklad)
        ' True only when the dialog closes with OK; any other way of closing returns False.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Otevře dodanku na editaci
    ''' </summary>
    ''' <returns>Vrací true pokud bylo uloženo...jinak false</returns>
    Public Overrides Function Edit(ByVal ID As Integer) As Boolean
        ' As with Add, only an OK result counts as saved.
        Dim f As New FDVyroba(ID)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then Return True Else Return False
    End Function

#End Region

End Class
