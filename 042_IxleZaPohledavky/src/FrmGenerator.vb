' Groups each customer's overdue, unpaid documents into a new receivable package document. Start
' picks the customers. For each one, VytvoritBalik gets a new package row from GetIDBalik, links
' each matching document to it with AddPolozkaBaliku, and stores the summed remaining amount with
' UlozitCastku. All commands share NETCore.Database.Connection. A linked document carries
' ID_Pohledavka, so later runs no longer select it. Progress goes to UP1 and LblInfo while Start
' runs on the UI thread.
Imports System.Data.SqlClient
Imports Core
Imports Core.DateTime.ServerDateTime

Public Class FrmGenerator


    Public Sub Start()
        Try
            Dim dtPosl As Date
            Dim DKlientSplat As Date

            ' The lower bound of the due-date window comes from the picker; the upper bound is set
            ' on the next line.
            dtPosl = DT_Start.Value
            ' Subtracting 50 from the day can give zero or a negative day, which DateSerial rolls
            ' back into earlier months; with day 10 the value -40 still yields the date 50 days
            ' before the server date.
            DKlientSplat = DateSerial(ServerDate.Year, ServerDate.Month, ServerDate.Day - 50)
            Dim dDoslaClenaPred As Double = 30
            ' Selects each customer that has at least one unpaid, non-cancelled type-2 document
            ' not yet in a package, due inside the window, with more than 30 left to pay. Both
            ' dates are written with the fixed time 00:00:01. This filter must stay equal to the
            ' one in VytvoritBalik, which repeats it per customer.
            Dim cmd As New SqlCommand("SELECT ID_Kontakt from             (SELECT ID_Kontakt from  std_Doklady WHERE          ID_TypDokladu=2                             AND                isnull(ID_Pohledavka,-1)= -1                AND                isnull(Je_Uhrazeno,0)=0                     AND                isnull(Je_Storno,0)=0                     AND                Datum_Splatnost<='" & Format(DKlientSplat, "dd.MM.yyyy 00:00:01") & _
                                   "'  AND                Datum_Splatnost>='" & Format(dtPosl, "dd.MM.yyyy 00:00:01") & _
                                   "'  AND                Zbyva_Uhradit>" & 30 & _
                                   "                                      )DTBL GROUP BY       ID_Kontakt                  ", NETCore.Database.Connection)

            ' A reader of a SELECT reports no records affected (-1), so the customers are counted
            ' by the same query first.
            Dim cmdPocet As New SqlCommand("SELECT count(*) FROM (" & cmd.CommandText & ") DTBLPOCET", NETCore.Database.Connection)
            Dim Pocet As Integer = CInt(cmdPocet.ExecuteScalar)
            NETCore.Database.Close(cmdPocet)
            Dim c As SqlDataReader = cmd.ExecuteReader
            UP1.Maximum = Pocet
            Dim i As Integer
            Do While c.Read


                i = i + 1
                ' A NULL contact becomes an empty string, Val turns it into 0, and VytvoritBalik
                ' then returns without creating a package.
                VytvoritBalik(CInt(Val(c.Item("ID_Kontakt") & "")))
                UP1.Value = i
                LblInfo.Text = "Položka " & i & " z " & Pocet
                ' Lets the form repaint the progress between customers, because the work runs on
                ' the UI thread.
                Application.DoEvents()
                If i = 15 Then Exit Do
            Loop
            NETCore.Database.Close(c, cmd)

            LblInfo.Text = "Hotovo..."

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub VytvoritBalik(ByVal IDKontakt As Integer)
        Try
            ' Contacts below 1 are ignored, so no package is created for them.
            If IDKontakt < 1 Then Exit Sub
            Dim cmd As SqlCommand
            Dim dtPosl As Date
            Dim DKlientSplat As Date
            Dim c As SqlDataReader

            dtPosl = DT_Start.Value
            DKlientSplat = DateSerial(ServerDate.Year, ServerDate.Month, ServerDate.Day - 50)
            Dim dDoslaClenaPred As Double = 30

            Dim IDPohl As Integer
            Dim Castka As Double
            ' The package row is created before its documents are looked up, so it exists even
            ' when the query returns no row, and then keeps amount 0.
            IDPohl = GetIDBalik(IDKontakt)
            ' Uses the same filter as Start, narrowed to this contact and returning document IDs.
            cmd = New SqlCommand("SELECT ID,ID_Kontakt from  std_Doklady WHERE          ID_TypDokladu=2                             AND                isnull(ID_Pohledavka,-1)= -1                AND                isnull(Je_Uhrazeno,0)=0                     AND                isnull(Je_Storno,0)=0                     AND                Datum_Splatnost<='" & Format(DKlientSplat, "dd.MM.yyyy 00:00:01") & _
                                   "'  AND                Datum_Splatnost>='" & Format(dtPosl, "dd.MM.yyyy 00:00:01") & _
                                   "'  AND                Zbyva_Uhradit>" & dDoslaClenaPred & _
                                   "                         AND                ID_Kontakt=" & IDKontakt, NETCore.Database.Connection)


            c = cmd.ExecuteReader
            Do While c.Read
                If Val(c.Item("ID") & "") > 0 Then
                    AddPolozkaBaliku(IDPohl, CInt(c.Item("ID")))
                    ' The total adds each document's remaining amount as computed by the
                    ' controller, not the Zbyva_Uhradit column the query filters on.
                    Castka = Castka + NETCore.Doklady.UniversalController.Castka(CInt(c.Item("ID"))).Castka_ZbyvaUhradit
                End If
            Loop
            NETCore.Database.Close(c, cmd)
            UlozitCastku(IDPohl, Castka)
        Catch ex As Exception
            ' An error shows a message and returns normally, so Start goes on with the next
            ' customer; links already written stay in place.
            Ixleza.Controls.UI.MsgboxTranslated("Balík : " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub AddPolozkaBaliku(ByVal IDBalik As Integer, ByVal IDDoklad As Integer)
        ' Setting ID_Pohledavka is what removes the document from the filters in Start and
        ' VytvoritBalik.
        Dim cmd As New SqlCommand("UPDATE DOKLADY SET ID_Pohledavka=" & IDBalik & " WHERE ID=" & IDDoklad, NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)
    End Sub

    Public Sub UlozitCastku(ByVal IDBalik As Integer, ByVal iCastka As Double)
        Dim cmd As SqlCommand
        ' All three amount columns of the package receive the same total, each formatted through
        ' NETCore.Database.cSQLnum.
        cmd = New SqlCommand("UPDATE DOKLADY SET Castka=" & NETCore.Database.cSQLnum(iCastka) & _
                             ", Castka_Cizi=" & NETCore.Database.cSQLnum(iCastka) & _
                             ", Castka_Cizi_2=" & NETCore.Database.cSQLnum(iCastka) & _
                             " WHERE ID=" & IDBalik, NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)
    End Sub

    Private Function GetIDBalik(ByVal IDKontakt As Integer) As Integer
        Dim cmd As SqlCommand
        Dim i As Integer
        Dim sCislo As String
        ' The row is filled by an UPDATE, not an INSERT, so a DOKLADY row with this ID must
        ' already exist; if none does, no row changes and the ID is still returned.
        i = NETCore.Database.NewID("DOKLADY")
        sCislo = NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.Pohledavka).Number


        ' The series number becomes both the internal and the document number through @Cislo, and
        ' only its digits become the variable symbol. Amounts start at zero and are set later by
        ' UlozitCastku.
        cmd = New SqlCommand("UPDATE DOKLADY SET Cislo_Interni=@Cislo" & _
                                            ", Cislo_Dokladu=@Cislo" & _
                                            ", VariabilniSymbol=" & Utils.UtilsString.ExtractNumbers(sCislo, False) & _
                                            ", ID_Kontakt=" & IDKontakt & _
                                            ", Datum=getdate(), Datum_Splatnost=getdate(), ID_FormaUhrady=2, Castka=0.0, Castka_Cizi=0.0, " & _
                                            "Castka_Cizi_2=0.0, Castka_Poplatek=0.0, Poznamka='', ID_TypDokladu=6, ID_DruhDokladu=15561" & _
                                            ", ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & _
                                            ", Datum_Vytvoreni=getdate(), Je_Uhrazeno=0" & _
                                            ", ID_Mena=" & Setting.SettingForMenaKurz.HlavniObchodniMena & _
                                            ", ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & _
                                            ", ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & _
                                            ", Zaokrouhleni_Styl=" & Config.[Global].Documents.Output.O.RoundStyle & _
                                            ", Zaokrouhleni_Typ=" & Config.[Global].Documents.Output.O.RoundType & _
                                            ", Kurz=1.0 where ID=" & i, NETCore.Database.Connection)
        ' A Nothing number is stored as an empty string.
        cmd.Parameters.AddWithValue("@Cislo", If(sCislo, ""))
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)
        Return i
    End Function

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        Start()
    End Sub


    Private Sub LblInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblInfo.Click

    End Sub
End Class
