' Handles edits in the product structure tree. First it bolds or unbolds the edited cell according
' to Core.NETCore.Database.cSysnum. Then, once the control is loaded, it saves the change. The
' margin columns (Marze, MinMarze, MaxMarze, TypSlevy, EndPriceCharge) are gathered as a full set
' and passed to UlozitMarzi. The RCRule, RCRule2 and UseRC columns are written straight to
' settings or to Struktura and return early. Node depth picks the target: depth 0 uses the global
' settings, and depths 1 to 3 use Skupina, Podskupina and Sortiment, keyed by the node's Key
' parsed with Val.
Imports Ixleza.Controls

Partial Public Class ctlStructure
    Inherits System.Windows.Forms.UserControl
    Implements IFormControlInterface

    ''' <summary>
    ''' Any column key not listed in the Select below still reaches the final save step, with all
    ''' four margin values Nothing and TypSlevy -1.
    ''' </summary>
    Private Sub treeStructure_CellValueChanged(sender As Object, e As Infragistics.Win.UltraWinTree.CellValueChangedEventArgs) Handles treeStructure.CellValueChanged
        ' This runs before the Loaded check, so cells filled during loading are formatted too.
        ' Concatenating with an empty string turns Nothing or DBNull into "" before the check.
        If Core.NETCore.Database.cSysnum(CStr(e.CurrentValue & "")) Then
            e.Cell.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            e.Cell.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

        End If


        ' Edits raised before Loaded is set only get the formatting above and are not saved.
        If Loaded = False Then Exit Sub

        Dim Marze As Object = Nothing
        Dim MinMarze As Object = Nothing
        Dim MaxMarze As Object = Nothing
        Dim EndPrice As Object = Nothing
        ' -1 marks a rule that was not set. It is only replaced in the RCRule and RCRule2
        ' branches, which exit before the save.
        Dim RCRule As Integer = -1
        Dim RCRule2 As Integer = -1
        ' -1 is not produced by the 0/1 mapping below. It reaches UlozitMarzi when the discount
        ' type cell is DBNull or holds any other number.
        Dim TypSlevy As Core.Shared.NETCore.Ceny.Enums.TypSlevy = -1

        Dim bu As CheckState

        ' Each margin case takes the edited column from e.CurrentValue and the other four from the
        ' same node's cells, so UlozitMarzi always receives the whole set and not just the changed
        ' field.
        Select Case e.Cell.Column.Key
            Case "Marze"
                Marze = e.CurrentValue
                MinMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze"))
                MaxMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MaxMarze"))

                If IsDBNull(e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))) Then
                    TypSlevy = -1
                Else
                    ' There is no Case Else, so a value such as 2 leaves TypSlevy at -1. A cell
                    ' holding 1 gives Kc, and 0 gives Procenta.
                    Select Case e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))
                        Case 0
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Procenta
                        Case 1
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Kc
                    End Select
                End If

                EndPrice = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("EndPriceCharge"))


            Case "MinMarze"
                Marze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("Marze"))
                MinMarze = e.CurrentValue
                MaxMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MaxMarze"))
                If IsDBNull(e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))) Then
                    TypSlevy = -1
                Else
                    Select Case e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))
                        Case 0
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Procenta
                        Case 1
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Kc
                    End Select
                End If

                EndPrice = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("EndPriceCharge"))


            Case "MaxMarze"
                Marze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("Marze"))
                MinMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze"))
                MaxMarze = e.CurrentValue
                If IsDBNull(e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))) Then
                    TypSlevy = -1
                Else
                    Select Case e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))
                        Case 0
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Procenta
                        Case 1
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Kc
                    End Select
                End If

                EndPrice = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("EndPriceCharge"))


            Case "TypSlevy"
                Marze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("Marze"))
                MinMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze"))
                MaxMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MaxMarze"))
                ' Here the discount type comes from the new value in the event, not from the
                ' node's cell.
                If IsDBNull(e.CurrentValue) Then
                    TypSlevy = -1
                Else
                    Select Case e.CurrentValue
                        Case 0
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Procenta
                        Case 1
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Kc
                    End Select
                End If

                EndPrice = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("EndPriceCharge"))


            Case "EndPriceCharge"
                Marze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("Marze"))
                MinMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze"))
                MaxMarze = e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("MaxMarze"))
                If IsDBNull(e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))) Then
                    TypSlevy = -1
                Else
                    Select Case e.Node.GetCellValue(treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy"))
                        Case 0
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Procenta
                        Case 1
                            TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.Kc
                    End Select
                End If

                ' The edited end-price charge replaces the stored one. The other fields are reread
                ' from the node.
                EndPrice = e.CurrentValue

            Case "RCRule"
                ' Val reads the leading numeric part of the value. For example, "3" gives 3, while
                ' non-numeric text gives 0, and that 0 is stored as the rule.
                RCRule = Val(e.CurrentValue)

                ' The root row sets the global group rule. Deeper rows set a per-node rule keyed
                ' by the numeric node key. Rows deeper than 3 change nothing.
                Select Case e.Node.Level
                    Case 0
                        Core.Setting.SettingForSkladProdukty.PravidloReferencniCenySkupiny(Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.SollaviaCena) = RCRule
                    Case 1
                        Core.NETCore.Produkty.Struktura.RCRule_Skupina(Val(e.Node.Key & ""), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.SollaviaCena) = RCRule
                    Case 2
                        Core.NETCore.Produkty.Struktura.RCRule_Podskupina(Val(e.Node.Key & ""), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.SollaviaCena) = RCRule
                    Case 3
                        Core.NETCore.Produkty.Struktura.RCRule_Sortiment(Val(e.Node.Key & ""), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.SollaviaCena) = RCRule
                End Select

                ' Exits so a rule edit does not also run the margin save at the end.
                Exit Sub

            ' This branch matches the one above but stores the ProjektovaCena rule in place of
            ' SollaviaCena.
            Case "RCRule2"
                ' Same parsing as RCRule. A non-numeric value stores 0 for ProjektovaCena.
                RCRule2 = Val(e.CurrentValue)

                Select Case e.Node.Level
                    Case 0
                        Core.Setting.SettingForSkladProdukty.PravidloReferencniCenySkupiny(Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena) = RCRule2
                    Case 1
                        Core.NETCore.Produkty.Struktura.RCRule_Skupina(Val(e.Node.Key & ""), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena) = RCRule2
                    Case 2
                        Core.NETCore.Produkty.Struktura.RCRule_Podskupina(Val(e.Node.Key & ""), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena) = RCRule2
                    Case 3
                        Core.NETCore.Produkty.Struktura.RCRule_Sortiment(Val(e.Node.Key & ""), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena) = RCRule2
                End Select

                ' Exits so a rule edit does not also run the margin save at the end.
                Exit Sub

            Case "UseRC"


                ' DBNull counts as Indeterminate. Any other value is cast to CheckState: 0 is
                ' Unchecked, 1 is Checked, 2 is Indeterminate.
                If IsDBNull(e.CurrentValue) Then
                    bu = CheckState.Indeterminate
                Else
                    bu = CInt(e.CurrentValue)
                End If

                Select Case e.Node.Level
                    Case 0
                        ' At the root, only Checked selects ProjektovaCena. Unchecked and
                        ' Indeterminate both fall back to VychoziCena, so the tri-state collapses
                        ' to two choices there.
                        Select Case bu
                            Case CheckState.Checked
                                Core.Setting.SettingForSkladProdukty.OchranaMinimalniMarzeSkupiny = Core.Setting.SettingForSkladProdukty.OchranaMinMarzeSkupiny.ProjektovaCena
                            Case CheckState.Unchecked
                                Core.Setting.SettingForSkladProdukty.OchranaMinimalniMarzeSkupiny = Core.Setting.SettingForSkladProdukty.OchranaMinMarzeSkupiny.VychoziCena
                            Case CheckState.Indeterminate
                                Core.Setting.SettingForSkladProdukty.OchranaMinimalniMarzeSkupiny = Core.Setting.SettingForSkladProdukty.OchranaMinMarzeSkupiny.VychoziCena
                        End Select
                    Case 1
                        ' Below the root the full tri-state is stored as is, including
                        ' Indeterminate.
                        Core.NETCore.Produkty.Struktura.UseRC_Skupina(Val(e.Node.Key & "")) = bu
                    Case 2
                        Core.NETCore.Produkty.Struktura.UseRC_Podskupina(Val(e.Node.Key & "")) = bu
                    Case 3
                        Core.NETCore.Produkty.Struktura.UseRC_Sortiment(Val(e.Node.Key & "")) = bu
                End Select

                ' Exits so a UseRC edit does not also run the margin save at the end.
                Exit Sub

        End Select

        ' The level argument tells UlozitMarzi where the margin belongs. For example, an edit on a
        ' depth-2 node with key "15" calls UlozitMarzi with id 15 and Podskupina. The root passes
        ' -1 instead of an UrovenSkladu member, and nodes deeper than 3 are not saved.
        Select Case e.Node.Level
            Case 0
                UlozitMarzi(Marze, MinMarze, MaxMarze, EndPrice, Val(e.Node.Key & ""), -1, TypSlevy)
            Case 1
                UlozitMarzi(Marze, MinMarze, MaxMarze, EndPrice, Val(e.Node.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina, TypSlevy)
            Case 2
                UlozitMarzi(Marze, MinMarze, MaxMarze, EndPrice, Val(e.Node.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Podskupina, TypSlevy)
            Case 3
                UlozitMarzi(Marze, MinMarze, MaxMarze, EndPrice, Val(e.Node.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Sortiment, TypSlevy)
        End Select
    End Sub

End Class
