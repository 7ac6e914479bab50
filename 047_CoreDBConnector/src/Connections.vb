''' <summary>
''' Shared connection state that the dialog-based ConnectToServer overload reads after the dialog
''' closes.
''' </summary>
Module Connections
    Friend ADODB As ADODB.Connection
    Friend ADODBFiles As ADODB.Connection
    Friend Result As DBConnector.ConnectResult = DBConnector.ConnectResult._NoResult
    Friend ActiveConnectFile As DBConnector.ConnectFile
End Module
