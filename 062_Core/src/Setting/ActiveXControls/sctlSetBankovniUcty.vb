Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace Setting.ActiveXControls
''' <summary>
''' Bankovni ucty firmy (GLOBAL_BankovniUcty) v mrizce Grd, jak je nabizi nastaveni a tisk vypisu:
''' ucty provozovny, volitelne jen strediska. Sloupce: ID, ID_Provozovna, ID_Stredisko, ID_Mena,
''' Banka, Mena a na sedme pozici (index 6) systemove cislo uctu, jak ho nese bankovni vypis
''' (CisloUctu_System), pak cislo uctu a IBAN.
''' </summary>
Public Class sctlSetBankovniUcty
    Inherits UserControl

    Public WithEvents Grd As New IxleZaGrid

    Public Sub New()
        Grd.Name = "Grd"
        Grd.Dock = DockStyle.Fill
        Controls.Add(Grd)
    End Sub

    ''' <summary>Ucty provozovny IDProvozovna (-1 vsech); IDStredisko -1 jsou vsechna strediska.</summary>
    Public Sub Nacist(ByVal IDProvozovna As Integer, ByVal IDStredisko As Integer)
        Dim dt As New DataTable
        Using cn As SqlConnection = NETCore.Database.Connection
            Dim cm As New SqlCommand("SELECT U.ID, U.ID_Provozovna, U.ID_Stredisko, U.ID_Mena, U.Banka_Text AS Banka, Mena.Val_2 AS Mena, " &
                                     "U.CisloUctu_System AS CisloUctu, " &
                                     "CASE WHEN isnull(U.CisloUctu_Predcisli,'')='' THEN '' ELSE U.CisloUctu_Predcisli + '-' END + isnull(U.CisloUctu_Text,'') + '/' + isnull(U.CisloUctu_KodBanky,'') AS Ucet, " &
                                     "U.IBAN FROM GLOBAL_BankovniUcty U LEFT JOIN a_Ciselnik Mena ON Mena.ID=U.ID_Mena " &
                                     "WHERE (@Provozovna=-1 OR isnull(U.ID_Provozovna,@Provozovna)=@Provozovna) AND (@Stredisko=-1 OR U.ID_Stredisko=@Stredisko) " &
                                     "ORDER BY isnull(U.Je_Hlavni,0) DESC, U.ID", cn)
            cm.Parameters.AddWithValue("@Provozovna", IDProvozovna)
            cm.Parameters.AddWithValue("@Stredisko", IDStredisko)
            dt.Load(cm.ExecuteReader)
        End Using
        Grd.DataSource = dt
        If Grd.Rows.Count > 0 Then Grd.ActiveRow = Grd.Rows(0)
    End Sub
End Class
End Namespace
