' A modal dialog edits one row of UZIVATELE_Seznamy holding a user's language entry: a language
' from code list 17, a knowledge level from list 18, and free exam text. The constructor hands
' Style to Init, which either only fills both combos (0) or loads the row by ID and preselects its
' Val6/Val7 (1). OK writes the row back and returns DialogResult.OK. The two side buttons open the
' code-list editor and refill the matching combo with the chosen entry.
Imports System.Data.SqlClient
Imports Core.CoreOld
Imports Ixleza.Controls

Namespace Zamestnanci
Public Class frm_Jazyky_Edit

    Private _ID As Long
    Private _IDUser As Long
    Private _Style As Byte

#Region " Constructor "
    Public Sub New(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDRow As Long)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Init(Style, IDUser, IDRow)

    End Sub

#End Region


#Region " Controls "


    Private Sub Init(ByVal Style As Byte, ByVal IDUser As Long, ByVal ID As Long)

        _ID = ID
        _IDUser = IDUser
        _Style = Style

        ' Cancel is the default result, so any close other than a successful OK reports no change
        ' to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        ' A Style other than 0 or 1 leaves both combos unfilled, so OK would then refuse to save.
        Select Case Style
            Case 0
                'Naplnění ciselniků
                Core.NETCore.Ciselniky.Ciselnik.FillList(17, cboLang)
                Core.NETCore.Ciselniky.Ciselnik.FillList(18, cboExp)

            Case 1
                Call Fill()

        End Select

    End Sub

    Private Sub Fill()
        '====================================================================
        'Summary    : Naplni data
        'Called by  : Init
        'History    : 
        '   Created on 6.10.2008
        '====================================================================
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow

        ' Rows(0) below assumes this query finds the row with _ID.
        da = New SqlDataAdapter("SELECT * FROM UZIVATELE_Seznamy WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        ds = New DataSet
        da.Fill(ds)

        With ds.Tables(0).Rows(0)

            'Naplnění ciselniků
            Core.NETCore.Ciselniky.Ciselnik.FillList(17, cboLang, 1, .Item("Val6"))
            Core.NETCore.Ciselniky.Ciselnik.FillList(18, cboExp, 1, .Item("Val7"))

            ' Appending "" turns a DBNull Val1 into an empty string.
            tExams.Text = .Item("Val1") & ""


        End With
        dr = Nothing
        Core.NETCore.Database.Close(da)

    End Sub


    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '====================================================================
        'Summary    : Aktualizace zaznamu
        'History    : 
        '   Created on 6.10.2008
        '====================================================================
        Dim da As SqlDataAdapter
        Dim str As String

        ' Only the exam text goes in as a parameter. Both combos must have a selected item;
        ' otherwise nothing is saved and the dialog stays open.
        If cboLang.SelectedItem Is Nothing OrElse cboExp.SelectedItem Is Nothing Then
            UI.MsgboxTranslated("Nebyl vybrán jazyk nebo úroveň znalosti. ", MsgBoxStyle.Exclamation, Nothing, "")
            Exit Sub
        End If
        ' This only updates the existing row with _ID and never inserts; it also overwrites
        ' ID_Uzivatel with _IDUser and ID_Seznam with 13.
        str = "UPDATE UZIVATELE_Seznamy SET " & _
                    "ID_Uzivatel = " & _IDUser & ", " & _
                    "ID_Seznam = 13, " & _
                    "Val1 = @Val1, " & _
                    "Val6 = " & cboLang.SelectedItem.DataValue & ", " & _
                    "Val7 = " & cboExp.SelectedItem.DataValue & " " & _
                    "WHERE ID = " & _ID

        da = New SqlDataAdapter(str, Core.NETCore.Database.Connection)
        ' The adapter's SelectCommand only carries the UPDATE, which ExecuteNonQuery runs
        ' directly, so the shared connection must already be open.
        da.SelectCommand.Parameters.AddWithValue("@Val1", tExams.Text & "")
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCisLang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisLang.Click

        ' The current language, or -1 when none is selected, is passed to the code-list dialog; a
        ' returned cn_ID of -1 leaves the combo untouched.
        Dim resp As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(17, If(cboLang.SelectedItem Is Nothing, -1, cboLang.SelectedItem.DataValue), Me, "")

        If resp.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(17, cboLang, 1, resp.cn_ID)
        End If

    End Sub

    Private Sub btnCisExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisExp.Click

        ' Same flow as the language button, for the level list 18.
        Dim resp As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(18, If(cboExp.SelectedItem Is Nothing, -1, cboExp.SelectedItem.DataValue), Me, "")

        If resp.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(18, cboExp, 1, resp.cn_ID)
        End If

    End Sub

#End Region

End Class
End Namespace
