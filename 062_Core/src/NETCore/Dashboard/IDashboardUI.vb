Namespace NETCore.Dashboard
''' <summary>Rozhrani dashboardu (025 PCL): nastaveni pristupu skupiny uzivatelu k panelum.</summary>
Public Interface IDashboardUI
    Sub ConfigureGroupPermission(ByVal IDSkupina As Integer)
End Interface
End Namespace
