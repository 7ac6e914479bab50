Namespace NETCore.Doklady.Prijate
''' <summary>
''' Drzi rozhrani, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Doklad
    Private Shared iInterface As IxlezaInterface_Doklady = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Doklady)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Doklady
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Dodavatel (partner) prijateho dokladu; -1 bez partnera.</summary>
    Public Shared Function IDDodavatel(ByVal IDDoklad As Integer) As Integer
        Return UniversalController.IDPartner(IDDoklad)
    End Function
End Class
End Namespace
