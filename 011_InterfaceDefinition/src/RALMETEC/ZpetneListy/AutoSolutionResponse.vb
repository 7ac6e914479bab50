' Carries five settable decision values, each starting at a neutral default: the _NA member of its
' enum, False, or -1.
Namespace RALMETEC.ZpetneListy
	
	Public Class AutoSolutionResponse
		
		Public Property Solution As Enums.Solution = Enums.Solution._NA
		
		Public Property Assessment As Enums.Assessment = Enums.Assessment._NA
		
		Public Property Fault As Enums.FaultDecision = Enums.FaultDecision._NA
		
		Public Property VratitDodavateli As Boolean = False
		
		Public Property IDDuvodVraceni As Integer = -1
		
	End Class
	
End Namespace
