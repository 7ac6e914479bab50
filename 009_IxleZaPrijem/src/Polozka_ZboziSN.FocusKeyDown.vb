' Handles keyboard and focus behaviour for the item-entry form, plus a few buttons that open
' related editors. Each numeric price and discount field selects its whole content when it gets
' focus, so typing replaces the old value. Up, Down and Enter move focus along a fixed chain of
' fields that ends at BtnRetry in add mode or at BtnOK otherwise. Leaving a price field triggers a
' recalculation. The accounting editors need an existing item, so in add mode the item is saved
' first, and only if the user agrees.
Imports Core
Imports Core.Shared.NETCore

Imports IxleZa.Core.Globals
Imports Ixleza.Controls

Partial Public Class Polozka_ZboziSN
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Selects how Prepocet_Cizi computes values; the surcharge field passes Kus.
    ''' </summary>
    Public Enum DruhVypoctuPolozek
        Kus = 1
        Celkem = 2
    End Enum

    Private Enum SerialNumStateChangeMode
        ZmenaKartyProduktu = 1
        ZmenaPoctuSeriovychCisel = 2
    End Enum

    ''' <summary>
    ''' Bound to Leave rather than ValueChanged, so Prepocet_Vlastni runs once when focus leaves the
    ''' field, not on every keystroke. The four handlers below work the same way.
    ''' </summary>
    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub


    Private Sub Polozka_Cross1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub Polozka_Cross1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' Selecting all on focus means the first key typed overwrites the previous number. Every
    ''' GotFocus handler below does the same for its own field.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        nmeMnozstvi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        nm_Cena_MJ_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        nm_Cena_Celkem_Cizi.SelectAll()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.GotFocus
        nm_Sleva_Castka_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.GotFocus
        nm_Cena_MJ_PoSleve_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.GotFocus
        nm_Cena_PoSleve_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_SDPH_Cizi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH_Cizi.GotFocus
        nm_Cena_PoSleve_SDPH_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.GotFocus
        nm_Cena_MJ.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.GotFocus
        nm_Cena_Celkem.SelectAll()
    End Sub

    Private Sub nm_Sleva_Procenta_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        nm_Sleva_Procenta.SelectAll()
    End Sub

    Private Sub nm_Sleva_Castka_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.GotFocus
        nm_Sleva_Castka.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.GotFocus
        nm_Cena_MJ_PoSleve.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.GotFocus
        nm_Cena_PoSleve.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_SDPH_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH.GotFocus
        nm_Cena_PoSleve_SDPH.SelectAll()
    End Sub


    ''' <summary>
    ''' Matching on KeyData means a modified key such as Shift+Up matches no case and is ignored.
    ''' Enter does the same as Down, so Enter acts like Tab through the chain.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown

        Select Case e.KeyData
            Case Keys.Up
                CtlProductGroup1.Focus()

            Case Keys.Down
                nm_Cena_MJ_Cizi.Focus()

            Case Keys.Enter
                'tohle je to, co chci: skocim do dalsiho controlu, jako bych stiskl tab

                nm_Cena_MJ_Cizi.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Next step in the chain: Up goes back to quantity, Down and Enter go to the foreign-currency
    ''' total.
    ''' </summary>
    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown

        Select Case e.KeyData
            Case Keys.Up
                nmeMnozstvi.Focus()

            Case Keys.Down
                nm_Cena_Celkem_Cizi.Focus()

            Case Keys.Enter
                'tohle je to, co chci: skocim do dalsiho controlu, jako bych stiskl tab
                nm_Cena_Celkem_Cizi.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Down and Enter continue to the percentage discount field.
    ''' </summary>
    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown

        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_MJ_Cizi.Focus()

            Case Keys.Down
                nm_Sleva_Procenta.Focus()

            Case Keys.Enter
                'tohle je to, co chci: skocim do dalsiho controly, jako bych stiskl tab
                nm_Sleva_Procenta.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Down and Enter jump to the foreign-currency discount amount, not to the local discount
    ''' amount.
    ''' </summary>
    Private Sub nm_Sleva_Procenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown


        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_Celkem_Cizi.Focus()

            Case Keys.Down
                nm_Sleva_Castka_Cizi.Focus()

            Case Keys.Enter
                'tohle je to, co chci: skocim do dalsiho controly, jako bych stiskl tab
                nm_Sleva_Castka_Cizi.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Last field in the main chain. The exit target depends on AddNewMode: BtnRetry while a new
    ''' item is being added, BtnOK when editing.
    ''' </summary>
    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown


        Select Case e.KeyData
            Case Keys.Up
                nm_Sleva_Procenta.Focus()

            Case Keys.Down
                If AddNewMode = True Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If

            Case Keys.Enter
                If AddNewMode = True Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If
                'tohle je to, co chci: skocim do dalsiho controly, jako bych stiskl tab

        End Select

    End Sub


    ''' <summary>
    ''' Each time the form is activated in edit mode, focus returns to the quantity field with its
    ''' content selected. In add mode focus is left where it is. Any exception is caught and ignored
    ''' so that activation never fails.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try

            If AddNewMode = True Then
                Exit Sub
            End If

            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The posting editor is opened for iID. In add mode the user is first asked to save. On Yes
    ''' the item is saved and AddNewMode is cleared, so later clicks skip the question. On No
    ''' nothing opens.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click

        If AddNewMode = True Then
            If UI.MsgboxTranslated(Translator.LocalizedString(871), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Same save-first rule as the posting button, but with its own prompt text and the VAT
    ''' breakdown editor.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click

        If AddNewMode = True Then
            If UI.MsgboxTranslated(Translator.LocalizedString(872), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If


        NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub


    Private Sub ChkMinusem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Unlike the price fields, the VAT rate recalculates on every value change, not on Leave.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged

        Prepocet_DPH()

    End Sub


    ''' <summary>
    ''' Reads a price from an input box and converts it with cSysnum. Only a result above zero is
    ''' stored; zero, a negative value or a cancelled box changes nothing.
    ''' </summary>
    Private Sub btnEditPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim d As Double
        d = NETCore.Database.cSysnum(InputBox("Zadejte MOC", "Zadání MOC", "0"))

        If d > 0 Then
            Dim iIDProduktu As Integer

            ' The product ID comes from the selected group and the current contact and is needed
            ' only by the first branch.
            iIDProduktu = NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)
            ' When this check is False, the price and the suggested prices are set on the single
            ' product. Otherwise they are set on the whole product group.
            If Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDKontakt) = False Then
                'Ceny Produktove
                NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProduktu, -1) = d
                NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProduktu, -1)
            Else
                NETCore.Ceny.Prodejni.Produktove.PultovaCena(CtlProductGroup1.IDSkupina, -1) = d
                NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(CtlProductGroup1.IDSkupina, -1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the group-level stock card for the selected product group.
    ''' </summary>
    Private Sub btnMinMax_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CtlProductGroup1.IDSkupina)
    End Sub

    ''' <summary>
    ''' Resolves the product for the group and contact, then opens its stock card in the warehouse
    ''' taken from the current session.
    ''' </summary>
    Private Sub btnMinMaxDodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim IDProduktu As Integer

        IDProduktu = NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)

        NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProduktu, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False))
    End Sub

    ''' <summary>
    ''' The surcharge field has its own shorter chain. Up returns to the foreign-currency total, and
    ''' Down and Enter follow the same add-mode rule as the discount field.
    ''' </summary>
    Private Sub nmPriplatkyCizi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmPriplatkyCizi.KeyDown


        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_Celkem_Cizi.Focus()

            Case Keys.Down
                If AddNewMode = True Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If

            Case Keys.Enter
                If AddNewMode = True Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' On leaving the field, the foreign-currency values are recalculated per unit (Kus).
    ''' </summary>
    Private Sub nmPriplatkyCizi_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPriplatkyCizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    ''' <summary>
    ''' The quantity always follows the serial-number control: whenever its count changes, the
    ''' quantity is set to that count. For example, entering a third serial number sets the quantity
    ''' to 3.
    ''' </summary>
    Private Sub AX_SerialNum1_OnSNChange(ByVal Items As Integer) Handles AX_SerialNum1.OnSNChange

        nmeMnozstvi.Value = Items

    End Sub
End Class
