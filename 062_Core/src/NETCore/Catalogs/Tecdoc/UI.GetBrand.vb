' Lets the user pick a catalogue brand from TECDOC_Brands in a small modal grid dialog. Both
' public GetBrand overloads lead to the private VybratZnacku, one with a brand ID to preselect and
' the other with a name filter.
Imports System.Data.SqlClient

Namespace NETCore.Catalogs.Tecdoc
Partial Public Class UI

    ''' <summary>Znacka katalogu (TECDOC_Brands: TecDoc_ID, Name); nevybrana ID -1.</summary>
    Public Class TecDocBrand
        ''' <summary>
        ''' -1 and an empty name are what the caller gets back when nothing is chosen.
        ''' </summary>
        Public Property ID As Integer = -1
        Public Property Name As String = ""
    End Class

    ''' <summary>Vyber znacky v seznamu znacek, nastaveny na znacce IDBrand.</summary>
    Public Shared Function GetBrand(ByVal IDBrand As Integer) As TecDocBrand
        ' An empty text with the contains method gives the pattern "%%", which lists every brand.
        Return VybratZnacku("", Global.Core.Enums.MetodaHledani.Obsahuje, IDBrand)
    End Function

    ''' <summary>Vyber znacky v seznamu znacek, jejichz jmeno odpovida Text.</summary>
    Public Shared Function GetBrand(ByVal Text As String, ByVal Metoda As Global.Core.Enums.MetodaHledani) As TecDocBrand
        Return VybratZnacku(Text, Metoda, -1)
    End Function

    Private Shared Function VybratZnacku(ByVal Text As String, ByVal Metoda As Global.Core.Enums.MetodaHledani, ByVal IDBrand As Integer) As TecDocBrand
        ' For Text "BOS", exact search gives "BOS", starts-with gives "BOS%" and any other method
        ' gives "%BOS%". Wildcard characters typed in Text keep their LIKE meaning.
        Dim Vzor As String = If(Metoda = Global.Core.Enums.MetodaHledani.Presne, Text, If(Metoda = Global.Core.Enums.MetodaHledani.Zacina, Text & "%", "%" & Text & "%"))
        Dim dt As DataTable = NETCore.Database.Tabulka("SELECT TecDoc_ID AS ID, Name FROM TECDOC_Brands WHERE Name LIKE @Vzor ORDER BY Name", "@Vzor", Vzor)
        Dim f As New Form With {.Text = "TecDoc", .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Drawing.Size(360, 360)}
        Dim Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .DataSource = dt}
        Dim ok As New Button With {.Name = "BtnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        f.Controls.Add(Grd) : f.Controls.Add(ok) : f.AcceptButton = ok
        ' Every row is compared, so if several rows carry IDBrand, the last one becomes active.
        For Each r In Grd.Rows
            If CInt(Val(r.Cells("ID").Value & "")) = IDBrand Then Grd.ActiveRow = r
        Next
        Dim B As New TecDocBrand
        Try
            ' Closing, cancelling, or confirming with no active row returns the default brand with
            ' ID -1.
            If f.ShowDialog = DialogResult.OK AndAlso Grd.ActiveRow IsNot Nothing Then
                B.ID = CInt(Val(Grd.ActiveRow.Cells("ID").Value & "")) : B.Name = Grd.ActiveRow.Cells("Name").Value & ""
            End If
        Finally
            f.Dispose()
        End Try
        Return B
    End Function

End Class
End Namespace
