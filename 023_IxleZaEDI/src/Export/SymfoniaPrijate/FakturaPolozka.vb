' Plain holder for one item line: its net price in the home currency and in a foreign currency,
' and its description. It has no constructor, so the amounts start at 0.0 and Popis at Nothing
' until they are assigned through the properties.
Imports Core.Login
Imports Core.Controls
Imports Core.BusinessLogic



Namespace Export.SymfoniaPrijate

    Public Class FakturaPolozka

        Private iCenaBezDPH As Double
        Private iCenaBezDPHCizi As Double
        Private iPopis As String
        Private isazbaDPH As Double

        Public Property CenaBezDPH As Double
            Get
                Return Me.iCenaBezDPH
            End Get
            Set(ByVal value As Double)
                Me.iCenaBezDPH = value
            End Set
        End Property

        Public Property CenaBezDPHCizi As Double
            Get
                Return Me.iCenaBezDPHCizi
            End Get
            Set(ByVal value As Double)
                Me.iCenaBezDPHCizi = value
            End Set
        End Property

        Public Property Popis As String
            Get
                Return Me.iPopis
            End Get
            Set(ByVal value As String)
                Me.iPopis = value
            End Set
        End Property

    End Class

End Namespace
