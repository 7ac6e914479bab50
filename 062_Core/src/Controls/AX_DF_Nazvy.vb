''' <summary>
''' Seznam nazvoslovi v mrizce (Grd, prvni sloupec ID): nazvy zbozi (SKLAD_CIS_Nazvy) nebo
''' vyrobci (CROSS_Vyrobci) podle p_DruhSeznamu.
''' </summary>
Public Class AX_DF_Nazvy
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill}
    Private iDruh As CoreOld.enums_NazvosloviDruhSeznamu = CoreOld.enums_NazvosloviDruhSeznamu.Nazvoslovi

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Property p_DruhSeznamu As CoreOld.enums_NazvosloviDruhSeznamu
        Get
            Return iDruh
        End Get
        Set(ByVal value As CoreOld.enums_NazvosloviDruhSeznamu)
            iDruh = value
            ' At run time, each assignment queries the database again, even when the value does
            ' not change; the designer runs no query.
            If Not DesignMode Then Nacist()
        End Set
    End Property

    Private Sub Nacist()
        ' Every value other than Vyrobce, including the default Nazvoslovi, reads SKLAD_CIS_Nazvy.
        Dim Tabulka As String = If(iDruh = CoreOld.enums_NazvosloviDruhSeznamu.Vyrobce, "CROSS_Vyrobci", "SKLAD_CIS_Nazvy")
        Dim dt As DataTable = NETCore.Database.Tabulka("SELECT ID, Nazev FROM " & Tabulka & " ORDER BY Nazev")
        Grd.DataSource = dt
    End Sub
End Class
