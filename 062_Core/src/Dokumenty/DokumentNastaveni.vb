Imports Ixleza.Controls

''' <summary>
''' Text firmy v HTML uložený v globálním nastavení pod kódem SettingsCodes (obchodní podmínky,
''' dodací podmínky, reklamační řád, které ukazuje e-shop): editor HTML a tlačítka Uložit a Zpět
''' (načte uložený text znovu).
''' </summary>
Public MustInherit Class DokumentNastaveni
    Inherits IForm

    Private ReadOnly Kod As Integer
    Protected WithEvents Editor As New Ixleza.HTML.Editor.HTMLEditor With {.Name = "Editor", .Dock = DockStyle.Fill}
    Private WithEvents BtnUlozit As New IStandardButton With {.Name = "BtnUlozit", .Text = "Uložit", .Width = 90}
    Private WithEvents BtnZpet As New IStandardButton With {.Name = "BtnZpet", .Text = "Zpět", .Width = 90}

    Protected Sub New(ByVal Nadpis As String, ByVal Kod As InterfaceDefinition.SettingsCodes)
        MyBase.New()
        Me.Kod = CInt(Kod)
        Text = Nadpis
        Size = New Size(900, 600)
        Dim Hlavicka As New IxlezaCaptionForm With {.Dock = DockStyle.Top, .Caption = Nadpis, .Description = "Text pro e-shop a doklady (HTML)"}
        Dim Tlacitka As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
        Tlacitka.Controls.Add(BtnUlozit)
        Tlacitka.Controls.Add(BtnZpet)
        Controls.Add(Editor)
        Controls.Add(Tlacitka)
        Controls.Add(Hlavicka)
        Nacist()
    End Sub

    ''' <summary>Načte uložený text do editoru.</summary>
    Public Sub Nacist()
        Editor.DocumentHTML = Core.NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", "@ID", Kod) & ""
    End Sub

    ''' <summary>Uloží text z editoru; chybějící řádek nastavení založí.</summary>
    Public Sub Ulozit()
        Dim cmd As New SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@Text WHERE SET_ID=@ID", Core.NETCore.Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@ID", Kod)
            cmd.Parameters.AddWithValue("@Text", Editor.DocumentHTML)
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (@ID, @Text)"
                cmd.ExecuteNonQuery()
            End If
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BtnUlozit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUlozit.Click
        Ulozit()
    End Sub

    Private Sub BtnZpet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnZpet.Click
        Nacist()
    End Sub

End Class
