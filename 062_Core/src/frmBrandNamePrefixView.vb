''' <summary>Prehled znacek a jejich prefixu v prevodnicich dodavatelu (SYSTEM_Kontakty_Cross).</summary>
Public Class frmBrandNamePrefixView
    Inherits Form

    Private WithEvents Grid As New IxleZaGrid With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Prefixy značek"
        Width = 500
        Height = 400
        Controls.Add(Grid)
    End Sub

    Private Sub frmBrandNamePrefixView_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Rows whose Prefix is NULL or empty are left out, and each row is one distinct brand and
        ' prefix pair, with Pocet counting the converter rows that share it.
        Grid.LoadData("SELECT Znacka, Prefix, COUNT(*) AS Pocet FROM SYSTEM_Kontakty_Cross WHERE isnull(Prefix,'')<>'' GROUP BY Znacka, Prefix ORDER BY Znacka, Prefix")
    End Sub
End Class
