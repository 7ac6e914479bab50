''' <summary>
''' Pomocne metody formulare centralni synchronizace.
''' </summary>
Public Class IxlezaSyncManagerUI

    ''' <summary>
    ''' Naplni combo typy synchronizace (IxlezaSyncManagerConfiguration.SyncTypes) a vybere Selected.
    ''' </summary>
    Public Shared Sub FillListOfSyncTypes(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        cbo.Items.Clear()
        cbo.Items.Add(IxlezaSyncManagerConfiguration.SyncTypes.fullDownload, "Plná synchronizace")
        cbo.Items.Add(IxlezaSyncManagerConfiguration.SyncTypes.Differential, "Rozdílová synchronizace")
        cbo.Value = Selected
    End Sub

End Class
