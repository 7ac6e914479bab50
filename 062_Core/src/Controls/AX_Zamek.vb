''' <summary>
''' Zamek schvaleni zaznamu na formulari (podepsany prikaz k uhrade, bankovni ucet partnera,
''' likvidacni protokol): Init nacte ze sloupce zamku tabulky, zda je zaznam uzamcen, a vyvola
''' OnDisableControls (uzamcen, jen cteni), jinak OnEnableControlst. Tlacitko zaznam zamkne (po
''' zadani hesla) nebo odemkne (jen clen skupiny SUPERVISOR, po zadani hesla).
''' </summary>
Public Class AX_Zamek
    Inherits System.Windows.Forms.UserControl

    Public Event OnDisableControls()
    Public Event OnEnableControlst()

    Private LblInfo As New Ixleza.Controls.ILabel
    Private WithEvents BtnZamek As New Button With {.Name = "BtnZamek", .Dock = DockStyle.Right, .AutoSize = True}
    Private iTable As DBTables
    Private iRecordID As Integer = -1
    Private iLocked As Boolean = False

    Public Sub New()
        MyBase.New()
        LblInfo.Dock = DockStyle.Fill
        Me.Controls.Add(LblInfo)
        Me.Controls.Add(BtnZamek)
    End Sub

    ''' <summary>Ovladaci prvky, ktere formular sam zamyka v OnDisableControls.</summary>
    Public Property LockedControls1 As Control()

    ''' <summary>
    ''' Sloupec zamku tabulky (nazev tabulky je nazev clenu DBTables): ucet partnera Je_Podepsany,
    ''' ostatni Podepsano s tim, kdo a kdy zamkl (Podepsano_IDUzivatel, Podepsano_Datum), jak je
    ''' u prikazu k uhrade zapisuje 045 FrmZamek.
    ''' </summary>
    Private ReadOnly Property Sloupec As String
        Get
            Return If(iTable = DBTables.SYSTEM_Kontakty_CislaUctu, "Je_Podepsany", "Podepsano")
        End Get
    End Property

    Public Sub Init(ByVal RecordID As Integer, ByVal Table As DBTables, ByVal Field As DBFields)
        iTable = Table
        iRecordID = RecordID
        Dim r As DataRow = Nothing
        If RecordID > 0 Then
            Dim dt As DataTable = NETCore.Database.Tabulka("SELECT * FROM " & Table.ToString & " WHERE ID=@ID", "@ID", RecordID)
            If dt.Rows.Count > 0 Then r = dt.Rows(0)
        End If
        iLocked = r IsNot Nothing AndAlso Val(r(Sloupec) & "") = 1
        BtnZamek.Enabled = r IsNot Nothing
        BtnZamek.Text = Ixleza.Controls.TSaver.TranslateObject(If(iLocked, "Odemknout", "Zamknout"))
        If iLocked Then
            LblInfo.Text = Ixleza.Controls.TSaver.TranslateObject("Záznam je uzamčen")
            If Sloupec = "Podepsano" Then LblInfo.Text &= " (" & NETCore.Users.User.JmenoUzivatele(CInt(Val(r("Podepsano_IDUzivatel") & "")), "") & ", " & r("Podepsano_Datum") & ")"
            RaiseEvent OnDisableControls()
        Else
            LblInfo.Text = Ixleza.Controls.TSaver.TranslateObject("Záznam není uzamčen")
            RaiseEvent OnEnableControlst()
        End If
    End Sub

    Private Sub BtnZamek_Click(sender As Object, e As EventArgs) Handles BtnZamek.Click
        If iLocked AndAlso Not CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If
        If Not NETCore.Users.UI.ConfirmPasswordDialog() Then Return
        Dim Sql As String = "UPDATE " & iTable.ToString & " SET " & Sloupec & "=@Zamek"
        If Sloupec = "Podepsano" Then Sql &= ", Podepsano_IDUzivatel=@Uzivatel, Podepsano_Datum=" & If(iLocked, "NULL", "GETDATE()")
        NETCore.Database.Execute(Sql & " WHERE ID=@ID", "@Zamek", If(iLocked, 0, 1), "@Uzivatel", If(iLocked, -1, CurrentConnection.mdCurrent.User.ID), "@ID", iRecordID)
        Init(iRecordID, iTable, Nothing)
    End Sub

End Class
