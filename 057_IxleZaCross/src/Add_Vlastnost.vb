' Edits one row of CROSS_Vlastnosti, chosen by the ID passed to the constructor, through a
' property combo, a value text box and a unit combo. The constructor stores the ID, group and
' type, sets the open mode and loads the row into the controls. The base form raises the validate,
' save and cancel events handled below. Save only issues an UPDATE on that ID, so the row must
' already exist. Cancelling a new record deletes that row.
Imports Core
Imports Ixleza
Imports Ixleza.Controls

Public Class Add_Vlastnost
    ''' <summary>
    ''' All three default to -1 and are replaced by the constructor values before any query runs.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDSkupina As Integer = -1
    Private iIDTyp As NETCore.Produkty.Enums.NumberType = -1

    Public AddNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, _
                   ByVal IDSkupina As Integer, _
                   ByVal NewMode As Boolean, _
                   ByVal IDTyp As NETCore.Produkty.Enums.NumberType)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        iID = ID
        iIDSkupina = IDSkupina
        iIDTyp = IDTyp

        ' IIf evaluates both branches and returns Object, which is then assigned to OpenMode.
        Me.OpenMode = IIf(NewMode, Ixleza.Controls.Enums.OpenModeList._New, Ixleza.Controls.Enums.OpenModeList._Edit)

        ' Must follow the field assignments, because the SELECT in Nacist filters on iID.
        Call Nacist()

    End Sub

    Private Sub Nacist()
        Dim Prikaz As New SqlClient.SqlCommand
        Dim Zaznam As SqlClient.SqlDataReader = Nothing

        Prikaz.Connection = NETCore.Database.Connection

        Try
            Prikaz.CommandText = "SELECT * from CROSS_Vlastnosti where ID=" & iID
            Zaznam = Prikaz.ExecuteReader()

            ' If no row matches, Read returns False and the controls stay unfilled.
            If Zaznam.Read() Then
                ' Appending "" turns a DBNull column into an empty string, so Val yields 0 rather
                ' than throwing.
                NETCore.Produkty.UI.FillListOfTechnicalProperties(CboVlastnost, Val(Zaznam("ID_Vlastnost") & ""), True)
                Me.TxtHodnota.Text = Trim(Zaznam("Hodnota_Text") & "")

                NETCore.Ciselniky.Ciselnik.FillList(20, CboMernaJednotka, 3, Val(Zaznam("ID_MernaJednotka") & ""), True, " ", CoreOld.enums_CntrSortType.stNone, CoreOld.enums_CntrSortOrder.soAscending)
            End If

            Zaznam.Close()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Runs on success and on error, so the reader and command are closed either way.
            NETCore.Database.Close(Zaznam, Prikaz)
        End Try
    End Sub

    Private Sub BtnCis_MJednotka_Zakladni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCis_MJednotka_Zakladni.Click
        Dim vysledek As CoreOld.structure_CntrResponse

        vysledek = Ciselniky.Ciselnik.GetCiselnik(20, Val(Me.CboMernaJednotka.SelectedItem.DataValue), Me, "")

        ' An ID of -1 means nothing was chosen; otherwise the unit list is refilled with the
        ' returned ID selected.
        If vysledek.cn_ID <> -1 Then
            NETCore.Ciselniky.Ciselnik.FillList(20, CboMernaJednotka, 3, vysledek.cn_ID, True, " ", CoreOld.enums_CntrSortType.stNone, CoreOld.enums_CntrSortOrder.soAscending)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using obj As Get_Vlastnost = New Get_Vlastnost()

            obj.Synaptic_Cross_Editors_Vlastnosti1.Nacist()

            If obj.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The dialog returns the chosen property ID in its Tag; -1 leaves the current
                ' selection unchanged.
                If Val(obj.Tag) <> -1 Then
                    NETCore.Produkty.UI.FillListOfTechnicalProperties(Me.CboVlastnost, Val(obj.Tag & ""), True)
                End If
            End If
        End Using
    End Sub

    Private Sub Add_Vlastnost_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        Dim Prikaz As New SqlClient.SqlCommand

        Prikaz.Connection = NETCore.Database.Connection

        Try
            Prikaz.CommandText = "DELETE CROSS_Vlastnosti where ID=" & iID

            Prikaz.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            NETCore.Database.Close(Prikaz)
        End Try
    End Sub

    Private Sub Add_Vlastnost_OnSaveForm() Handles MyBase.OnSaveForm
        Dim Prikaz As New SqlClient.SqlCommand
        Dim SQL As String

        Prikaz.Connection = NETCore.Database.Connection

        Try
            SQL = ""
            SQL = SQL & "UPDATE		CROSS_Vlastnosti SET	"
            SQL = SQL & "			ID_Vlastnost=" & Me.CboVlastnost.SelectedItem.DataValue & ", "
            SQL = SQL & "						ID_Produkt=" & iIDSkupina & ", "
            SQL = SQL & "						ID_Produkt_Typ=" & iIDTyp & ", "
            ' Only the free text goes in as a parameter; the numeric IDs are concatenated into the
            ' statement.
            SQL = SQL & "						Hodnota_Text=@Hodnota_Text , "
            SQL = SQL & "						ID_MernaJednotka=" & Me.CboMernaJednotka.SelectedItem.DataValue & " "
            SQL = SQL & "WHERE			ID=" & iID

            Prikaz.CommandText = SQL
            Prikaz.Parameters.AddWithValue("@Hodnota_Text", Me.TxtHodnota.Text)

            Prikaz.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            NETCore.Database.Close(Prikaz)
        End Try
    End Sub

    ''' <summary>
    ''' Valid is ByRef and is only ever set to False here. Each check exits early, so only the first
    ''' failing rule is reported.
    ''' </summary>
    Private Sub Add_Vlastnost_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        If Me.CboVlastnost.SelectedItem.DataValue = -1 Then
            UI.MsgboxTranslated("Není nastavena vlastnost.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If

        If TxtHodnota.Text.Length = 0 Then
            UI.MsgboxTranslated("Není nastavena hodnota.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub
End Class
