' A dialog for editing one product item row of a project task, identified by ID. The constructor
' stores partner, task and currency IDs, then Nacist reads the row into the product picker, note
' box and price control. When the form closes with OK, ValidateForm and OnSaveForm write the price
' and then the row; Cancel in insert mode deletes the row instead. The flags iLoaded, bLoadFailed
' and bSaveFailed link loading, product changes and closing.
Imports Core.NETCore.UI
Imports Core.NETCore
Imports InterfaceDefinition

Public Class frmAddProductItem

    Private iIDPartner As Integer = -1
    Private iIDTask As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Stays False until Nacist has finished, so any OnKartaChange raised during construction does
    ''' not replace the stored price with catalog prices.
    ''' </summary>
    Dim iLoaded As Boolean = False
    ''' <summary>
    ''' Set when loading throws; ValidateForm then returns False, so pressing OK cannot save a form
    ''' that was never filled.
    ''' </summary>
    Dim bLoadFailed As Boolean = False
    ''' <summary>
    ''' Reset at the start of each save so that a failure on an earlier OK does not block a later
    ''' successful attempt.
    ''' </summary>
    Dim bSaveFailed As Boolean = False

#Region " Windows Form Designer generated code "


    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDTask As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Mode As Ixleza.Controls.Enums.OpenModeList)
        MyBase.New()

        InitializeComponent()
        Me.ID = ID
        iIDPartner = IDPartner
        iIDTask = IDTask
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi

        Me.OpenMode = Mode
        ' Runs only after ID, the partner, currency IDs and OpenMode are assigned, because it
        ' reads all of them.
        Nacist()
        iLoaded = True
    End Sub

    Private Sub Nacist()


        Dim objCommand As _
            New SqlClient.SqlCommand
        Dim objReader As SqlClient.SqlDataReader = Nothing

        objCommand.Connection = Database.Connection

        Try

            ' The row is expected to exist even for a new item; if no row matches, the controls
            ' keep their defaults.
            objCommand.CommandText = "SELECT * FROM PROJECT_Items_Products WHERE ID=" & ID
            objReader = objCommand.ExecuteReader()

            If objReader.Read Then
                ' Appending "" turns a DBNull into an empty string, and Val("") gives 0, so a
                ' missing product loads as 0.
                Synaptic_Vydej_Sluzba1.IDSluzba = Val(objReader.Item("IDProduct") & "")
                TxtPoznamka.Text = Trim(objReader.Item("Poznamka") & "")

                If OpenMode = Ixleza.Controls.Enums.OpenModeList.Insert_New_Row Then
                    ' Passes the foreign currency rate for this partner and True only when the
                    ' form was opened to insert a new row.
                    CtlProductItemPrice1.Nacist(ID, False, iIDMena, iIDMenaCizi, _
                                                Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.DateAndRange, iIDMenaCizi, iIDPartner).exRate, _
                                                 IIf(OpenMode = Ixleza.Controls.Enums.OpenModeList.Insert_New_Row, True, False), Core.Setting.SettingForMenaKurz.RateDivide, iIDPartner)
                Else
                    CtlProductItemPrice1.Nacist(ID, False, iIDMena, iIDMenaCizi, _
                                                Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.DateAndRange, iIDMenaCizi, iIDPartner).exRate, _
                                                 IIf(OpenMode = Ixleza.Controls.Enums.OpenModeList.Insert_New_Row, True, False), Core.Setting.SettingForMenaKurz.RateDivide, iIDPartner)
                End If
            End If

            objReader.Close()

        Catch ex As Exception
            bLoadFailed = True
            ErrorHandler.HandleErr(ex, _
                           System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(objReader, objCommand)
        End Try
    End Sub

    Private Sub OnSaveForm()
        bSaveFailed = False
        Dim objCommand As _
           New SqlClient.SqlCommand

        objCommand.Connection = Database.Connection
        Try

            ' The price is saved before the item row is updated. Exceptions from either step go to
            ' ErrorHandler and are not rethrown; the failure is recorded so the form stays open.
            CtlProductItemPrice1.Ulozit(ID, False, 0)

            objCommand.CommandText = "UPDATE" & vbTab & vbTab & _
                                "PROJECT_Items_Products SET" & vbTab & vbTab & _
                                "IDTask=" & iIDTask & ", " & vbTab & vbTab & vbTab & _
                                "IDPartner=" & iIDPartner & ", " & vbTab & vbTab & vbTab & _
                                "IDProduct=" & Synaptic_Vydej_Sluzba1.IDSluzba & ", " & vbTab & vbTab & vbTab & _
                                "Poznamka=@Poznamka" & " " & " " & _
                                "WHERE" & vbTab & vbTab & _
                                "ID=" & ID
            ' The note is cut to its first 100 characters and sent as a parameter rather than
            ' joined into the SQL text.
            objCommand.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text, 100))

            objCommand.ExecuteNonQuery()

        Catch ex As Exception
            bSaveFailed = True
            ErrorHandler.HandleErr(ex, _
        System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(objCommand)
        End Try
    End Sub

    Private Sub frmAddProductItem_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' A failed validation or a failed save cancels the close, so the dialog stays open
            ' with the user's input intact.
            If ValidateForm() Then OnSaveForm() Else e.Cancel = True
            If bSaveFailed Then e.Cancel = True
        ElseIf OpenMode = Ixleza.Controls.Enums.OpenModeList.Insert_New_Row AndAlso Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' Removes the row that was created for this new item, because the user abandoned it.
            OnDeleteNewCanceled()
        End If
    End Sub

    Private Function ValidateForm() As Boolean
        ' A load failure makes validation fail, which in turn keeps the form from closing with OK.
        If bLoadFailed Then Return False
        If Synaptic_Vydej_Sluzba1.IDSluzba > 0 Then

            Return True
        Else : Return True
        End If


    End Function
    Private Sub OnDeleteNewCanceled()
        Dim objCommand As _
            New SqlClient.SqlCommand

        objCommand.Connection = Database.Connection
        Try

            objCommand.CommandText = "DELETE " & _
                                     " PROJECT_Items_Products WHERE ID=" & ID
            objCommand.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, _
        System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(objCommand)
        End Try

    End Sub

    ''' <summary>
    ''' After loading, choosing another product sets the price control's counter price and total
    ''' discount percentage from the partner's catalog price.
    ''' </summary>
    Private Sub Synaptic_Vydej_Sluzba1_OnKartaChange(ByVal cSluzbaID As Integer) Handles Synaptic_Vydej_Sluzba1.OnKartaChange
        If iLoaded Then
            Dim cCena As InterfaceDefinition.RALMETEC.CatalogItemPrice
            cCena = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPartner, cSluzbaID, False)

            CtlProductItemPrice1.CenaMO = cCena.CenaPultova
            CtlProductItemPrice1.Sleva_Procenta = cCena.RabatCelkem

        End If


    End Sub



#End Region


#Region " WIN Form "
#End Region
End Class
