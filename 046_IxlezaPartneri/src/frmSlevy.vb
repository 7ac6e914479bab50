Imports Ixleza.Controls
Imports Ixleza.Controls.NETService
Imports Ixleza.Login.NETService
Imports Ixleza.Services.UserContextService
Imports InterfaceDefinition.OrderType
Imports System.ServiceModel
Imports Core.Ciselniky.CoreCiselnikyService
Imports Ixleza.Partneri.PartneriService
Imports Core.Ares.AresService
Imports Core
Imports System.Transactions

Partial Public Class frmSlevy

#Region "Variables"


#End Region


End Class
