' Loads one stored document line into the goods-item form by its ID and fills the product,
' foreign-code, VAT, quantity, unit, price, discount, surcharge and note controls. Amounts are
' shown as absolute values, and the plus or minus option buttons carry the sign. A line already
' received into stock locks the product, item and sign controls. After loading, serial-number and
' MOC info are refreshed, VAT is recalculated and the exchange rate label is set.
Option Strict Off
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Core.NETCore.Accounting
Imports Core.NETCore.Produkty
Imports Core.NETCore
Imports Core
Imports Core.Multimedia
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Core.NETCore.TypyObjektu
Partial Public Class Polozka_Zbozi
    Inherits IForm

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Try
            ' Appending an empty string to each column turns DBNull into an empty string, so Val
            ' and cSysnum give zero for missing values.
            cmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.Connection = Database.Connection

            dr = cmd.ExecuteReader
            If dr.Read Then
                CtlProductGroup1.IDSkupina = Produkt.IDSkupina(Val(dr!ID_Produkt & ""))

                CtlMinicrossItem1.Init(Trim(dr!Cizi_Kod & ""), _
                                          Trim(dr!Cizi_Nazev & ""), _
                                          Trim(dr!Cizi_Znacka & ""), _
                                          iIDKontakt, _
                                          Trim(dr!Cizi_Prefix & ""))
                ' A new line takes its VAT from the document: a VAT-free document gets the zero
                ' rate and 0 %. Otherwise it gets the default rate from settings, with the
                ' percentage looked up for the contact. An existing line keeps its stored rate ID
                ' and percentage.
                If AddNewMode Then
                    If iJeBezDPH Then
                        VAT.UI.FillListOfVATTaxes(cboSazbaDPH, VAT.UI.GetDPHIDByValue(0))
                        Me.nmDPHProcenta.Value = 0.0
                    Else
                        VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        Me.nmDPHProcenta.Value = VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
                    End If
                Else
                    VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Val(dr!ID_DPH & ""))
                    Me.nmDPHProcenta.Value = cSysnum(dr!DPHSazba & "")
                End If
                ' Stored amounts may be negative, for example on a credit note. Each is shown
                ' without its sign, and the sign is restored from the option buttons.
                Me.nmeMnozstvi.Value = Math.Abs(cSysnum(dr!Mnozstvi_Prijem & ""))
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 2, Val(dr!ID_MJednotka & ""), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                ' An existing line takes its sign from the stored quantity, and a quantity of zero
                ' selects minus. A new line is minus only on a credit note.
                If Not AddNewMode Then
                    If Val(dr!Mnozstvi_Prijem & "") > 0 Then
                        Me.optPlusem.Checked = True
                    Else
                        Me.optMinusem.Checked = True
                    End If
                Else
                    If iJeDobropis Then
                        Me.optMinusem.Checked = True
                    Else
                        Me.optPlusem.Checked = True
                    End If
                End If

                nm_Cena_MJ.Value = Math.Abs(cSysnum(dr!Cena_MJ & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(cSysnum(dr!Cena_MJ_Cizi & ""))
                nm_Cena_Celkem.Value = Math.Abs(cSysnum(dr!Cena_Celkem & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(cSysnum(dr!Cena_Celkem_Cizi & ""))

                nm_Sleva_Procenta.Value = cSysnum(dr!Sleva_Procenta & "")
                nm_Sleva_Castka.Value = Math.Abs(cSysnum(dr!Sleva_Castka & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(cSysnum(dr!Sleva_Castka_Cizi & ""))

                nm_Cena_MJ_PoSleve.Value = Math.Abs(cSysnum(dr!Cena_MJ_PoSleve & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(cSysnum(dr!Cena_MJ_PoSleve_Cizi & ""))

                nm_Cena_PoSleve.Value = Math.Abs(cSysnum(dr!Cena_Celkem_PoSleve & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(cSysnum(dr!Cena_Celkem_PoSleve_Cizi & ""))

                nmPriplatky.Value = Math.Abs(cSysnum(dr!Cena_Naklady & ""))
                nmPriplatkyCizi.Value = Math.Abs(cSysnum(dr!Cena_Naklady_Cizi & ""))

                Me.TxtPoznamka.Text = Trim(dr!Poznamka & "")

                ' PrijmutoNaSklad = 1 means the line is already in stock, so the product, item and
                ' sign can no longer be changed.
                If Val(dr!PrijmutoNaSklad & "") = 1 Then
                    iPrijatoNaSklad = True
                    CtlProductGroup1.isReadOnly = True
                    CtlMinicrossItem1.isReadOnly = True

                    Me.optMinusem.Enabled = False
                    Me.optPlusem.Enabled = False
                Else
                    iPrijatoNaSklad = False
                    CtlProductGroup1.isReadOnly = False
                    CtlMinicrossItem1.isReadOnly = False

                    Me.optMinusem.Enabled = True
                    Me.optPlusem.Enabled = True
                End If
            End If

            ' These calls run even when no row matched iID.
            GetSerNumInfo()
            GetMOCInfo(True)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader and command whether or not loading failed.
            Database.Close(dr, cmd)
        End Try
        ' Runs outside the Try, so VAT is recalculated even after a load error.
        Prepocet_DPH()
        ' The rate is shown with four decimals, so 25.5 appears as "kurz : 25.5000 ".
        Me.LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " "
    End Sub

End Class
