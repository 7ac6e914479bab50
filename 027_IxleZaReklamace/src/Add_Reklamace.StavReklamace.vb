' Switches the complaint form between editable and locked, depending on whether an issue document
' (Vydejka) already exists for the current complaint, and also defines the complaint state codes.
' LoadStockState looks up that document through iIDReklamace. If one exists, it locks the product
' group, document control and stock buttons, and shows a green status label and the info panel. If
' not, it unlocks them and shows a yellow label. The info panel's unlock event goes to UnlockAll,
' which repeats the unlocked branch without checking the document again.
Imports IxleZa.Reklamace.Add_Reklamace.enums_StavReklamace

Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.Warehouse

Imports Ixleza.Controls
Imports Ixleza.Modules.Ciselniky.Neziskove
Imports Core.NETCore.Reklamace
Imports Ixleza.Modules.Ciselniky.ZaobChovatel


Partial Public Class Add_Reklamace : Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Members without an explicit value take the previous value plus one, so Posouzeni is 2,
    ''' Dobropis_Prijeti is 403 and Oprava_OdeslaniZakaznikovi is 503; each resolution kind starts
    ''' its own hundred.
    ''' </summary>
    Public Enum enums_StavReklamace
        Prijeti = 1
        Posouzeni
        RozhodnutiReseni
        Dobropis_Vystaveni = 401
        Dobropis_Odeslani
        Dobropis_Prijeti
        Dobropis_Proplaceni
        Oprava_OdeslaniKOprave = 501
        Oprava_PrijetiOpravy
        Oprava_OdeslaniZakaznikovi
        Vymena_Odeslani = 601
        Vraceni_VraceniZpet = 701
        Vyrizeno = 999
    End Enum



    Private Sub LoadStockState()
        Try
            Dim idVydejka As Integer = Core.NETCore.Reklamace.Reklamace.IDVydejky(iIDReklamace)
            ' Any positive ID counts as an existing document; zero or a negative result falls to
            ' the editable branch.
            If idVydejka > 0 Then
                IsOnStock = True

                'pokud je vystavena výdejka, nebude nijak možno měnit data
                CtlProductGroup1.isReadOnly = True
                AX_Doklad1.IsReadOnly = True

                BtnVybrat.Enabled = False
                Me.btnSaveToStock.Enabled = False

                ' The warehouse name, number and date are each fetched by a separate call with the
                ' same document ID.
                Me.lblStockSaveInfo.Text = "Přijmuto na sklad: " + Sklady.Name(Vydejka.IDSklad(idVydejka), True) + _
                                           " " & vbNewLine & "Výdejka: " + Vydejka.Cislo(idVydejka) + ", dne " & Vydejka.Datum(idVydejka)
                lblStockSaveInfo.Appearance.BackColor = Color.Honeydew
                lblStockSaveInfo.Appearance.BorderColor = Color.LimeGreen

                ' The current user's supervisor flag is handed to the panel together with the
                ' success style.
                Me.IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "Reklamace je uzamčena protože je k ní již vystavena výdejka nebo jiný doklad.", IxlezaInfoPanel.LabelTypes.Success, CurrentConnection.mdCurrent.User.IsSupervisor)

            Else
                'tady je ta radeji možnost editace
                IsOnStock = False
                CtlProductGroup1.isReadOnly = False
                AX_Doklad1.IsReadOnly = False
                BtnVybrat.Enabled = True
                Me.btnSaveToStock.Enabled = True

                Me.lblStockSaveInfo.Text = "Zatím nepřijmuto na sklad"
                lblStockSaveInfo.Appearance.BackColor = Color.Cornsilk
                lblStockSaveInfo.Appearance.BorderColor = Color.Gold


                IxlezaInfoPanel1.CloseInfoPanel()
            End If
        Catch ex As Exception
            ' If a lookup fails partway, controls already changed keep their new state.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub UnlockAll()
        ' Only the form's lock state and IsOnStock are reset; nothing here touches the issued
        ' document.
        IsOnStock = False
        CtlProductGroup1.isReadOnly = False
        AX_Doklad1.IsReadOnly = False
        BtnVybrat.Enabled = True
        Me.btnSaveToStock.Enabled = True

        Me.lblStockSaveInfo.Text = "Zatím nepřijmuto na sklad"
        lblStockSaveInfo.Appearance.BackColor = Color.Cornsilk
        lblStockSaveInfo.Appearance.BorderColor = Color.Gold

        IxlezaInfoPanel1.CloseInfoPanel()

    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        UnlockAll()
    End Sub

    Private Sub lblStockSaveInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblStockSaveInfo.Click

    End Sub

End Class
