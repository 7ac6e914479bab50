Option Explicit On
Imports IxleZa.Opravy
Imports Core.Data.SqlClient
Imports Core.Ciselniky
Imports Core.Shared
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.EDI
Imports Ixleza

Partial Public Class Polozka_Sluzba
    Inherits Ixleza.Controls.IForm
End Class
