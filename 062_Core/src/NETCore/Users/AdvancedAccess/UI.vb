Namespace NETCore.Users.AdvancedAccess
''' <summary>
''' Sprava rozsirenych prav sestavy (AdvancedAccessManager).
''' </summary>
Public Class UI

    ''' <summary>
    ''' Otevre seznam prav uzivatelu k sestave GUID. Priznaky Prohlizeni, Tisk, Export a Sprava
    ''' urcuji, ktere druhy prav lze v seznamu pridelit; Modalni otevre seznam jako dialog.
    ''' </summary>
    Public Shared Sub ShowAdvancedManagement(ByVal GUID As String, ByVal Nazev As String, ByVal Popis As String, ByVal Prohlizeni As Boolean, ByVal Tisk As Boolean, ByVal Export As Boolean, ByVal Sprava As Boolean, ByVal Modalni As Boolean)
        Dim Druhy As New Dictionary(Of Integer, String)
        If Prohlizeni Then Druhy.Add(AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, "Zobrazení")
        If Export Then Druhy.Add(AdvancedAccessManager.AdvancedAccessTypes.Export, "Export")
        If Tisk Then Druhy.Add(AdvancedAccessManager.AdvancedAccessTypes.Print, "Tisk")
        If Sprava Then Druhy.Add(AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessManage, "Správa oprávnění")
        Dim f As New FrmAdvancedAccess(GUID, Nazev, Popis, Druhy)
        If Modalni Then
            f.ShowDialog()
        Else
            f.Show()
        End If
    End Sub

End Class
End Namespace
