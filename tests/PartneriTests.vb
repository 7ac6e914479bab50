Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Partneri

''' <summary>
''' 046 Partneri's jobs through its own screens on the SQL Server stand-in: the partner list
''' (KONTAKTY_SEZNAM_ALL) with the card it opens for a new partner, and delete.
''' </summary>
<Collection("Start")>
Public Class PartneriTests
    Implements IDisposable

    ' User setting: forms open inside the main window (NoMainForm shows them modeless).
    Private Const SetInsideMainWindow As Integer = 30000010

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(New NoMainForm)
        Core.NETCore.Partneri.Partner.SetNew(PCLInterface_Partneri.GetNew)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Value("DELETE FROM GLOBAL_Setting_User WHERE SET_ID=" & SetInsideMainWindow & " AND SET_IDUser=1; INSERT INTO GLOBAL_Setting_User (SET_ID, SET_IDUser, SET_VALUE) VALUES (" & SetInsideMainWindow & ", 1, '1')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Value("DELETE FROM GLOBAL_Setting_User WHERE SET_ID=" & SetInsideMainWindow & " AND SET_IDUser=1")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 046%'")
    End Sub

    Private Shared Sub ClickTool(Bar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, Key As String)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Answers the next message box with Answer while Action runs.</summary>
    Private Shared Sub Answering(Answer As DialogResult, Action As Action)
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f IsNot Nothing Then f.DialogResult = Answer
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>The partner card that the list opened: name and DIČ typed, saved with OK.</summary>
    Private Shared Sub FillAndSaveCard(Nazev As String)
        Dim Karta = Application.OpenForms.OfType(Of Karta_Sidlo).Last
        Find(Of Control)(Karta, "txtNazev").Text = Nazev
        Find(Of Control)(Karta, "TxtDIC_1").Text = "CZ04604604"
        Karta.DialogResult = DialogResult.OK
        Karta.Close()
        Application.DoEvents()
    End Sub

    Private Shared Function Row(F As frmPartneri, Nazev As String) As UltraGridRow
        Return F.Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CStr(r.Cells("Nazev_Firmy").Value & "").Trim = Nazev)
    End Function

    <Fact>
    Public Sub SeznamAll_PartnerAddedFoundAndDeleted()
        Answering(DialogResult.Yes, AddressOf Body)
    End Sub
    Public Sub Body()
        Using F As New frmPartneri
            F.Show()
            Application.DoEvents()
            Dim Bar = DirectCast(GetType(frmPartneri).GetProperty("IToolbar1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), Ixleza.Controls.IToolbar)

            ClickTool(Bar, "Add")
            FillAndSaveCard("Test 046 Nový")
            ClickTool(Bar, "Refresh")
            Dim R = Row(F, "Test 046 Nový")
            Assert.NotNull(R)
            Dim ID = CInt(R.Cells("ID").Value)

            ClickTool(Bar, "Refresh")
            F.Grd.Selected.Rows.Clear()
            Row(F, "Test 046 Nový").Selected = True
            Answering(DialogResult.Yes, Sub() ClickTool(Bar, "Delete"))
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM SYSTEM_Kontakty WHERE ID=@ID", ID)))
            Assert.Null(Row(F, "Test 046 Nový"))
        End Using
    End Sub
End Class
