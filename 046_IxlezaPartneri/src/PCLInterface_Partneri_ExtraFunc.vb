' Holds the remaining partner-module entry points: picking a branch of a head office, opening a
' contact person's card, opening a supplier's EDI settings, and editing or creating supplier cross
' codes. Each method opens a modal dialog, turns its result into an ID, -1 or a Boolean, and
' disposes the form afterwards.
Imports Core
Imports Ixleza.Controls
Imports Core.Enums
Imports Core.NETCore.Partneri
Imports Core.NETCore
Imports System.Data.SqlClient

Partial Public Class PCLInterface_Partneri
    Inherits IxlezaInterface_Partner


#Region " RUZNE FUNKCE "

#Region " PROVOZOVNY "

    ''' <summary>
    ''' Funkce pro upresneni provozovny partnera
    ''' </summary>
    ''' <param name="IDSidlo">ID sidla partnera</param>
    ''' <returns>ID vybrane provozovny nebo -1</returns>
    Public Overrides Function AK_Upresnit_Provozovnu(ByVal IDSidlo As Integer) As Integer
        ' The head office's branches are loaded into the picker before it is shown. Val turns an
        ' empty or non-numeric Tag into 0 instead of throwing.
        Using oform As New Get_Provozovna
            oform.Nacist(IDSidlo)
            If oform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return CInt(Val(oform.Tag))
            End If
            Return -1
        End Using
    End Function

#End Region 'Provozovny

#Region "OSOBY"

    ''' <summary>
    ''' Funkce pro otevreni karty osoby
    ''' </summary>
    ''' <param name="ID">id osoby</param>
    ''' <returns>true pri zmene osoby ,jinak false</returns>
    Public Overrides Function OpenPerson(ByVal ID As Integer) As Boolean
        ' The person's partner ID is looked up first because the card needs both IDs; Using
        ' disposes the card on either return.
        Using karta As New frmKartaOsoby(ID, Osoby.IDPartnera(ID), False)
            If karta.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function

#End Region 'Osoby

#Region " EDI "

    ''' <summary>
    ''' funkce pro otevreni formulari nastaveni edi 
    ''' </summary>
    ''' <param name="IDSupplier">id dodavatele </param>
    Public Overrides Sub ShowSetting_EDI(ByVal IDSupplier As Integer)
        ' Without the EDI right, the dialog is not shown.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(201199) Then Exit Sub

        Dim soubor As New frmEDIConfig(IDSupplier)
        soubor.ShowDialog()
        soubor.Dispose()
    End Sub

#End Region 'EDI

#End Region 'Ruzne Funkce

#Region "SPECIAL"

#Region " Suppliers cross codes "

    Public Overrides Function SupplierEditCode(ByVal IDMinicross As Integer) As Boolean
        Dim Item As Add_Minicross_Polozka = Nothing
        Try
            ' The supplier is taken from the stored cross-code item. If that lookup or the dialog
            ' throws, the error is reported and the function returns its default value, False.
            Item = New Add_Minicross_Polozka(IDMinicross, Prevodniky.Minicross.GetItem(IDMinicross).IDDodavatel, False)
            If Item.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            If Item IsNot Nothing Then
                Item.Dispose()
            End If
        End Try
    End Function

    Public Overrides Function SupplierAddCode(ByVal IDSupplier As Integer, _
                                              ByVal SupplierCode As String, _
                                              ByVal SupplierPrefix As String, _
                                              ByVal SupplierBrand As String, _
                                              ByVal SuppplierName As String) As Integer

        Dim Item As Add_Minicross_Polozka = Nothing
        Try
            ' A new ID in SYSTEM_Kontakty_Cross is reserved before the form opens and is returned
            ' only on OK. The passed code, prefix, brand and name prefill the form for the user to
            ' confirm or change.
            Dim NewID As Integer = NETCore.Database.NewID("SYSTEM_Kontakty_Cross")
            Item = New Add_Minicross_Polozka(NewID, IDSupplier, True)
            Item.TxtCiziKod.Text = SupplierCode
            Item.txtPrefix.Text = SupplierPrefix
            Item.txtZnacka.Text = SupplierBrand
            Item.TxtCiziNazev.Text = SuppplierName
            If Item.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return NewID
            Else
                Return -1
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            ' Item stays Nothing if the ID reservation or the constructor fails, which is why it
            ' is checked before Dispose.
            If Item IsNot Nothing Then Item.Dispose()
        End Try

    End Function

#End Region 'Suppliers cross code

#End Region 'special

End Class
