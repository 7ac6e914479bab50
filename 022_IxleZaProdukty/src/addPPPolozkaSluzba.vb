' Edits one existing row of SKLAD_Produkty_Akce_SPEC_Polozky chosen by its ID: the constructor
' stores the keys and loads the row's service, quantity and price into the controls. Handlers
' wired to base-form events check the input, write the controls back with an UPDATE, or delete the
' row when a new record is cancelled. Nothing here inserts, so the row must already exist.
Imports Ixleza.Controls.Enums
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports System.Windows.Forms

Public Class addPPPolozkaSluzba
    ''' <summary>
    ''' Row key; stays -1 only until the constructor assigns it, and every query below filters on
    ''' it.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDPolozka As Integer = -1
    Dim iIDAkce As Integer = -1

    Sub New(ByVal ID As Integer, IDPolozka As Integer, IDAkce As Integer, OpenMode As OpenModeList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iID = ID
        iIDPolozka = IDPolozka
        iIDAkce = IDAkce
        ' Nacist runs after the keys are set because its query reads iID.
        Me.OpenMode = OpenMode
        lblMena1.Text = WorldRegions.Currency.Currency.Zkratka
        ' Add any initialization after the InitializeComponent() call.
        Call Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlCommand
        Dim cmdRd As SqlDataReader = Nothing
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM  SKLAD_Produkty_Akce_SPEC_Polozky WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmdRd = cmd.ExecuteReader
            If cmdRd.Read Then
                ' Appending to text lets a NULL column reach Val or cSysnum without a DBNull
                ' conversion error.
                CtlServiceItem1.IDSluzba = Val(cmdRd("IDSkupina") & "")
                nmMnozstvi.Value = Database.cSysnum(cmdRd("Mnozstvi") & "")
                nmCena.Value = Database.cSysnum(cmdRd("Cena") & "")
            End If
            cmdRd.Close()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Database.Close also receives the reader, so it is released even when an exception
            ' skips the Close inside the Try.
            Database.Close(cmdRd, cmd)
        End Try
    End Sub

    Private Sub addPPPolozka_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            ' Runs when the base form reports that a new record was cancelled, removing the row
            ' this form was opened on.
            cmd.CommandText = "DELETE	SKLAD_Produkty_Akce_SPEC_Polozky WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub addPPPolozka_OnSaveForm() Handles MyBase.OnSaveForm
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            ' ID_Typ is fixed at 2 for every row saved here, and ID_Spec takes the item key passed
            ' to the constructor.
            cmd.CommandText = "UPDATE		SKLAD_Produkty_Akce_SPEC_Polozky SET				" _
                                & "ID_Akce=@ID_Akce , 					" _
                                & "ID_Spec=@ID_Spec, 					" _
                                & "ID_Typ=2, 					" _
                                & "IDSkupina=@IDSkupina, 					" _
                                & "Mnozstvi=@Mnozstvi, 					" _
                                & "Cena=@Cena " _
                                & "WHERE		ID=@ID"
            cmd.Parameters.AddWithValue("@ID_Akce", iIDAkce)
            cmd.Parameters.AddWithValue("@ID_Spec", iIDPolozka)
            cmd.Parameters.AddWithValue("@IDSkupina", CtlServiceItem1.IDSluzba)
            cmd.Parameters.AddWithValue("@Mnozstvi", CDbl(nmMnozstvi.Value))
            cmd.Parameters.AddWithValue("@Cena", CDbl(nmCena.Value))
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Valid is only ever set to False, and each failed check stops further checks. For example,
    ''' service 5 with quantity 0 passes the first check, then fails the second and shows the
    ''' quantity message.
    ''' </summary>
    Private Sub addPPPolozka_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        If CtlServiceItem1.IDSluzba < 1 Then
            MsgboxTranslated("Není zadána karta.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
        If nmMnozstvi.Value <= 0 Then
            MsgboxTranslated("Není zadáno množství.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub
End Class
