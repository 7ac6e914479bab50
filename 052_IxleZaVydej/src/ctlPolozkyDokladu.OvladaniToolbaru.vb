' Keeps the toolbar of the document items control in step with the grid and the document.
' SetControls first enables or disables the row tools from the first selected grid row, then
' enables or disables the add tools from iReadOnly and Doklad.IsInvoiceBonus, then shows or hides
' tools by JeDobropis and JeZaloha, and finally shows MenaCizi for a foreign currency. The steps
' run in that order and later steps overwrite earlier ones for shared tools, so in read-only mode
' Delete and DetachItem end up disabled whatever the selection says. Nothing changes unless
' iLoaded is set and CoreInfo.State is SystemState.Selection, and any exception goes to
' ErrorHandler.HandleErr.
Imports System.Reflection
Imports Core.CoreProperties
Imports Core.NETCore.Doklady.Vydane
Imports Core.Enums
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

#Region "OVLÁDÁNÍ ToolBaru"

  ''' <summary>
  ''' Reads only current fields and grid state and keeps nothing between calls, so repeated calls
  ''' give the same toolbar for the same state.
  ''' </summary>
  Private Sub SetControls()

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''nastaví enable/disable pro tlačítka menu
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    If iLoaded = False Then Exit Sub  '  - tady se nic nenastavuje..
    ' Outside SystemState.Selection the toolbar is left exactly as it was, including states set by
    ' an earlier call.
    If (CoreInfo.State <> SystemState.Selection) Then Exit Sub

    ' An exception anywhere stops the remaining updates, so tools handled before it keep their new
    ' state and later ones keep their old state.
    Try
      ' The caption shows the live selection count, e.g. three selected rows give Označené položky
      ' (3); it is set before the zero check, so it also reads (0).
      UltraToolbarsManager1.Tools("SelectedItems").SharedProps.Caption = "Označené položky (" & Grd.Selected.Rows.Count & ")"

      ' With nothing selected, every row-dependent tool is disabled, including SelectedItems
      ' itself.
      If Grd.Selected.Rows.Count = 0 Then
        UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

        UltraToolbarsManager1.Tools("Vydejka").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Enabled = False

        UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Enabled = False

        UltraToolbarsManager1.Tools("DetachItem").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("SelectedItems").SharedProps.Enabled = False
      Else
        UltraToolbarsManager1.Tools("SelectedItems").SharedProps.Enabled = True
        ' Only the first selected row is checked, so with several rows selected the tools follow
        ' that row alone; a first row that is not a data row, such as a group-by row, disables the
        ' row tools below.
        If Grd.Selected.Rows(0).IsDataRow Then
          UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True

          UltraToolbarsManager1.Tools("DetachItem").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = True
          ' Tlačítko Vydejka
          If Val(Grd.Selected.Rows(0).Cells("ID_Prijemka").Value & "") > 0 Then
            ' Vydejka and Vyskladnit are exclusive: a positive ID_Prijemka enables Vydejka and
            ' disables Vyskladnit, otherwise the reverse. Appending an empty string lets Val read
            ' a null cell as 0, e.g. a value of 15 enables Vydejka while an empty cell enables
            ' Vyskladnit.
            UltraToolbarsManager1.Tools("Vydejka").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Enabled = False
          Else
            UltraToolbarsManager1.Tools("Vydejka").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Enabled = True
          End If
          ' Tlačítko SkladKarta
          If Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0 Then
            ' Same positive-ID test on ID_SkladKarta: 0 or an empty cell leaves SkladKarta
            ' disabled.
            UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
          Else
            UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
          End If
          ' Tlačítko Produktová karta
          If Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0 Then
            UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Enabled = True
          Else
            UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Enabled = False
          End If

          ' PuvodniDoklad follows ID_DokladPuvodni the same way; only values that Val reads as
          ' greater than zero count.
          If Val(Grd.Selected.Rows(0).Cells("ID_DokladPuvodni").Value & "") > 0 Then
            UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Enabled = True
          Else
            UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Enabled = False
          End If
        Else
          ' Non-data first row gives the same disabled set as an empty selection, except
          ' SelectedItems, which stays enabled because at least one row is selected.
          UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

          UltraToolbarsManager1.Tools("Vydejka").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Enabled = False

          UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Enabled = False

          UltraToolbarsManager1.Tools("DetachItem").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Enabled = False
        End If
      End If

      ' Read-only overrides the selection block above: Delete and DetachItem are disabled here
      ' even if a data row enabled them.
      If iReadOnly Then
        UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("AddZbozi").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("AddSluzba").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("Sleva").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("Text").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("AddZaloha").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("AddEditor").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("Ceny").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("ChainedItems").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("DetachItem").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("AddBonus").SharedProps.Enabled = False
      Else
        ' Doklad.IsInvoiceBonus is queried with IDDoklad on every call. For a bonus document only
        ' AddBonus can add items, and Delete and DetachItem are not touched here, so they keep the
        ' state from the selection block.
        If Doklad.IsInvoiceBonus(IDDoklad) Then
          UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("AddZbozi").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("AddSluzba").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Sleva").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Text").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("AddZaloha").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("AddEditor").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Ceny").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("ChainedItems").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("AddBonus").SharedProps.Enabled = True
        Else
          ' Regular editable document: all add tools are on and AddBonus is off, the reverse of
          ' the bonus case.
          UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("AddZbozi").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("AddSluzba").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Sleva").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Text").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("AddZaloha").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("AddEditor").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Ceny").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("ChainedItems").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("AddBonus").SharedProps.Enabled = False
        End If
      End If

      ' Visibility is set independently of the enabled state above, so a tool can be enabled yet
      ' hidden. With both JeDobropis and JeZaloha true no branch matches and visibility stays as
      ' previously set.
      If Not JeDobropis And Not JeZaloha Then
        ' NORMALNI FAKTURA
        UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("AddZbozi").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("AddSluzba").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("Vydejka").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("Sleva").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("Text").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("AddZaloha").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("DetachItem").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("AddEditor").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("CreateReturnDoc").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Visible = True
      ElseIf JeDobropis And Not JeZaloha Then
        ' DOBROPIS
        UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Visible = True
        ' This branch differs from the first only in hiding Sleva, DetachItem and CreateReturnDoc.
        UltraToolbarsManager1.Tools("AddZbozi").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("AddSluzba").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("Vydejka").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("Sleva").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("Text").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("AddZaloha").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("DetachItem").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("AddEditor").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("CreateReturnDoc").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Visible = True
      ElseIf Not JeDobropis And JeZaloha Then
        ' ZALOHOVKA
        UltraToolbarsManager1.Tools("Vyskladnit").SharedProps.Visible = False
        ' Among these tools only AddZaloha is shown here, and it is hidden in both other branches.
        UltraToolbarsManager1.Tools("AddZbozi").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("AddSluzba").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("Vydejka").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("Sleva").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("Text").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("AddZaloha").SharedProps.Visible = True
        UltraToolbarsManager1.Tools("DetachItem").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("AddEditor").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("CreateReturnDoc").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("PuvodniDoklad").SharedProps.Visible = False
        UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Visible = False
      End If

      ' NACTENI TLAČITKA PRO PŘEPNUTÍ NA PŮVODNI MENU
      If (IDMena <> IDMenaCizi) And (IDMenaCizi > 0) Then
        ' MenaCizi appears only when IDMenaCizi is positive and differs from IDMena, e.g. IDMena 1
        ' with IDMenaCizi 2 shows it, while IDMenaCizi 0 or equal to IDMena hides it.
        UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Visible = True
      Else
        UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Visible = False
      End If

    Catch ex As Exception
      ' Passes the exception together with this method's reflection info from
      ' MethodInfo.GetCurrentMethod, which is why System.Reflection is imported.
      ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
    End Try
  End Sub

#End Region

End Class
