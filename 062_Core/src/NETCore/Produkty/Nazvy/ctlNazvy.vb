Imports System.Data.SqlClient

Namespace NETCore.Produkty.Nazvy
''' <summary>
''' Vyber nazvu zbozi z nazvoslovi (SKLAD_CIS_Nazvy): hledany text (txtFind) a mrizka nazvu (Grd,
''' sloupce ID a Nazev).
''' </summary>
Public Class ctlNazvy
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtFind As New System.Windows.Forms.TextBox With {.Name = "txtFind", .Dock = DockStyle.Top}
    Public WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Name = "Grd", .Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Grd)
        Controls.Add(txtFind)
    End Sub

    ''' <summary>Nacte nazvy, ktere obsahuji Filtr (prazdny: vsechny).</summary>
    Public Sub Nacist(ByVal Filtr As String)
        Dim dt As DataTable = Database.Tabulka("SELECT ID, Nazev FROM SKLAD_CIS_Nazvy WHERE Nazev LIKE @Filtr ORDER BY Nazev", "@Filtr", "%" & Filtr & "%")
        Grd.DataSource = dt
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFind.TextChanged
        Nacist(txtFind.Text)
    End Sub
End Class
End Namespace
