' Edits one bill-of-materials row in SKLAD_Produkty_Kusovnik, picked by its ID, whose part is
' either a product group or a service card. The constructor stores the row and parent IDs, loads
' the row into the form, and in add mode then preselects the part type. The two option buttons
' decide which selector is enabled. On save, the checked option decides which selector's ID is
' written as ID_Dil, along with the type, quantity and parent. Validation blocks a save whose
' active selector holds an ID below 1, and cancelling a new entry deletes the row by the same ID.
Imports Core.NETCore.Database
Imports System.Data.SqlClient

Public Class AddKusovnik
    ''' <summary>
    ''' Key of the edited row; stays -1 when the parameterless constructor is used, because that
    ''' path never sets or loads it.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' Parent ID, written to ID_Celek on every save.
    ''' </summary>
    Dim iIDCelek As Integer = -1
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal ID As Integer, ByVal IDCelek As Integer, ByVal AddNewMode As Boolean, ByVal PreferedSection As Core.NETCore.Vyroba.Enums.PartType)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iID = ID
        iIDCelek = IDCelek
        OpenMode = IIf(AddNewMode, Ixleza.Controls.Enums.OpenModeList.ADD, Ixleza.Controls.Enums.OpenModeList.EDIT)

        ' Add any initialization after the InitializeComponent() call.
        Nacist()
        ' Runs after Nacist, so in add mode the preferred section overrides any option the stored
        ' row set; a section other than the two listed leaves the options as loaded.
        If OpenMode = Ixleza.Controls.Enums.OpenModeList.ADD Then
            'Prvni otevreni - jen v pripade noveho radku
            Select Case PreferedSection
                Case Core.NETCore.Vyroba.Enums.PartType.Produkt : OptProdukt.Checked = True
                Case Core.NETCore.Vyroba.Enums.PartType.Sluzba : OptSluzba.Checked = True
            End Select
        End If
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlCommand
        Dim rs As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Reads at most one row; if none matches, the controls keep their designer defaults.
            cmd.CommandText = "SELECT * FROM SKLAD_Produkty_Kusovnik where ID=" & iID
            rs = cmd.ExecuteReader
            If (rs.Read) Then
                nmMnozstvi.Value = cSysnum(CStr(rs("Mnozstvi") & ""))
                ' Appending an empty string turns a DBNull field into an empty string instead of
                ' raising, and Val of an empty string gives 0, so null type or part fields read as
                ' 0.
                Select Case CInt(Val(rs("ID_Typ") & ""))
                    Case Core.NETCore.Vyroba.Enums.PartType.Produkt
                        OptProdukt.Checked = True
                        CtlProductGroup1.IDSkupina = Val(rs("ID_Dil") & "")
                    Case Core.NETCore.Vyroba.Enums.PartType.Sluzba
                        OptSluzba.Checked = True
                        CtlServiceItem1.IDSluzba = Val(rs("ID_Dil") & "")
                End Select
            End If
            rs.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Finally also runs after an error, so the selector enabling is refreshed even when
            ' the load fails.
            Core.NETCore.Database.Close(rs, cmd)
            'Policka
            SetTlacitka()
        End Try
    End Sub

    Private Sub OptSluzba_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptSluzba.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptProdukt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptProdukt.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Enables only the selector belonging to the checked option; if neither option is checked,
    ''' both Enabled states are left as they were.
    ''' </summary>
    Private Sub SetTlacitka()
        'UI
        If OptProdukt.Checked Then
            CtlProductGroup1.Enabled = True
            CtlServiceItem1.Enabled = False
        ElseIf OptSluzba.Checked Then
            CtlProductGroup1.Enabled = False
            CtlServiceItem1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row under iID when a new entry is cancelled, so cancelling discards the row
    ''' instead of leaving it stored.
    ''' </summary>
    Private Sub AddKusovnik_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim objCommand As New SqlClient.SqlCommand
        objCommand.Connection = Core.NETCore.Database.Connection
        Try
            objCommand.CommandText = "DELETE SKLAD_Produkty_Kusovnik WHERE ID=" & iID
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(objCommand)
        End Try
    End Sub

    Private Sub AddKusovnik_OnSaveForm() Handles Me.OnSaveForm
        Dim objCommand As New SqlClient.SqlCommand
        Dim iTyp, iDil As Integer
        objCommand.Connection = Core.NETCore.Database.Connection
        Try
            ' Defaults used when neither option is checked: the row is then saved as a product
            ' with part ID -1.
            iTyp = Core.NETCore.Vyroba.Enums.PartType.Produkt
            iDil = -1
            If OptProdukt.Checked Then
                iTyp = Core.NETCore.Vyroba.Enums.PartType.Produkt
                iDil = CtlProductGroup1.IDSkupina
            ElseIf OptSluzba.Checked Then
                iTyp = Core.NETCore.Vyroba.Enums.PartType.Sluzba
                iDil = CtlServiceItem1.IDSluzba
            End If
            ' Overwrites parent, quantity, type and part of the row in one statement; the quantity
            ' goes through cSQLnum, while the integer values are concatenated as they are.
            objCommand.CommandText = "UPDATE		SKLAD_Produkty_Kusovnik SET		" & _
                                    "ID_Celek=" & iIDCelek & ", 			" & _
                                    "Mnozstvi=" & cSQLnum(nmMnozstvi.Value) & ", 			" & _
                                    "ID_Typ=" & iTyp & ", 			" & _
                                    "ID_Dil=" & iDil & " WHERE		ID=" & iID
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(objCommand)
        End Try
    End Sub

    Private Sub AddKusovnik_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' And evaluates both sides, and an ID of 0 or -1 fails the check. If neither option is
        ' checked, both branches are skipped and the form is reported valid.
        If OptProdukt.Checked And CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána skupina (katalogová karta)", MsgBoxStyle.Information, Nothing, "")
            Valid = False : Exit Sub
        ElseIf OptSluzba.Checked And CtlServiceItem1.IDSluzba < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána karta služby (nezbožová karta)", MsgBoxStyle.Information, Nothing, "")
            Valid = False : Exit Sub
        End If
        Valid = True
   End Sub
End Class
