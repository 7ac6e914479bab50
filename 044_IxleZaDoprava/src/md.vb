' Holds the single CoreOld instance df, reachable from any code in the project through this
' module.
Imports System.Windows.Forms
Imports System.Drawing
Imports Core
#Region " Imports "
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports System.Reflection
#End Region

Module md
    Public df As New CoreOld
End Module
