' Edits one row of SKLAD_Produkty_Akce_SPEC_Polozky, chosen by its ID. The constructor stores the
' row ID, the parent item ID and the action ID, then loads the row's group, quantity and price
' into the controls. Validation requires a group and a positive quantity before the save handler
' writes every field back with an UPDATE keyed on the same ID. Saving never inserts, so the row
' must already exist when the form opens.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Ixleza.Controls

Public Class addPPPolozka

#Region " Properties "
    Private iID As Integer = -1
    Private iIDPolozka As Integer = -1
    Private iIDAkce As Integer = -1

#End Region

#Region " Init "
    Public Sub New(ByVal ID As Integer, ByVal IDPolozka As Integer, ByVal IDAkce As Integer, ByVal OpenMode As Ixleza.Controls.Enums.OpenModeList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDPolozka = IDPolozka
        iIDAkce = IDAkce
        ' The fields are set before Nacist runs because its query reads iID.
        Me.OpenMode = OpenMode

        lblMena1.Text = NETCore.WorldRegions.Currency.Currency.Zkratka

        Nacist()
    End Sub

    Private Sub Nacist()
        Dim sqlC As New SqlClient.SqlCommand
        Dim oReader As SqlClient.SqlDataReader = Nothing
        sqlC.Connection = NETCore.Database.Connection
        Try

            sqlC.CommandText = "SELECT * FROM  SKLAD_Produkty_Akce_SPEC_Polozky" & " WHERE ID=" & iID
            oReader = sqlC.ExecuteReader
            If oReader.Read Then
                ' Appending "" turns a database null into an empty string, so Val yields 0 and the
                ' group stays unset, which validation later rejects.
                CtlProductGroup1.IDSkupina = CInt(Val(oReader("IDSkupina") & ""))

                nmMnozstvi.Value = cSysnum(oReader("Mnozstvi") & "")
                nmCena.Value = cSysnum(oReader("Cena") & "")
            End If
            oReader.Close()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs in Finally so the reader and command are closed even when the query
            ' throws.
            Database.Close(oReader, sqlC)
        End Try
    End Sub
#End Region

#Region " Form events "
    Private Sub addPPPolozka_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim sqlC As New SqlClient.SqlCommand
        sqlC.Connection = NETCore.Database.Connection
        Try
            ' This removes the row when the form's delete-new-cancelled event fires.
            sqlC.CommandText = "DELETE	SKLAD_Produkty_Akce_SPEC_Polozky WHERE ID=" & iID
            sqlC.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(sqlC)
        End Try


    End Sub

    Private Sub addPPPolozka_OnSaveForm() Handles Me.OnSaveForm
        Dim sqlC As New SqlClient.SqlCommand
        sqlC.Connection = NETCore.Database.Connection
        Try
            ' ID_Typ is always written as ProduktSklad. cSQLnum formats the two decimals as SQL
            ' numbers.
            sqlC.CommandText = "UPDATE		SKLAD_Produkty_Akce_SPEC_Polozky SET				" & _
            "ID_Akce=" & iIDAkce & " , " & _
            "					ID_Spec=" & iIDPolozka & ", " & _
            "					ID_Typ=" & CStr(Core.ctlSKCenikEx.enPPTyp.ProduktSklad) & ", " & _
            "					IDSkupina=" & CtlProductGroup1.IDSkupina & ", " & _
            "					Mnozstvi=" & cSQLnum(CDbl(nmMnozstvi.Value)) & ", " & _
            "					Cena=" & cSQLnum(CDbl(nmCena.Value)) & " WHERE		ID=" & iID

            sqlC.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(sqlC)
        End Try


    End Sub

    Private Sub addPPPolozka_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' A group ID below 1 is rejected, including the 0 that a null group loads as.
        If CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadána karta.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If

        ' A zero or negative quantity is rejected. The price is never checked, so a zero price
        ' passes.
        If nmMnozstvi.Value <= 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadáno množství.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub
#End Region
End Class
