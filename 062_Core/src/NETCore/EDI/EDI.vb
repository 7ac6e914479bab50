Namespace NETCore.EDI
''' <summary>Volby automatu EDI (chovani pri chybe importu).</summary>
Public Class EDIAutomaterUI

    Public Shared Sub FillListOfErrorBehavior(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Cbo.Items.Clear()
        Cbo.Items.Add(0, Ixleza.Controls.TSaver.TranslateObject("Zastavit a oznámit chybu"))
        Cbo.Items.Add(1, Ixleza.Controls.TSaver.TranslateObject("Přeskočit chybnou položku"))
        Cbo.Items.Add(2, Ixleza.Controls.TSaver.TranslateObject("Přeskočit celý doklad"))
        Cbo.Value = Selected
    End Sub

End Class

''' <summary>On-line EDI sluzby dodavatelu (Dodavatel.EDISupplierWSType).</summary>
Partial Public Class EDIOnline
    Public Enum EdiWSTypes
        Ixleza_Web2_ws = 1
        ''' <summary>Vlastni sluzba Ixleza WEB2 (typ, ktery okno EDI dodavatele uklada jako Ixleza_Web2_ws), jak ji automat EDI (023) stahuje prihlasenim strediska.</summary>
        None = Ixleza_Web2_ws
        aci_i6_ws = 2
        motoprofil_ws = 3
        polcar_ws = 4
        gallenex = 5
        geparts = 6
        Online = 5
        ''' <summary>Jmena, pod kterymi typy sluzeb ctou casti 023 (motoprofil_ws, polcar_ws).</summary>
        Motoprofil = 3
        Polcar = 4
    End Enum

    Private Shared iInterface As IEDI = Nothing

    Public Shared Sub SetNew(ByVal Value As IEDI)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IEDI
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
