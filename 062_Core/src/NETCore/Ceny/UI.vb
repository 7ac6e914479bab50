Namespace NETCore.Ceny
''' <summary>
''' Okna nastaveni cen: globalni cenove hladiny a cenove oblasti.
''' </summary>
Public Class UI

    Public Shared Sub ShowEditGlobalCenHladiny()
        Dim f As New frmCenoveHladiny
        f.ShowDialog()
    End Sub

    Public Shared Sub ShowEditGlobalCenOblasti()
        Dim f As New frmCenoveOblasti
        f.ShowDialog()
    End Sub

    Private Shared iInterface As IxlezaInterface_SpravaCen = Nothing

    ''' <summary>Prevezme okna spravy cen casti Ceny (043, PCL), jak je pri startu preda MapClasses.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_SpravaCen)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_SpravaCen
        Get
            Return iInterface
        End Get
    End Property

End Class
End Namespace
