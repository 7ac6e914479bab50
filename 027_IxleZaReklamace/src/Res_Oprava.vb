' Loads the repair and shipping fields of one REKLAMACE row, chosen by ID, into the form's
' controls, and writes them back with a single UPDATE. The constructor loads the row right after
' the controls are built. The OK button saves the data and closes the form only when the save
' succeeded. Storno closes with no write. The extra button opens codebook 10 and refills the
' shipping combo from it.
#Region " Imports "

Imports System.Data.SqlClient
Imports Core
Imports Core.UI
Imports Core.Ciselniky
Imports Core.CoreOld.Enums
#End Region

Public Class Res_Oprava : Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Row key, set in the constructor; both the SELECT and the UPDATE filter on it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Written by Ulozit and read by BtnOK_Click to decide whether the dialog may close.
    ''' </summary>
    Private bUlozeno As Boolean = False

    Public Sub New(ByVal ID As Integer)
        Me.InitializeComponent()
        Me.iID = ID
        ' Must follow InitializeComponent, since Nacist writes into the controls.
        Nacist()
    End Sub
    Private Sub Nacist()
        Dim cmdSql As New SqlCommand("SELECT * from REKLAMACE where ID=" & iID, NETCore.Database.Connection)
        Dim objReader As SqlDataReader
        objReader = cmdSql.ExecuteReader
        ' When no row matches, the controls keep their defaults and the shipping combo stays
        ' unfilled.
        If objReader.Read = True Then
            ' Appending "" turns a DBNull into an empty string, and Val("") gives 0, so a null
            ' contact ID loads as 0.
            AX_Zakaznik1.IDKontakt = Val(objReader("RS_Oprava_ID_Opravil") & "")
            DT_Oprava_Zadani.Value = objReader("RS_Oprava_DT_Zadani") & ""
            DT_Oprava.Value = objReader("RS_Oprava_DT_Oprava") & ""
            DT_Odeslani.Value = objReader("RS_DT_Odeslani") & ""

            ' Fills the combo from codebook 10 and preselects the stored RS_ID_Doprava.
            NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, Val(objReader("RS_ID_Doprava") & ""), True, " ", Core.CoreOld.enums_CntrSortType.Default, Core.CoreOld.enums_CntrSortOrder.Ascending)


            ctlDoklad.IDDoklad = Val(objReader("RS_Oprava_ID_PrijatyDoklad") & "")

        End If
        NETCore.Database.Close(objReader, cmdSql)
    End Sub

    Public Sub Ulozit()
        ' Any failure goes to ErrorHandler and is not rethrown; bUlozeno records whether the
        ' update ran.
        bUlozeno = False
        Try
            ' The three dates are formatted into the SQL text by cSQLDat; every other value goes
            ' in as a parameter.
            Dim cmdSql As New SqlCommand( _
                        "UPDATE REKLAMACE SET RS_Oprava_ID_Opravil=@Opravil, " & _
                        "RS_Oprava_DT_Zadani=" & NETCore.Database.cSQLDat(Me.DT_Oprava_Zadani.Value) & ", " & _
                        "RS_Oprava_DT_Oprava=" & NETCore.Database.cSQLDat(Me.DT_Oprava.Value) & ", " & _
                        "RS_DT_Odeslani=" & NETCore.Database.cSQLDat(Me.DT_Odeslani.Value) & ", " & _
                        "RS_ID_Doprava=@Doprava, " & _
                        "RS_Oprava_ID_PrijatyDoklad=@Doklad where ID=@ID", _
                        NETCore.Database.Connection)
            cmdSql.Parameters.AddWithValue("@Opravil", AX_Zakaznik1.IDKontakt)
            cmdSql.Parameters.AddWithValue("@Doprava", CboZpusobOdeslani.SelectedItem.DataValue)
            cmdSql.Parameters.AddWithValue("@Doklad", ctlDoklad.IDDoklad)
            cmdSql.Parameters.AddWithValue("@ID", iID)

            cmdSql.ExecuteNonQuery()
            NETCore.Database.Close(cmdSql)
            ' Set once ExecuteNonQuery returns, whatever row count it reports.
            bUlozeno = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Ulozit()
        ' BtnOK's own DialogResult OK would close the dialog after a failed save.
        If Not bUlozeno Then
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Leaves the row as it was loaded.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnCisOdeslani_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCisOdeslani.Click
        Dim i As Core.CoreOld.structure_CntrResponse

        ' Passes the current selection's value, or 0 when nothing is selected; a returned cn_ID of
        ' -1 means no choice was made.
        i = Core.Ciselniky.Ciselnik.GetCiselnik(10, If(Me.CboZpusobOdeslani.SelectedItem Is Nothing, 0, Val(Me.CboZpusobOdeslani.SelectedItem.DataValue)), Nothing, "")
        If i.cn_ID <> -1 Then
            ' Rebuilds the list and selects the returned ID.
            NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, i.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.Default, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

End Class
