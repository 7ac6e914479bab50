''' <summary>
''' Obnova jednotlivých řádků IxleZaGrid po úpravě záznamu (IxleZaGrid.RefreshRows,
''' RefreshRowsSelected). Každý režim znovu načte řádek z posledního dotazu mřížky.
''' </summary>
Public Class IxlezaGridAsyncUpdater
    Public Enum RowRefreshMode
        Data = 0
        Add = Data
        AddRows = Data
        AfterAdd = Data
        AfterEdit = Data
        All = Data
        AllFields = Data
        Async = Data
        Edit = Data
        Full = Data
        Refresh = Data
        RefreshData = Data
        Reload = Data
        Selected = Data
        Update = Data
    End Enum
End Class
