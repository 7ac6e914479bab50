Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
''' <summary>Objednavka odberatele, jak ji vola realizace objednavek (053 FrmVydejObjednavek, FrmVydejObjednavekInfo, frmZamenaPolozky).</summary>
Partial Public Class Objednavka

    ''' <summary>Pobocka dopravce (vydejni misto) objednavky (OBJEDNAVKY.ID_Doprava_Poddoprava); -1 zadna.</summary>
    Public Shared Property IDDopravaPoddoprava(ByVal ID As Integer) As Integer
        Get
            Dim v As Object = Precist(ID, "isnull(ID_Doprava_Poddoprava,-1)")
            Return If(v Is Nothing OrElse IsDBNull(v), -1, CInt(v))
        End Get
        Set(ByVal value As Integer)
            Provest("UPDATE OBJEDNAVKY SET ID_Doprava_Poddoprava=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    ''' <summary>Kurz meny objednavky (OBJEDNAVKY.Kurz); nenastaveny je 1.</summary>
    Public Shared Function Kurz(ByVal ID As Integer) As Double
        Dim v As Double = Database.cSysnum(Precist(ID, "Kurz") & "")
        Return If(v = 0, 1, v)
    End Function

    ''' <summary>Prepocte ceny jedne polozky IDPolozka kurzem Kurz (jako PrepocetPolozekKurzem u cele objednavky).</summary>
    Public Shared Function PrepocetPolozkyKurzem(ByVal IDPolozka As Integer, ByVal Zpusob As Integer, ByVal Kurz As Double) As Boolean
        If Kurz = 0 Then Return False
        Dim F As Double = If(Setting.SettingForMenaKurz.RateDivide, 1 / Kurz, Kurz)
        Dim Prikaz As New List(Of String)
        For Each S As String In {"Cena_MJ", "Cena_MJ_PoSleve", "Cena_Celkem", "Cena_Celkem_PoSleve", "Sleva_Castka"}
            If Zpusob = ZpusbZmenyKurzu.ZachovatCizMenu Then
                Prikaz.Add(S & "=isnull(" & S & "_Cizi,0)*@F")
            Else
                Prikaz.Add(S & "_Cizi=isnull(" & S & ",0)/@F")
            End If
        Next
        Database.Execute("UPDATE OBJEDNAVKY_Polozky SET " & String.Join(", ", Prikaz) & ", Kurz=@Kurz WHERE ID=@ID", "@F", F, "@Kurz", Kurz, "@ID", IDPolozka)
        Return True
    End Function

    ''' <summary>Zrusi vse, co u polozek objednavky zbyva dodat (Mnozstvi_Zruseno = Mnozstvi - Mnozstvi_Dodano).</summary>
    Public Shared Function CancelOrder(ByVal ID As Integer) As Boolean
        Provest("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Zruseno = isnull(Mnozstvi,0) - isnull(Mnozstvi_Dodano,0) WHERE ID_Objednavka=@ID", ID, Nothing)
        Return True
    End Function
End Class
End Namespace
