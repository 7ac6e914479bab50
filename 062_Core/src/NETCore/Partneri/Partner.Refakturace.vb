' Holds, for one customer and supplier pair, whether that supplier's goods are re-invoiced to the
' customer and at what percentage. The values are read from SYSTEM_Kontakty_Refakturace.
Namespace NETCore.Partneri
Partial Public Class Partner
    ''' <summary>Refakturace zbozi dodavatele odberateli (SYSTEM_Kontakty_Refakturace): aktivni a prirazka v procentech.</summary>
    Public Class NastaveniRefakturace
        Public Property Aktivni As Boolean
        Public Property Procenta As Double
    End Class

    ''' <summary>Nastaveni refakturace zbozi dodavatele IDDodavatel odberateli ID; bez zaznamu neaktivni.</summary>
    Public Shared ReadOnly Property Refakturace(ByVal ID As Integer, ByVal IDDodavatel As Integer) As NastaveniRefakturace
        Get
            ' When no row exists, this fresh object is returned as it stands: Aktivni False and
            ' Procenta 0.
            Dim n As New NastaveniRefakturace
            Dim cm As New SqlCommand("SELECT Aktivni, Procenta FROM SYSTEM_Kontakty_Refakturace WHERE ID_Partner=@ID AND ID_Dodavatel=@Dodavatel", Database.Connection)
            Dim r As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                cm.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
                r = cm.ExecuteReader
                If r.Read Then
                    ' Any nonzero number counts as active. A NULL becomes "", Val gives 0, and the
                    ' setting is inactive.
                    n.Aktivni = Val(r("Aktivni") & "") <> 0
                    n.Procenta = Database.cSysnum(r("Procenta") & "")
                End If
            Finally
                Database.Close(r, cm)
            End Try
            Return n
        End Get
    End Property
End Class
End Namespace
