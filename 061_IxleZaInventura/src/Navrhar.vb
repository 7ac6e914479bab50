''' <summary>
''' For the inventory ID passed in at construction, walks every INVENTURA_MP row of that inventory
''' and has InternalFunctions produce a proposal for each. OK locks the form, runs the pass with
''' progress reporting, shows any error text, then closes.
''' </summary>
Public Class Navrhar
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Provest builds its SQL filter from this value.
    ''' </summary>
    Private iIDInventura As Integer = -1

    Public Sub New(ByVal IDInventura As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDInventura = IDInventura
        Nacist()
    End Sub

    Private Sub Nacist()

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The controls stay disabled because the form closes afterwards.
        BtnOK.Enabled = False
        BtnCancel.Enabled = False
        Panel1.Enabled = False
        Panel2.Enabled = False
        Try
            Provest()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
        Me.Close()
    End Sub

    Private Sub Provest()
        Dim rsM As New ADODB.Recordset
        ' A keyset cursor lets RecordCount and AbsolutePosition report real values for the
        ' progress bar.
        rsM.Open("SELECT * FROM INVENTURA_MP where ID_Inventura=" & iIDInventura, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Try

            Do While rsM.EOF = False
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rsM.RecordCount, rsM.AbsolutePosition, "Návrh inventury")

                ' Appending "" turns a Null field into text, so Val yields 0.
                With New InternalFunctions(Val(rsM.Fields("ID").Value & ""), Core.NETCore.Database.cSysnum(rsM.Fields("Mnozstvi").Value & ""), Val(rsM.Fields("ID_Produkt").Value & ""))
                    .Navrhnout()
                End With

                rsM.MoveNext()
            Loop
        Finally
            ' This runs even when a proposal throws, and the exception then reaches BtnOK_Click.
            rsM.Close()
            rsM = Nothing
        End Try
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    Private Sub OptMankoNizsi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMankoNizsi.CheckedChanged

    End Sub
End Class
