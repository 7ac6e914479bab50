' Creates asset records for a document item and handles buttons that open the posting-template and
' VAT-breakdown editors for that item. Add_Majetek looks up the item's document and calls
' Add_Majetek_Polozka once per unit of quantity. Each of those calls reserves an asset ID, fills
' that row with an UPDATE and records an asset movement. TestMajetekExist reports whether any
' asset row already points to the item. Database commands use the shared Connection and are closed
' in Finally blocks, and exceptions go to HandleErr instead of reaching the caller.
Imports Core.CurrentConnection
Imports Core.CurrentConnection.mdCurrent
Imports Core.NETCore.Database
Imports System.Reflection.MethodBase
Imports Core.DateTime.ServerDateTime
Imports Core.NETCore.UI.ErrorHandler

Partial Public Class Polozka_Majetek
    Inherits Ixleza.Controls.IForm

#Region "Private"

    ''' <summary>
    ''' Builds one asset from a new MAJETEK ID. The UPDATE changes a row only if a row with that ID
    ''' already exists, so it depends on the ID that NewID returns.
    ''' </summary>
    Public Sub Add_Majetek_Polozka(ByVal IDDoklad As Integer, ByVal IDPolozka As Integer, ByVal CastkaMJ As Double, ByVal Popis As String)
        Dim cmd As New System.Data.SqlClient.SqlCommand
        cmd.Connection = Connection
        Try
            Dim iIDMajetek As Integer = -1
            'ID sloupce může být vloženo ze standardního číselníku
            iIDMajetek = NewID("MAJETEK")
            ' When NewID returns -1 or less, nothing is written and no error is raised.
            If (iIDMajetek > -1) Then
                Dim sInvCislo As String = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, 99001).Number
                ' If() turns a Nothing series number into an empty string, so the parameter always
                ' has a value.
                cmd.Parameters.AddWithValue("@Inv_Cislo", If(sInvCislo, String.Empty))
                ' Only Popis is text in the concatenated SQL, and it goes through CorrectSQLString
                ' with a limit of 400. Cena is formatted by cSQLnum.
                cmd.CommandText = "UPDATE MAJETEK SET Inv_Cislo=@Inv_Cislo, ID_Druh=" & 2 _
                        & ", ID_Typ=" & 2 _
                        & ", ID_Povaha=" & 1 _
                        & ", ID_Doklad=" & IDDoklad _
                        & ", ID_Polozka=" & IDPolozka _
                        & ", ID_Kategorie=-1, ID_Umisteni=-1, ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko _
                        & ", Popis='" & Core.NETCore.Database.CorrectSQLString(Popis, 400) _
                        & "', Prislusenstvi='', Poznamka='', Is_Pouzito=1, Is_Vyrazeno=0, Datum_Porizeni=getdate()" _
                        & ", Datum_Pouzito=getdate(), Cena=" & cSQLnum(CastkaMJ) & ", ID_Dodavatel=" & iIDKontakt _
                        & " WHERE ID=" & iIDMajetek
                cmd.ExecuteNonQuery()
                ' The movement is logged only after the UPDATE succeeds, because any exception
                ' jumps to the Catch block.
                Core.NETCore.Estates.Estate.AddPohybMajetku(NewID("MAJETEK_POHYBY"), iIDMajetek, 8, -1, User.ID, ServerDate, CastkaMJ, "", IDDoklad)
            End If
        Catch ex As Exception
            Call HandleErr(ex, GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Creates one asset per unit, each priced at the unit amount. For example, a quantity of 3 and
    ''' CastkaMJ 1000 give three assets with Cena 1000 each. A quantity of 0 or a document ID of -1
    ''' creates none.
    ''' </summary>
    Public Sub Add_Majetek(ByVal IDPolozka As Integer, ByVal CastkaMJ As Double, ByVal Popis As String)
        Dim iIDDoklad As Integer = -1
        iIDDoklad = GetMajetekIDDoklad(IDPolozka)
        If (iIDDoklad > -1) Then
            Dim iQuantity As Integer = nmeMnozstvi.Value
            For i As Integer = 1 To iQuantity
                Add_Majetek_Polozka(iIDDoklad, IDPolozka, CastkaMJ, Popis)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one asset references the item. After an exception is handled, the
    ''' function ends without a Return and so yields False.
    ''' </summary>
    Public Function TestMajetekExist(ByVal IDPolozka As Integer) As Boolean
        Dim cmd As New System.Data.SqlClient.SqlCommand
        cmd.Connection = Connection
        Dim dataReader As System.Data.SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM MAJETEK WITH (NOLOCK) WHERE ID_Polozka=" & IDPolozka
            dataReader = cmd.ExecuteReader()
            If dataReader.Read() Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Call HandleErr(ex, GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dataReader, cmd)
        End Try
    End Function

#Region "PREDKONTACE"

    Private Sub BtnPredkontace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPredkontace.Click
        ' In add-new mode the item is saved first, after the user confirms, before the editor gets
        ' iID. Answering No leaves the form unchanged.
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(861), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Ulozit()
            Me.AddNewMode = False
        End If
        Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Uses the same confirm-and-save step as the posting-template button before the VAT breakdown
    ''' editor opens.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(862), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Ulozit()
            Me.AddNewMode = False
        End If
        Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' VAT is recalculated on every change of the percentage.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmDPHProcenta.ValueChanged
        Prepocet_DPH()
    End Sub

#End Region

#End Region

End Class
