' Declares the nested FinishAction enum, giving each member an explicit integer value.
Imports [Shared] = Ixleza.Shared

Public Class BasketFinisher

#Region "Provedeni akci"
	Public Enum FinishAction

		''' <summary>
		''' _NA is the only negative value.
		''' </summary>
		_NA = -1
		Objednavka = 1
		Expedice = 2
		Vydejka = 3
		Faktura = 10
		Paragon = 11
		FakturaHotove = 101
		PridatDoDokladu = 102

	End Enum

#End Region

End Class
