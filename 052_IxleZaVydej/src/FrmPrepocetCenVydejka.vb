' Bulk recalculation of prices on a list of issue-document IDs passed to the constructor. For each
' document, PrepocetCen reads its item rows, raises each stored purchase unit price by the
' percentage in nmProcento and hands the result to GetCeny, which builds a Ceny value.
' UpdatePolozkaVydejky then writes that value back to the row. The run starts only after the OK
' button's Yes confirmation, and progress is reported to the main form per document and cleared
' afterwards.
Imports Core

Public Class FrmPrepocetCenVydejka

#Region "Coding - Variables, Structure , Enumurations "

    ''' <summary>
    ''' Document IDs kept from the constructor; read by the confirmation message and by the
    ''' recalculation loop.
    ''' </summary>
    Private iIDs As List(Of Int32)

#End Region

#Region "Coding - Constructors & Load "

    ''' <summary>
    ''' The list is stored as given, so a Nothing list makes iIDs.Count throw once OK is clicked.
    ''' </summary>
    Public Sub New(ByVal _IDsVydejky As List(Of Int32))
        InitializeComponent()

        iIDs = _IDsVydejky
    End Sub

#End Region

#Region "Coding - Methods "

    ''' <summary>Přepočte cenu (hromadně) u vybraných výdejek</summary>
    Private Sub PrepocetCen()
        Dim sqlCommand As New Data.SqlClient.SqlCommand
        Dim sqlDataReaderPolozky As Data.SqlClient.SqlDataReader = Nothing


        sqlCommand.Connection = NETCore.Database.Connection
        Dim i As Int32 = 0

        Try
            ' One reader per document; it is closed before the next document's ExecuteReader
            ' reuses the same command.
            For i = 0 To iIDs.Count - 1


                NETCore.UserInterface.MainForm.GetNew.RaiseProgress(iIDs.Count, i + 1, "Probíhá přepočet cen. DL :" + NETCore.Warehouse.Vydejka.Cislo(iIDs(i)) + " ")

                ' Item rows are selected by ID_Prijemka equal to the document ID; the ID is an
                ' Int32, so only digits are concatenated into the text.
                sqlCommand.CommandText = "SELECT * FROM DOKLADY_Polozky WITH (NOLOCK) WHERE ID_Prijemka=" & iIDs(i)
                sqlDataReaderPolozky = sqlCommand.ExecuteReader()

                Dim Cena As Double
                Dim Ceny As Ceny
                Dim CenaMJ As Double
                Dim Mnozstvi As Double
                Dim DPHSazba As Double
                Dim Sleva As Double
                Dim IDPolozka As Int32

                Do While sqlDataReaderPolozky.Read()

                    ' Appending "" turns a DBNull ID into an empty string, which Val converts to
                    ' 0.
                    IDPolozka = Val(sqlDataReaderPolozky.Item("ID") & "")
                    Cena = NETCore.Database.cSysnum(sqlDataReaderPolozky.Item("Cena_MJ_Nakupni"))
                    ' Markup on the purchase price, e.g. Cena 200 and nmProcento 15 gives 200 + 2
                    ' * 15 = 230.
                    CenaMJ = Cena + ((Cena / 100.0) * nmProcento.Value)

                    Mnozstvi = NETCore.Database.cSysnum(sqlDataReaderPolozky.Item("Mnozstvi_Vydej"))
                    DPHSazba = NETCore.Database.cSysnum(sqlDataReaderPolozky.Item("DPHSazba"))
                    ' With the discount fixed at zero, the PoSleve prices equal the plain ones and
                    ' SlevaCastka becomes 0.
                    Sleva = 0

                    Ceny = GetCeny(CenaMJ, Mnozstvi, DPHSazba, Sleva)

                    UpdatePolozkaVydejky(IDPolozka, Ceny)
                Loop
                sqlDataReaderPolozky.Close()
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(sqlDataReaderPolozky, sqlCommand)
        End Try

        ' Runs after the Finally block even when an error occurred, so the progress display is
        ' always reset.
        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>Aktualizuje konkrétní položku výdejky</summary>
    ''' <param name="IDPolozka">ID položky výdejky</param>
    Private Sub UpdatePolozkaVydejky(ByVal IDPolozka As Int32, ByVal Ceny As Ceny)
        Dim sqlCommand As New Data.SqlClient.SqlCommand

        ' Any failure here is reported, and the caller's loop continues with the next item.
        Try
            ' Foreign-currency columns receive the same values as the domestic ones, and every
            ' column of the row is overwritten.
            sqlCommand.CommandText = "UPDATE     DOKLADY_Polozky SET " & _
                                     "               Cena_MJ=" & NETCore.Database.cSQLnum(Ceny.CenaMJ) & "," & _
                                     "                    Cena_Celkem=" & NETCore.Database.cSQLnum(Ceny.CenaCelkem) & "," & _
                                     "                    Cena_MJ_Cizi=" & NETCore.Database.cSQLnum(Ceny.CenaMJ) & "," & _
                                     "                    Cena_Celkem_Cizi=" & NETCore.Database.cSQLnum(Ceny.CenaCelkem) & "," & _
                                     "                    Cena_MJ_DPH=" & NETCore.Database.cSQLnum(Ceny.CenaMJDPH) & "," & _
                                     "                    Cena_Celkem_DPH=" & NETCore.Database.cSQLnum(Ceny.CenaCelkemDPH) & "," & _
                                     "                    Cena_MJ_PoSleve=" & NETCore.Database.cSQLnum(Ceny.CenaMJPoSleve) & "," & _
                                     "                    Cena_Celkem_PoSleve=" & NETCore.Database.cSQLnum(Ceny.CenaCelkemPoSleve) & "," & _
                                     "                    Sleva_Procenta=" & NETCore.Database.cSQLnum(Ceny.SlevaProcenta) & "," & _
                                     "                    Sleva_Castka=" & NETCore.Database.cSQLnum(Ceny.SlevaCastka) & _
                                     " WHERE      ID=" & IDPolozka

            sqlCommand.Connection = NETCore.Database.Connection
            sqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(sqlCommand)

        End Try
    End Sub

    ''' <summary>Vypočítá ceny položky a vrátí je jako strukturu Ceny</summary>
    ''' <param name="CenaMJ">Cena za MJ</param>
    ''' <param name="Mnozstvi">Mnozstvi</param>
    ''' <param name="DPHHodnota">Hodnota DPH</param>
    Public Function GetCeny(ByVal CenaMJ As Double, ByVal Mnozstvi As Double, ByVal DPHHodnota As Double, ByVal SlevaProcento As Double) As Ceny
        Dim Polozka As New Ceny

        Polozka.CenaMJ = CenaMJ
        Polozka.CenaCelkem = CenaMJ * Mnozstvi
        ' The DPH fields store the Celkem result of NUMERIC_DPH_Vypocet minus the base price. CInt
        ' rounds the rate half to even, so 12.5 becomes 12.
        Polozka.CenaMJDPH = CoreOld.NUMERIC_DPH_Vypocet(CenaMJ, CInt(DPHHodnota)).Celkem - Polozka.CenaMJ
        Polozka.CenaCelkemDPH = CoreOld.NUMERIC_DPH_Vypocet(Polozka.CenaCelkem, CInt(DPHHodnota)).Celkem - Polozka.CenaCelkem
        ' E.g. CenaCelkem 460 with SlevaProcento 10 gives 414 after discount and a SlevaCastka of
        ' 46.
        Polozka.CenaMJPoSleve = (Polozka.CenaMJ * (1 - SlevaProcento / 100))
        Polozka.CenaCelkemPoSleve = (Polozka.CenaCelkem * (1 - SlevaProcento / 100))
        Polozka.SlevaCastka = Polozka.CenaCelkem - Polozka.CenaCelkemPoSleve
        Polozka.SlevaProcenta = SlevaProcento


        Return Polozka
    End Function

#End Region

#Region "Coding - Events - Button Click - Řeší události kliknutí na tlačítka"

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Only a Yes answer starts the recalculation; the form stays open afterwards.
        If Ixleza.Controls.UI.MsgboxTranslated("Přejete si spustit přepočet cen ?" & vbCrLf & "Počet výdejek : " & iIDs.Count, MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            PrepocetCen()
        End If
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Cancel is set before closing so the caller of ShowDialog can tell the form was
        ' dismissed.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Prices computed for one item by GetCeny; UpdatePolozkaVydejky maps each field onto its
    ''' column.
    ''' </summary>
    Public Structure Ceny
        Public CenaMJ As Double
        Public CenaCelkem As Double
        Public CenaMJDPH As Double
        Public CenaCelkemDPH As Double
        Public CenaMJPoSleve As Double
        Public CenaCelkemPoSleve As Double
        Public SlevaProcenta As Double
        Public SlevaCastka As Double
    End Structure
End Class
