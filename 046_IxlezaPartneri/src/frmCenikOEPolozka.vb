' Shows and edits one row of SYSTEM_Kontakty_CenikOE for one partner. The constructor stores the
' row ID, the partner and the open mode, then calls Nacist to fill the fields from the database.
' Events raised by the form base drive everything after that. OnValidateForm can block a save,
' OnSaveForm writes every field back with an UPDATE, and OnDeleteNewCanceled removes the row by
' ID. Because saving only ever runs an UPDATE, it changes nothing unless a row with this ID
' already exists.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmCenikOEPolozka

    ''' <summary>
    ''' Stays -1 until the constructor sets it. It picks the currency for the labels and is written
    ''' to ID_Partner on save.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal Mode As Controls.Enums.OpenModeList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        Me.iIDPartner = IDPartner
        Me.OpenMode = Mode
        ' Nacist must come after ID and iIDPartner are set, because both the query and the
        ' currency lookup read them.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim oCom As SqlClient.SqlCommand = Nothing
        Dim oDR As SqlClient.SqlDataReader = Nothing
        Try

            ' The currency abbreviation is taken from the partner's price-list currency and shown
            ' on all three price labels.
            lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(iIDPartner)).Zkratka
            lblMena2.Text = lblMena.Text
            lblMena3.Text = lblMena.Text

            ' If no row has this ID, Read returns False and every field keeps its designer
            ' default.
            oCom = New SqlClient.SqlCommand("SELECT * FROM SYSTEM_Kontakty_CenikOE with (nolock) where ID=" & ID, Core.NETCore.Database.Connection)
            oDR = oCom.ExecuteReader

            If oDR.Read = True Then

                ' Appending "" turns a DBNull column into an empty string before Trim.
                TxtOECislo.Text = Trim(oDR.Item("OENumber") & "")
                txtVyrobce.Text = Trim(oDR.Item("OEBrand") & "")
                txtNazev.Text = Trim(oDR.Item("OEName") & "")

                txtSkupina.Text = Trim(oDR.Item("SortGroup") & "")
                txtPodskupina.Text = Trim(oDR.Item("SortSubgroup") & "")
                txtSortiment.Text = Trim(oDR.Item("SortSortiment") & "")

                ' Prices are read as strings and converted with cSysnum.
                nmCenaNakup1.Value = Core.NETCore.Database.cSysnum(oDR.Item("BuyPrice1") & "")
                nmCenaNakup2.Value = Core.NETCore.Database.cSysnum(oDR.Item("BuyPrice2") & "")
                nmCenaProdej.Value = Core.NETCore.Database.cSysnum(oDR.Item("SellPrice") & "")

            End If

        Catch ex As Exception
            ' The error is reported and not rethrown, so the form still opens with whatever was
            ' filled.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The check on oCom matters because the currency lookup can fail before the command is
            ' created.
            If oCom IsNot Nothing Then Core.NETCore.Database.Close(oDR, oCom)
        End Try
    End Sub

    Private Sub frmCenikOEPolozka_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim oCom As New SqlClient.SqlCommand
        oCom.Connection = Core.NETCore.Database.Connection

        Try
            ' Removes the row with the ID the form was opened with.
            oCom.CommandText = "DELETE SYSTEM_Kontakty_CenikOE where ID=" & Me.ID
            oCom.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(oCom)
        End Try
    End Sub

    Private Sub frmCenikOEPolozka_OnSaveForm() Handles Me.OnSaveForm
        Dim oCom As New SqlClient.SqlCommand
        oCom.Connection = Core.NETCore.Database.Connection

        Try

            ' Each text passes through CorrectSQLString with its column's length limit: 20 for
            ' OENumber, 100 for OEName and 50 for the rest. Numbers go through cSQLnum. In UPDATE
            ' mode the IIf adds ", DateUpdated=GetDate()" after SellPrice, so the leading comma in
            ' that fragment is needed.
            oCom.CommandText = "UPDATE			SYSTEM_Kontakty_CenikOE SET					ID_Partner=" & iIDPartner & ", " & _
                                                "						OENumber='" & Core.NETCore.Database.CorrectSQLString(TxtOECislo.Text, 20) & "', " & _
                                                "						OEBrand='" & Core.NETCore.Database.CorrectSQLString(txtVyrobce.Text, 50) & "', " & _
                                                "						OEName='" & Core.NETCore.Database.CorrectSQLString(txtNazev.Text, 100) & "', " & _
                                                "						SortGroup='" & Core.NETCore.Database.CorrectSQLString(txtSkupina.Text, 50) & "', " & _
                                                "						SortSubgroup='" & Core.NETCore.Database.CorrectSQLString(txtPodskupina.Text, 50) & "', " & _
                                                "						SortSortiment='" & Core.NETCore.Database.CorrectSQLString(txtSortiment.Text, 50) & "', " & _
                                                "						BuyPrice1=" & Core.NETCore.Database.cSQLnum(nmCenaNakup1.Value) & ", " & _
                                                "						BuyPrice2=" & Core.NETCore.Database.cSQLnum(nmCenaNakup2.Value) & ", " & _
                                                "						SellPrice=" & Core.NETCore.Database.cSQLnum(nmCenaProdej.Value) & " " & _
                                                "						" & IIf(OpenMode = Enums.OpenModeList.UPDATE, " , DateUpdated=GetDate() ", "") & "  " & _
                                                "WHERE			ID = " & ID

            oCom.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(oCom)
        End Try
    End Sub

    ''' <summary>
    ''' Valid is ByRef, and this handler only ever sets it to False. The checks run in order, and
    ''' the first failure shows a message, focuses the field and stops.
    ''' </summary>
    Private Sub frmCenikOEPolozka_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm

        If Trim(TxtOECislo.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("OE číslo musí být uvedeno.", vbInformation, Nothing, "")
            TxtOECislo.Focus()
            Valid = False
            Exit Sub
        End If

        ' A buy price 1 of exactly 0 counts as missing, so an item can't be saved with that price
        ' at zero.
        If nmCenaNakup1.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nákupní cena 1 musí být uvedena.", vbInformation, Nothing, "")
            nmCenaNakup1.Focus()
            Valid = False
            Exit Sub
        End If

    End Sub
End Class
