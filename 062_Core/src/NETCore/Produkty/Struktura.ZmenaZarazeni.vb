' Asks the user, in a dialog built in code, which sortiment a group should move to and whether
' prices are recalculated. It returns the answer in a ZmenaZarazeni without changing any data.
Namespace NETCore.Produkty
Partial Public Class Struktura

    ''' <summary>Co uzivatel zvolil pri zmene zarazeni skupiny (ReplaceZarazeni).</summary>
    Public Class ZmenaZarazeni
        ''' <summary>
        ''' These defaults are what the caller gets after Storno, Escape or closing the window:
        ''' nothing to do, no sortiment and no recalculation.
        ''' </summary>
        Public Property Provest As Boolean = False
        Public Property IDNovySortiment As Integer = -1
        Public Property PrepocitatCeny As Boolean = False
    End Class

    ''' <summary>
    ''' Zepta se na novy sortiment skupiny (nabidne sortimenty, vybrany je ten z Zarazeni) a zda
    ''' prepocitat ceny. Provest je True jen po OK s vybranym sortimentem.
    ''' </summary>
    Public Shared Function ReplaceZarazeni(ByVal Zarazeni As Skupina.ZarazeniSkupiny) As ZmenaZarazeni
        Dim Vysledek As New ZmenaZarazeni
        Using frm As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Změna zařazení"), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                     .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(360, 110), .MinimizeBox = False, .MaximizeBox = False}
            Dim Cbo As New Infragistics.Win.UltraWinEditors.UltraComboEditor With {.Location = New Point(10, 10), .Width = 340, .Name = "CboSortiment"}
            Dim Chk As New CheckBox With {.Location = New Point(10, 42), .Width = 340, .Name = "ChkPrepocitatCeny", .Text = Ixleza.Controls.TSaver.TranslateObject("Přepočítat ceny")}
            Dim BtnOK As New Button With {.Location = New Point(190, 75), .Text = "OK", .DialogResult = DialogResult.OK}
            Dim BtnStorno As New Button With {.Location = New Point(275, 75), .Text = Ixleza.Controls.TSaver.TranslateObject("Storno"), .DialogResult = DialogResult.Cancel}
            frm.Controls.AddRange(New Control() {Cbo, Chk, BtnOK, BtnStorno})
            frm.AcceptButton = BtnOK
            frm.CancelButton = BtnStorno
            ' Passing -1 as the subgroup lists all sortiments, with the current one preselected.
            GetList_Sortimenty(Cbo, Zarazeni.IDSortiment, -1)
            ' SelectedItem is Nothing when no sortiment is chosen, so OK alone does not count as a
            ' choice.
            If frm.ShowDialog = DialogResult.OK AndAlso Cbo.SelectedItem IsNot Nothing Then
                ' Val turns a non-numeric value into 0, which leaves Provest False. Selecting
                ' sortiment 12, for example, gives IDNovySortiment 12 and Provest True.
                Vysledek.IDNovySortiment = CInt(Val(Cbo.SelectedItem.DataValue & ""))
                Vysledek.PrepocitatCeny = Chk.Checked
                Vysledek.Provest = Vysledek.IDNovySortiment > 0
            End If
        End Using
        Return Vysledek
    End Function

End Class
End Namespace
