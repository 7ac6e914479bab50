Namespace DAO
''' <summary>Referencni hodnoty aplikace: podtypy vyrobcu pro rozparsovani (022 Autodoplnovani).</summary>
Public Class APP_REF
    Public Class Values
        Public Class Produkty
            Public Class Vyrobce
                ''' <summary>Cisten: kod i nazev z jedne casti; CistenAutomobilu: kod a nazev pospolu.</summary>
                Public Enum Subtypes
                    Cisten
                    CistenAutomobilu
                End Enum
            End Class
        End Class
    End Class
End Class
End Namespace
