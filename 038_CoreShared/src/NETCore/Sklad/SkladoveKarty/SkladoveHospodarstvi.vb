' Reads and creates rows of SKLAD_Karty, each keyed by ID_Produkt and ID_Sklad. Karta finds a card
' ID for a product and warehouse, and can fill a new card from the default minimum and maximum
' settings; it also reads a card's warehouse and a product's ID_MJ_Prodejni. Skupina sums MJ_FIFO
' over all cards of products sharing one ID_Parent. Every member builds its SQL from integer IDs,
' runs it on the shared Database.Connection and releases the command through Database.Close.
Namespace NETCore.Sklad.SkladoveKarty
#Region "Sklad - Sker MJ"
Public Class Karta

    ''' <summary>
    ''' Looks up the card by product and warehouse and returns its ID. If there is no card and
    ''' CreateIfNoExist is set, it writes the card's fields into the row under a new ID. Otherwise,
    ''' or on any error, it returns -1.
    ''' </summary>
    Public Shared Function GetID(ByVal IDProdukt As Integer, ByVal IDSklad As Integer, Optional ByVal CreateIfNoExist As Boolean = False) As Integer
        Dim CMD As New SqlClient.SqlCommand
        Dim objReader As SqlClient.SqlDataReader = Nothing

        CMD.Connection = Database.Connection
        Try
            CMD.CommandText = "SELECT ID from SKLAD_Karty with (nolock) " &
                        "WHERE  ID_Produkt=" & IDProdukt.ToString & " AND " &
                        "       ID_Sklad=" & IDSklad.ToString
            objReader = CMD.ExecuteReader
            ' Returning from inside the Try still runs the Finally block, so the reader is closed
            ' on this path too.
            If objReader.Read() Then
                Return Val(objReader.Item("ID") & "")
            End If
            ' The reader has to be closed before the same command and connection run the UPDATE,
            ' because an open data reader blocks further commands on its connection.
            objReader.Close()

            If CreateIfNoExist Then
                'vytvoř kartu pokud neexistuje
                Dim IDNew As Integer = Database.NewID("SKLAD_Karty")
                ' Sets the row under IDNew as a fresh card. The receipt and issue counters start
                ' at zero, and the minimum and maximum come from the product settings.
                CMD.CommandText = "UPDATE     SKLAD_Karty SET " &
                        "       ID_Sklad=" & IDSklad.ToString & " , " &
                        "           ID_Produkt=" & IDProdukt.ToString & " , " &
                        "           Minimum_MJ=" & Database.cSQLnum(Setting.SettingForSkladProdukty.SkladovaKartaMinimum) & " , " &
                        "           Maximum_MJ=" & Database.cSQLnum(Setting.SettingForSkladProdukty.SkladovaKartaMaximum) & " , " &
                        "           MJ_Prijem=0 , " &
                        "           MJ_Vydej=0 , " &
                        "           Is_Archived=0 , " &
                        "           Is_Deleted=0 " &
                        "WHERE      ID=" & IDNew
                CMD.ExecuteNonQuery()
                Return IDNew
            Else
                Return -1
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(objReader, CMD)
        End Try

    End Function

    Public Shared ReadOnly Property IDSklad(ByVal ID As Integer) As Integer
        Get
            Dim CMD As New SqlClient.SqlCommand("SELECT ID_Sklad FROM SKLAD_Karty with (nolock) WHERE ID=" & ID.ToString, Database.Connection)
            ' When no card matches, ExecuteScalar yields Nothing, which concatenates to an empty
            ' string, and Val turns that into 0. A result of 0 therefore means no card was found.
            Dim IDSkladu As Integer = Val(CMD.ExecuteScalar & "")
            Database.Close(CMD)
            Return IDSkladu
        End Get
    End Property

    Public Shared ReadOnly Property IDMj(ByVal IDSkupina As Integer) As Integer
        Get
            Dim CMD As SqlClient.SqlCommand = Nothing
            Dim MJ As Integer = -1
            Try
                ' The query looks the ID up in SKLAD_Produkty and returns that product's
                ' ID_MJ_Prodejni.
                CMD = New SqlClient.SqlCommand("SELECT ID_MJ_Prodejni FROM SKLAD_Produkty with (nolock) WHERE ID=" & IDSkupina.ToString,
                                               Database.Connection)
                MJ = Val(CMD.ExecuteScalar & String.Empty)
            Catch ex As Exception
                ' Any error gives -1, while a missing product row gives 0 through Val of an empty
                ' string.
                MJ = -1
            Finally
                Database.Close(CMD)
            End Try

            Return MJ
        End Get
    End Property

End Class

Public Class Skupina
    Public Shared ReadOnly Property MJSkladem(ByVal IDSkupina As Integer, ByVal IDSklad As Integer,
                                              Optional ByVal VsechnySklady As Boolean = False, Optional ByVal JenHlavni As Boolean = False) As Double
        Get
            Dim CMD As SqlClient.SqlCommand = Nothing
            Try
                ' With HAVING on both group keys, the result is the sum for one group in one
                ' warehouse. For example, two cards holding 3 and 4.5 give 7.5.
                If VsechnySklady = False Then
                    CMD = New SqlClient.SqlCommand("SELECT     sum(MJ_FIFO) as MJ_FIFO " &
                                                   "FROM       SKLAD_Karty with(nolock) " &
                                                   "INNER JOIN " &
                                                   "          SKLAD_Produkty with(nolock) " &
                                                   "ON SKLAD_Karty.ID_Produkt = SKLAD_Produkty.ID " &
                                                   "GROUP BY   SKLAD_Produkty.ID_Parent,SKLAD_Karty.ID_Sklad " &
                                                   "HAVING     SKLAD_Produkty.ID_Parent=" & IDSkupina.ToString & " AND " &
                                                   "           SKLAD_Karty.ID_Sklad=" & IDSklad.ToString, Database.Connection)
                Else

                    ' Sums only cards in warehouses whose ID_Level is 1, grouped by ID_Parent
                    ' alone, so the result combines all of those warehouses.
                    CMD = New SqlClient.SqlCommand("SELECT     sum(MJ_FIFO) as MJ_FIFO " &
                                                   "FROM       SKLAD_Karty with(nolock) " &
                                                   "           INNER JOIN " &
                                                   "          SKLAD_Produkty with(nolock) " &
                                                   "          ON SKLAD_Karty.ID_Produkt = SKLAD_Produkty.ID " &
                                                   "			LEFT JOIN PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad " &
                                                   "WHERE      PROVOZOVNY_CIS_Sklady.ID_Level=1 " &
                                                   "GROUP BY   SKLAD_Produkty.ID_Parent " &
                                                   "HAVING      " &
                                                   "SKLAD_Produkty.ID_Parent=" & IDSkupina.ToString, Database.Connection)

                End If

                ' Assigning to the property name sets the value that is returned when the Get ends
                ' normally.
                MJSkladem = Database.cSysnum(CMD.ExecuteScalar & "")

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                ' An error is reported through ErrorHandler and yields 0, the same value as an
                ' empty stock.
                Return 0
            Finally
                If CMD IsNot Nothing Then Database.Close(CMD)
            End Try
        End Get

    End Property


End Class

#End Region


End Namespace
