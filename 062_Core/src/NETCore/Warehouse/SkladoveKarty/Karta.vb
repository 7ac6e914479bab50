' Reads and writes per-card values of SKLAD_Karty by card ID: minimum and maximum stock, FIFO
' balance and reservation, stock price, product, and the min/max lock columns. It also logs
' min/max changes to SKLAD_Karty_ChangeHistory. Single-column reads go through Hodnota or Stav,
' which pass the ID as @ID to Database.Scalar, and a missing row or NULL reaches the number
' conversion as empty text. MinMaxLock carries the lock: Nacti builds it from an open reader and
' Parametry puts it onto an UPDATE command, and Skupina reuses both for its own table. A shared
' interface handed in through SetNew, and a small position picker dialog, complete the class.
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Skladove karty (SKLAD_Karty): ID karty drzi Core.Shared.NETCore.Sklad.SkladoveKarty.Karta (038);
''' tato trida pridava minimalni a maximalni stav karty, zustatek karty a jeji skladovou cenu.
''' </summary>
Public Class Karta
    Inherits Global.Core.Shared.NETCore.Sklad.SkladoveKarty.Karta

    ''' <summary>
    ''' The setter writes the column directly and adds no SKLAD_Karty_ChangeHistory row; only
    ''' SetMinimumMaximum logs the change.
    ''' </summary>
    Public Shared Property MinimumMJ(ByVal IDKarta As Integer) As Double
        Get
            Return Stav(IDKarta, "Minimum_MJ")
        End Get
        Set(ByVal Value As Double)
            Nastavit(IDKarta, "Minimum_MJ", Value)
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as MinimumMJ, with the column Maximum_MJ.
    ''' </summary>
    Public Shared Property MaximumMJ(ByVal IDKarta As Integer) As Double
        Get
            Return Stav(IDKarta, "Maximum_MJ")
        End Get
        Set(ByVal Value As Double)
            Nastavit(IDKarta, "Maximum_MJ", Value)
        End Set
    End Property

    ''' <summary>
    ''' Sloupec is spliced into the SQL text as a column name, so it must be a column of
    ''' SKLAD_Karty; only the card ID goes in as a parameter.
    ''' </summary>
    Private Shared Function Stav(ByVal IDKarta As Integer, ByVal Sloupec As String) As Double
        Return Database.cSysnum(Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Karty WHERE ID=@ID", "@ID", IDKarta) & "")
    End Function

    ''' <summary>
    ''' The count returned by Database.Execute is ignored, so an ID with no card changes nothing and
    ''' reports nothing.
    ''' </summary>
    Private Shared Sub Nastavit(ByVal IDKarta As Integer, ByVal Sloupec As String, ByVal Value As Double)
        Database.Execute("UPDATE SKLAD_Karty SET " & Sloupec & "=@Value WHERE ID=@ID", "@Value", Value, "@ID", IDKarta)
    End Sub

    ''' <summary>
    ''' Shared, so the whole process holds one instance; it stays Nothing until SetNew is called.
    ''' </summary>
    Private Shared iInterface As IxlezaInterface_Karta = Nothing

    ''' <summary>Rozhrani casti Sklad, ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Karta)
        iInterface = Value
    End Sub

    ''' <summary>
    ''' Returns whatever SetNew stored last, Nothing before the first call, with no check.
    ''' </summary>
    Public Shared Function GetNew() As IxlezaInterface_Karta
        Return iInterface
    End Function

    ''' <summary>Zustatek karty v merne jednotce.</summary>
    Public Structure Zustatek
        ''' <summary>
        ''' Filled from MJ_FIFO.
        ''' </summary>
        Public MJSkladem As Double
        ''' <summary>K dispozici (skladem, zde bez rezervaci).</summary>
        Public MJDispozice As Double
        ''' <summary>Rezervovano (MJ_Rezervace).</summary>
        Public MJRezervace As Double
    End Structure

    ''' <summary>Zustatek karty (MJ_FIFO); neexistujici karta ma 0.</summary>
    Public Shared ReadOnly Property MJZustatek(ByVal ID As Integer) As Zustatek
        Get
            ' MJ_FIFO and MJ_Rezervace are read by two separate queries, each through Hodnota.
            Dim Skladem As Double = Database.cSysnum(Hodnota("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", ID) & "")
            ' Reservation is reported but not subtracted: with MJ_FIFO 10 and MJ_Rezervace 3 this
            ' gives MJDispozice 10, while the (IDProdukt, IDSklad) overload gives 7.
            Return New Zustatek With {.MJSkladem = Skladem, .MJDispozice = Skladem, .MJRezervace = Database.cSysnum(Hodnota("SELECT MJ_Rezervace FROM SKLAD_Karty WHERE ID=@ID", ID) & "")}
        End Get
    End Property

    ''' <summary>Skladova (prumerna) cena za MJ (Cena_Skladova); neexistujici karta ma 0.</summary>
    Public Shared ReadOnly Property Cena_Skladova(ByVal ID As Integer) As Double
        Get
            Return Database.cSysnum(Hodnota("SELECT Cena_Skladova FROM SKLAD_Karty WHERE ID=@ID", ID) & "")
        End Get
    End Property

    ''' <summary>Produkt karty (SKLAD_Karty.ID_Produkt); neexistujici karta ma -1.</summary>
    Public Shared ReadOnly Property IDProdukt(ByVal ID As Integer) As Integer
        Get
            ' Val turns the empty text of a missing row or NULL into 0.
            Dim v As Integer = CInt(Val(Hodnota("SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID", ID) & ""))
            ' Any value not above zero becomes -1, so a stored 0 or a negative ID reads the same
            ' as a missing card.
            Return If(v > 0, v, -1)
        End Get
    End Property

    ''' <summary>
    ''' Vyber skladove pozice skladu IDSklad v seznamu (SKLAD_CIS_Pozice); vraci ID vybrane pozice,
    ''' -1 = nevybrano.
    ''' </summary>
    Public Shared Function GetPositionList(ByVal MultiSelect As Boolean, ByVal IDSklad As Integer) As Integer
        Dim Seznam As New DataTable
        ' The LEFT JOIN with isnull(ID_Sklad,@IDSklad)=@IDSklad keeps positions of this warehouse
        ' and also positions without a SKLAD_CIS_Pozice row or with NULL ID_Sklad; for IDSklad 5,
        ' a position of warehouse 5 stays, one of warehouse 7 is dropped, one with NULL stays.
        ' Rows are sorted by position name.
        Using ad As New SqlDataAdapter("SELECT Pozice.ID, Pozice.Position as Pozice FROM (" & Locations.Location.TablePositionsWithPattern & ") Pozice LEFT JOIN SKLAD_CIS_Pozice ON SKLAD_CIS_Pozice.ID=Pozice.ID WHERE isnull(SKLAD_CIS_Pozice.ID_Sklad,@IDSklad)=@IDSklad ORDER BY Pozice.Position", Database.Connection)
            ad.SelectCommand.Parameters.AddWithValue("@IDSklad", IDSklad)
            ad.Fill(Seznam)
            Database.Close(ad.SelectCommand)
        End Using
        ' The dialog is built in code, with its title passed through TSaver.TranslateObject, and
        ' the Using block disposes it after ShowDialog returns.
        Using f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Skladové pozice"), .Width = 320, .Height = 400, .StartPosition = FormStartPosition.CenterParent}
            ' Bound to the DataTable: the list shows the Pozice column and SelectedValue yields
            ' the row's ID.
            Dim lst As New ListBox With {.Name = "lstPozice", .Dock = DockStyle.Fill, .DataSource = Seznam, .DisplayMember = "Pozice", .ValueMember = "ID"}
            Dim ok As New Button With {.Name = "btnOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(lst)
            f.Controls.Add(ok)
            ' AcceptButton lets Enter confirm the dialog the same way as the OK button.
            f.AcceptButton = ok
            ' Closing the window any other way, or an empty list where nothing can be selected,
            ' gives -1.
            If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedValue Is Nothing Then Return -1
            Return CInt(lst.SelectedValue)
        End Using
    End Function

    Private Shared Function Hodnota(ByVal SQL As String, ByVal ID As Integer) As Object
        Return Database.Scalar(SQL, "@ID", ID)
    End Function


    ''' <summary>Zustatek karty produktu IDProdukt na skladu IDSklad (MJ_FIFO, rezervace MJ_Rezervace); bez karty 0.</summary>
    Public Shared ReadOnly Property MJZustatek(ByVal IDProdukt As Integer, ByVal IDSklad As Integer) As Core.[Shared].NETCore.Sklad.SkladoveKarty.ZustatekSkladoveKarty
        Get
            Dim r As New Core.[Shared].NETCore.Sklad.SkladoveKarty.ZustatekSkladoveKarty
            ' The aggregates run over all cards of the product in the warehouse, and isnull on the
            ' sums turns "no card" into 0, so the query returns one row even when nothing matches.
            Dim cm As New SqlCommand("SELECT isnull(sum(MJ_FIFO),0), isnull(sum(MJ_Rezervace),0) FROM SKLAD_Karty WHERE ID_Produkt=@Produkt AND ID_Sklad=@Sklad", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@Produkt", IDProdukt)
                cm.Parameters.AddWithValue("@Sklad", IDSklad)
                rd = cm.ExecuteReader
                ' If no row is read, r is returned with the fields it was created with.
                If rd.Read Then
                    r.MJSkladem = Database.cSysnum(rd(0) & "")
                    r.MJRezervace = Database.cSysnum(rd(1) & "")
                    ' Available = on stock − reserved: 10 on stock and 3 reserved give 7; it goes
                    ' negative when reservations exceed stock.
                    r.MJDispozice = r.MJSkladem - r.MJRezervace
                End If
            Finally
                ' Runs even when the query throws, closing the reader before the command.
                Database.Close(rd, cm)
            End Try
            Return r
        End Get
    End Property
    ''' <summary>Zamek minima a maxima (kdo, kdy, proc a do kdy je nesmi prepsat import ani system).</summary>
    Public Class MinMaxLock
        ''' <summary>
        ''' Lock flag; stored as 1 or 0 and read back as locked for any nonzero value.
        ''' </summary>
        Public HoldMin As Boolean
        Public HoldMinDate As Date
        Public HoldMinReason As String
        Public HoldMinIDUser As Integer
        ''' <summary>
        ''' Date.MinValue stands for "no end date" and is written as NULL.
        ''' </summary>
        Public HoldMinDateValid As Date

        Public Sub New(ByVal HoldMin As Boolean, ByVal HoldMinDate As Date, ByVal HoldMinReason As String, ByVal HoldMinIDUser As Integer, ByVal HoldMinDateValid As Date)
            Me.HoldMin = HoldMin
            Me.HoldMinDate = HoldMinDate
            Me.HoldMinReason = HoldMinReason
            Me.HoldMinIDUser = HoldMinIDUser
            Me.HoldMinDateValid = HoldMinDateValid
        End Sub

        ''' <summary>
        ''' Reads only the first row and expects columns named HoldMin, HoldMinDate, HoldMinReason,
        ''' HoldMinIDUser and HoldMinDateValid; without a row it returns an unlocked lock with
        ''' MinValue dates, empty reason and user -1.
        ''' </summary>
        Friend Shared Function Nacti(ByVal rd As SqlDataReader) As MinMaxLock
            If Not rd.Read Then Return New MinMaxLock(False, Date.MinValue, "", -1, Date.MinValue)
            ' NULL dates become Date.MinValue, so a NULL HoldMinDateValid written by Parametry
            ' comes back as MinValue.
            Return New MinMaxLock(Val(rd("HoldMin") & "") <> 0, If(IsDBNull(rd("HoldMinDate")), Date.MinValue, CDate(rd("HoldMinDate"))), rd("HoldMinReason") & "",
                                  CInt(Val(rd("HoldMinIDUser") & "")), If(IsDBNull(rd("HoldMinDateValid")), Date.MinValue, CDate(rd("HoldMinDateValid"))))
        End Function

        ''' <summary>
        ''' Adds the five lock parameters whose names both the card UPDATE and the Skupina SET list
        ''' use; the caller adds the key parameters itself.
        ''' </summary>
        Friend Sub Parametry(ByVal cm As SqlCommand)
            cm.Parameters.AddWithValue("@HoldMin", If(HoldMin, 1, 0))
            cm.Parameters.AddWithValue("@HoldMinDate", HoldMinDate)
            cm.Parameters.AddWithValue("@HoldMinReason", HoldMinReason & "")
            cm.Parameters.AddWithValue("@HoldMinIDUser", HoldMinIDUser)
            ' The CObj is needed so both branches of If are Object; MinValue is sent as DBNull.
            cm.Parameters.AddWithValue("@HoldMinDateValid", If(HoldMinDateValid = Date.MinValue, CObj(DBNull.Value), HoldMinDateValid))
        End Sub
    End Class

    ''' <summary>Zamek minima a maxima karty (SKLAD_Karty.HoldMin...).</summary>
    Public Shared Property LockMinMax(ByVal ID As Integer) As MinMaxLock
        Get
            ' A card ID with no row yields the unlocked default from Nacti.
            Dim cm As New SqlCommand("SELECT HoldMin, HoldMinDate, HoldMinReason, HoldMinIDUser, HoldMinDateValid FROM SKLAD_Karty WHERE ID=@ID", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                rd = cm.ExecuteReader
                Return MinMaxLock.Nacti(rd)
            Finally
                Database.Close(rd, cm)
            End Try
        End Get
        Set(ByVal Value As MinMaxLock)
            ' Value must not be Nothing, because its Parametry supplies the five lock parameters
            ' after @ID is added.
            Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET HoldMin=@HoldMin, HoldMinDate=@HoldMinDate, HoldMinReason=@HoldMinReason, HoldMinIDUser=@HoldMinIDUser, HoldMinDateValid=@HoldMinDateValid WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Value.Parametry(cm)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Nastavi minimum a maximum karty (Minimum_MJ, Maximum_MJ) a zapise zmenu do historie karty
    ''' (SKLAD_Karty_ChangeHistory) se zpusobem Zdroj a prihlasenym uzivatelem.
    ''' </summary>
    Public Shared Sub SetMinimumMaximum(ByVal ID As Integer, ByVal Minimum As Double, ByVal Maximum As Double, ByVal Zdroj As GlobalEnums.ChangeHistorySourceType)
        ' Both statements go in one command and one round trip; the INSERT runs whatever number of
        ' rows the UPDATE changed.
        Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET Minimum_MJ=@Min, Maximum_MJ=@Max WHERE ID=@ID; " &
                                 "INSERT INTO SKLAD_Karty_ChangeHistory (ID_SkladKarta, Datum, ID_Uzivatel, New_Min, New_Max, ID_Zpusob) VALUES (@ID, getdate(), @IDUser, @Min, @Max, @Zpusob)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Min", Minimum)
            cm.Parameters.AddWithValue("@Max", Maximum)
            ' Reads the logged-in user through CurrentConnection.mdCurrent, so a current user must
            ' be set before calling.
            cm.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
            ' The enum is stored as its integer value in ID_Zpusob.
            cm.Parameters.AddWithValue("@Zpusob", CInt(Zdroj))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
