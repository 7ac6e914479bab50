Namespace NETCore.Dopravy
''' <summary>
''' Skupiny doprav (trasy, DOPRAVA_CIS_SkupinyDoprav).
''' </summary>
Public Class Doprava

    ''' <summary>
    ''' Vahovy limit trasy v kg (LimitVahy); trasa bez limitu nebo neexistujici trasa da 0.
    ''' </summary>
    Public Shared Property DeliveryWeightLimit(ByVal ID As Integer) As Double
        Get
            Dim cm As New SqlCommand("SELECT LimitVahy FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Database.cSysnum(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As Double)
            Dim cm As New SqlCommand("UPDATE DOPRAVA_CIS_SkupinyDoprav SET LimitVahy=@LimitVahy WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@LimitVahy", value)
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

    ''' <summary>Nazev trasy (NazevDopravy); neexistujici trasa da "".</summary>
    Public Shared ReadOnly Property Nazev(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT NazevDopravy FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' True, kdyz se u dopravy IDDoprava (DOPRAVA_CIS_SeznamDoprav) ma pri odeslani zasilky snimat
    ''' carovy kod (DotazNa_CarovyKod = 1); neexistujici doprava da False.
    ''' </summary>
    Public Shared Function DotazNa_CarovyKod(ByVal IDDoprava As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT DotazNa_CarovyKod FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoprava)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
