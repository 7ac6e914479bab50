' Connects the inventory interface to its forms. Both Add overloads show a proposal dialog, and on
' OK they open the new inventory and return its ID. On cancel they return -1. Open shows the form
' for an existing inventory ID.
Imports Core.NETCore.InventuraSkladu
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty.Enums

Public Class PCLInventura
    Implements IxlezaInterface_Inventura

#Region "Members"

#End Region

#Region "Properties"

    ''' <summary>
    ''' Each read builds a fresh instance, which is harmless because the class holds no fields.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCLInventura
        Get
            Return New PCLInventura()
        End Get
    End Property

#End Region

#Region "Methods"

    Public Function Add() As Integer Implements IxlezaInterface_Inventura.Add
        ' The ID is drawn before the dialog is shown and is handed to it, but it is returned only
        ' when the user confirms.
        Dim _id As Integer = NewID("INVENTURA")
        Dim oUI As New Inventura_Navrh(_id)
        If oUI.ShowDialog = Windows.Forms.DialogResult.OK Then
            Global.Core.NETCore.InventuraSkladu.Inventura.GetNew.Open(_id)
            Return _id
        End If
        Return -1
    End Function

    Public Function Add(ByVal Uroven As UrovenSkladu, ByVal IDSkupina As Integer) As Integer Implements IxlezaInterface_Inventura.Add
        Dim oUI As New Inventura_Navrh(Uroven, IDSkupina)
        If oUI.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' In this overload the ID is read from the dialog after OK, not drawn beforehand.
            Global.Core.NETCore.InventuraSkladu.Inventura.GetNew.Open(oUI.iID)

            Return oUI.iID
        End If
        Return -1
    End Function

    Public Sub Open(ByVal ID As Integer) Implements IxlezaInterface_Inventura.Open
        Dim oUI As New Inventura(ID, False)
        FormManager.Show(oUI, Nothing)
    End Sub

#End Region

End Class
