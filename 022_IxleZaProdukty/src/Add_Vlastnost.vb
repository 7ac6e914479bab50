' Edits one row of CROSS_Vlastnosti, which links a technical property, a text value and a unit to
' a product group and type. The constructor stores the row ID, group ID and type and sets add or
' edit mode. It then loads the row into the property combo, the value box and the unit combo, and
' only after that marks the form as loaded. The form's validate, save and delete-new-canceled
' events check the input, update the row by ID, or delete it. Saving always runs an UPDATE, so the
' row with this ID must already exist even in add mode.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Produkty.Enums
Imports Core.NETCore.Produkty

Public Class Add_Vlastnost
    Inherits Ixleza.Controls.NForm
    ''' <summary>
    ''' Row key in CROSS_Vlastnosti; it stays -1 until the constructor overwrites it.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDSkupina As Integer = -1
    Dim iIDTyp As NumberType = -1
    ''' <summary>
    ''' Stays False while Nacist fills the combos, so CboVlastnost_ValueChanged does not replace the
    ''' stored unit during loading.
    ''' </summary>
    Dim iLoaded As Boolean = False
    Public AddNewMode As Boolean = False

    Public Sub New(ID As Integer, IDSkupina As Integer, NewMode As Boolean, ByVal IDTyp As NumberType)
        'Воляется при создании формы
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.iID = ID
        Me.iIDSkupina = IDSkupina
        Me.iIDTyp = IDTyp
        ' NewMode True opens the form in Add mode; False opens it in Edit mode.
        Me.OpenMode = IIf(NewMode, Ixleza.Controls.Enums.OpenModeList.Add, Ixleza.Controls.Enums.OpenModeList.Edit)

        ' Loading runs before iLoaded is set, so the saved unit survives the property combo being
        ' filled.
        Nacist()
        iLoaded = True

    End Sub


    Private Sub Nacist()
        ' Nacteni hodnot
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader = Nothing
        cmd.Connection = Database.Connection
        Try
            ' If no row has this ID, Read returns False and every control stays empty.
            cmd.CommandText = "SELECT * from CROSS_Vlastnosti where ID=" & iID

            reader = cmd.ExecuteReader
            If reader.Read Then
                ' Appending "" turns a DBNull column into an empty string, which Val reads as 0.
                Core.NETCore.Produkty.UI.FillListOfTechnicalProperties(CboVlastnost, Val(reader("ID_Vlastnost") & ""), True)
                TxtHodnota.Text = Trim(reader("Hodnota_Text") & "")
                Core.NETCore.Ciselniky.Ciselnik.FillList(CiselnikList.cl_MernaJednotka, CboMernaJednotka, 3, Val(reader("ID_MernaJednotka") & ""), True, " ", Core.CoreOld.enums_CntrSortType.cst_None, Core.CoreOld.enums_CntrSortOrder.cso_Ascending)
            End If
            reader.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, so the reader and command are released either way.
            Database.Close(reader, cmd)
        End Try
    End Sub

    Private Sub Add_Vlastnost_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        ' Byla zrusena prace v režimu novy zaznam
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            ' zmazani vazeb
            cmd.CommandText = "DELETE CROSS_Vlastnosti where ID=" & iID
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)

        End Try
    End Sub

    Private Sub Add_Vlastnost_OnSaveForm() Handles Me.OnSaveForm
        ' Probiha ulozeni zaznamu
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            ' The tabs only add whitespace. The value text goes in through the @Hodnota parameter,
            ' while the IDs are joined into the SQL as numbers. For example, property 5, group 12,
            ' unit 3 and row 40 give "ID_Vlastnost=5, ID_Produkt=12, ... ID_MernaJednotka=3 WHERE
            ' ID=40".
            cmd.CommandText = "UPDATE" & _
                                        vbTab & vbTab & "CROSS_Vlastnosti SET" & _
                                        vbTab & vbTab & vbTab & "ID_Vlastnost=" & (CboVlastnost.SelectedItem.DataValue) & ", " & _
                                        vbTab & vbTab & vbTab & vbTab & "ID_Produkt=" & iIDSkupina & ", " & _
                                        vbTab & vbTab & vbTab & vbTab & "ID_Produkt_Typ=" & iIDTyp & ", " & _
                                        vbTab & vbTab & vbTab & vbTab & "Hodnota_Text=@Hodnota" & " , " & _
                                        vbTab & vbTab & vbTab & vbTab & "ID_MernaJednotka=" & CboMernaJednotka.SelectedItem.DataValue & " " & _
                                        "WHERE" & vbTab & vbTab & "ID=" & iID
            cmd.Parameters.AddWithValue("@Hodnota", TxtHodnota.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Only sets Valid to False and never sets it to True. The first failed check shows its message
    ''' and ends the method.
    ''' </summary>
    Private Sub Add_Vlastnost_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm

        ' A DataValue of -1 means no property is selected.
        If CboVlastnost.SelectedItem.DataValue = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastavena vlastnost.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
        If TxtHodnota.Text.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastavena hodnota.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub


    Private Sub CboVlastnost_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboVlastnost.EditorButtonClick

        ' kliknuti na button ve vlastnostech
        Select Case e.Button.Key
            Case "Get"

                ' Keeps the current selection so that, if the editor is cancelled, the refreshed
                ' list can select the same item again.
                Dim iSel As Integer = CboVlastnost.SelectedItem.DataValue
                Dim prp As New frmPropertyEditor(CboVlastnost.SelectedItem.DataValue)
                If prp.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' An OK result with SelectedID -1 leaves the list as it is.
                    If prp.SelectedID <> -1 Then
                        Core.NETCore.Produkty.UI.FillListOfTechnicalProperties(CboVlastnost, prp.SelectedID, True)
                    End If
                Else
                    Core.NETCore.Produkty.UI.FillListOfTechnicalProperties(CboVlastnost, iSel, True)
                End If

        End Select
    End Sub

    Private Sub CboMernaJednotka_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboMernaJednotka.EditorButtonClick
        ' kliknuti na button v merne jednotce
        Select Case e.Button.Key
            Case "Get"

                Dim result As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(CiselnikList.cl_MernaJednotka, Val(CboMernaJednotka.SelectedItem.DataValue), Me, "")

                ' A cn_ID of -1 means nothing was picked, so the current unit list stays
                ' unchanged.
                If result.cn_ID <> -1 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(CiselnikList.cl_MernaJednotka, CboMernaJednotka, 3, result.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.cst_None, Core.CoreOld.enums_CntrSortOrder.cso_Ascending)
                End If
        End Select
    End Sub

    Private Sub CboVlastnost_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboVlastnost.ValueChanged
        ' Ignores the change events that Nacist raises while it fills the combo.
        If Not iLoaded Then
            Exit Sub
        End If
        ' Refills the units and selects the unit that Vlastnosti.IDMernaJednotka returns for the
        ' new property. This replaces any unit the user chose earlier.
        Core.NETCore.Ciselniky.Ciselnik.FillList(CiselnikList.cl_MernaJednotka, CboMernaJednotka, 3, Vlastnosti.IDMernaJednotka(CboVlastnost.SelectedItem.DataValue), True, " ", Core.CoreOld.enums_CntrSortType.cst_None, Core.CoreOld.enums_CntrSortOrder.cso_Ascending)

    End Sub

End Class
