' Lets the user define a range of serial numbers as a prefix plus a formatted number, previews the
' first and last one, and writes them to DOKLADY_Polozky_SerNum when the dialog is closed with OK.
' The preview routine runs from the constructor and from each input's change handler, while the
' two range inputs keep the start from exceeding the end. Generation walks the range, can skip
' numbers already recorded for the same supplier's products, and stores each number against the
' document, item, product, group and stock card held in the constructor's fields.
Imports Ixleza.Controls
Imports System.Data.SqlClient

Public Class frmSerialNumsGenerator
    ''' <summary>
    ''' Context IDs copied from the constructor, -1 until set. They are written into every stored
    ''' serial row, and iIDDodavatel limits the existence check.
    ''' </summary>
    Dim iIDPolozka As Integer = -1
    Dim iIDProdukt As Integer = -1
    Dim iIDSkupina As Integer = -1
    Dim iIDDoklad As Integer = -1
    Dim iIDDodavatel As Integer

    Public Sub New(ByVal IDPolozka As Integer, ByVal IDProdukt As Integer, ByVal IDSkupina As Integer, ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer)
        MyBase.New()
        InitializeComponent()
        iIDPolozka = IDPolozka
        iIDProdukt = IDProdukt
        iIDSkupina = IDSkupina
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        ' Shows the preview for the designer's default values before the form is displayed.
        nahled()
    End Sub

#Region "Private Functions"

    ''' <summary>
    ''' Builds the first and last serial from the same prefix and FormatLong digit setting, so the
    ''' labels show exactly the strings Generate produces at the range ends.
    ''' </summary>
    Private Sub nahled()
        Dim s As String

        s = TxtPrefix.Text & _
            Core.Utils.UtilsNumeric.FormatLong(nmCisloOd.Value, nm_PocetMist.Value)
        Me.LblNahled.Text = s

        s = TxtPrefix.Text & _
            Core.Utils.UtilsNumeric.FormatLong(nmCisloDo.Value, nm_PocetMist.Value)
        Me.LblNahledPosledni.Text = s
    End Sub

    Private Sub Generate()
        Dim iLoad As Integer
        Dim i As Integer

        Dim sCislo As String

        ' Count of numbers in the inclusive range, e.g. from 5 to 7 gives 3. iLoadAll reports how
        ' many were already processed (0, 1, 2) before each increment.
        iLoad = nmCisloDo.Value - nmCisloOd.Value + 1
        Dim iLoadAll As Integer = 0

        For i = CInt(nmCisloOd.Value) To nmCisloDo.Value
            sCislo = TxtPrefix.Text & Core.Utils.UtilsNumeric.FormatLong(i, nm_PocetMist.Value)
            If ChkVynechatExistujici.Checked Then
                If Not TestExist(sCislo) Then Add(sCislo)
            Else
                Add(sCislo)
            End If
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(iLoad, iLoadAll, Translator.LocalizedString(1159))
            iLoadAll = iLoadAll + 1
            ' Lets the window repaint the progress during a long loop.
            System.Windows.Forms.Application.DoEvents()
        Next
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    Private Sub Add(ByVal Cislo As String)
        Dim Cmd As New SqlCommand
        Cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' The row updated is the one whose ID NewID returns for this table, looked up once per
            ' number. The stock card comes from the product and the current session's warehouse.
            Dim sSQL As String = "UPDATE DOKLADY_Polozky_SerNum " & _
            "SET Cislo=@Cislo" & _
            ", ID_Doklad_In=" & iIDDoklad & ", ID_Polozka_In=" & iIDPolozka & ", ID_Produkt=" & iIDProdukt & ", ID_Skupina=" & iIDSkupina & ", ID_SkladKarta=" & Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True) & _
            " WHERE ID=" & Core.NETCore.Database.NewID("DOKLADY_Polozky_SerNum")

            Cmd.CommandText = sSQL
            Cmd.Parameters.AddWithValue("@Cislo", Cislo)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Cmd)
        End Try
    End Sub

#End Region

#Region "Events"

    Private Sub TxtPrefix_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrefix.ValueChanged
        nahled()
    End Sub

    Private Sub TxtSufix_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        nahled()
    End Sub

    Private Sub nm_PocetMist_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_PocetMist.ValueChanged
        nahled()
    End Sub

    Private Sub nmCisloDo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCisloDo.ValueChanged
        ' Keeps start no greater than end. Changing the other input raises its own handler, which
        ' runs the preview again.
        If nmCisloOd.Value > nmCisloDo.Value Then
            nmCisloOd.Value = nmCisloDo.Value
        End If
        nahled()
    End Sub

    Private Sub nmCisloOd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCisloOd.ValueChanged
        If nmCisloDo.Value < nmCisloOd.Value Then
            nmCisloDo.Value = nmCisloOd.Value
        End If
        nahled()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Generation happens while the form closes, and only when OK set DialogResult. Cancel or any
    ''' other close writes nothing.
    ''' </summary>
    Private Sub FrmNavrhar_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Generate()
        End If
    End Sub

#End Region

    Private Function TestExist(ByVal Cislo As String) As Boolean
        Dim Cmd As New SqlCommand
        Cmd.Connection = Core.NETCore.Database.Connection

        Dim Data As SqlDataReader = Nothing
        Try
            ' Counts rows with the same Cislo among serial numbers whose product belongs to
            ' supplier iIDDodavatel, so identical strings under other suppliers are not treated as
            ' existing.
            Cmd.CommandText = "SELECT count(ID) as cid from (SELECT DOKLADY_Polozky_SerNum.* FROM DOKLADY_Polozky_SerNum JOIN SKLAD_Produkty ON DOKLADY_Polozky_SerNum.ID_Produkt=SKLAD_Produkty.ID WHERE SKLAD_Produkty.ID_Dodavatel=" & iIDDodavatel & ") DOKLADY_Polozky_SerNum where Cislo = @Cislo "
            Cmd.Parameters.AddWithValue("@Cislo", Cislo)
            Data = Cmd.ExecuteReader
            If Data.Read Then
                ' Appending an empty string turns a DBNull into text, so Val yields 0.
                If Val(Data("cid") & "") > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Data, Cmd)
        End Try

    End Function

End Class
