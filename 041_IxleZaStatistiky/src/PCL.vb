''' <summary>
''' Overrides the base UI hooks to build and show statistics forms for a supplier or a stock item
''' from the IDs passed in.
''' </summary>
Public Class PCL
    Inherits Core.NETCore.BI.IUI

    Public Overrides Sub ShowUISupplierInfo(ByVal ID As Integer, ByVal Window As Boolean)
        Dim newForm As New frmSupplierStat(ID)
        ' When Window is true the form opens on its own through the form manager; otherwise it is
        ' added to the main form.
        If Window Then
            Core.NETCore.UserInterface.FormManager.Show(newForm, Nothing)
        Else
            Core.NETCore.UserInterface.MainForm.GetNew.AddForm(newForm)
        End If
    End Sub

    Public Overrides Sub ShowUIStockItemInfo(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal IDDodavatel As Integer, ByVal ViewOtherSuppliers As Boolean)
        Dim newForm As New frmStockItem(IDSkupina, IDSklad, IDDodavatel, ViewOtherSuppliers)
        ' Stock item forms have no such choice and always open through the form manager.
        Core.NETCore.UserInterface.FormManager.Show(newForm, Nothing)
    End Sub

End Class
