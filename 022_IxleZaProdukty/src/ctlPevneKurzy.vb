' Edits fixed exchange rates for one group, identified by the ID given to the constructor. Nacist
' fills the grid with currencies from code list 19, each joined to the group's stored rate, if
' there is one. The user edits the Kurz column. On OK, FormClosing calls Ulozit, which replaces
' all stored rates for the group with the non-empty grid values. A failed save sets DialogResult
' to None, which FormClosing reads to keep the form open.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.WorldRegions

Public Class ctlPevneKurzy

    ''' <summary>
    ''' Stays -1 until the constructor sets it, so it must be assigned before Nacist builds its
    ''' query.
    ''' </summary>
    Dim iIDSkupina As Integer = -1

    Public Sub New(ByVal IDSkupina As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iIDSkupina = IDSkupina
        Me.Nacist()

    End Sub

    Private Sub Nacist()
        Try
            ' The LEFT JOIN keeps every listed currency even when the group has no rate, leaving
            ' Kurz as DBNull. Entries whose Val_2 is '---' and the currency with ID
            ' Currency.Currency.ID are left out.
            Me.grdMeny.LoadData("SELECT		" & _
                                "a_Ciselnik.ID, 						" & _
                                "a_Ciselnik.Val_2 as Mena, 						" & _
                                "SKLAD_Produkty_Pevnekurzy.Kurz as Kurz " & _
                                "FROM			" & _
                                "a_Ciselnik with (nolock) 						" & _
                                "LEFT JOIN (SELECT * FROM SKLAD_Produkty_Pevnekurzy WHERE IDSkupina=" & iIDSkupina & ") SKLAD_Produkty_Pevnekurzy ON SKLAD_Produkty_Pevnekurzy.IDMena=a_Ciselnik.ID " & _
                                "WHERE			" & _
                                "CiselnikID=19 						" & _
                                "AND a_Ciselnik.Val_2 !='---' 						" & _
                                "AND a_Ciselnik.ID !=" & Currency.Currency.ID & _
                                " ORDER BY		" & _
                                "SortIndex ", False)

        Catch ex As Exception
            ' On failure the error is reported and the grid keeps whatever it held before.
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Exit Sub
        End Try
    End Sub

    Private Sub grdMeny_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdMeny.CellChange
        ' Commits each edit to the row straight away, so Ulozit reads the value the user just
        ' typed.
        e.Cell.Row.Update()
    End Sub


    Private Sub grdMeny_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdMeny.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText

        With e.Layout.Bands(0)
            ' The ID column is hidden but still read by name in Ulozit to build each insert.
            .Columns(0).Hidden = True

            .Columns("Mena").Width = 70
            .Columns("Mena").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


            .Columns("Kurz").Width = 150
            .Columns("Kurz").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.TextBox
            .Columns("Kurz").EditorComponent = Me.nmKurz
            .Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit

        End With


    End Sub

    Private Sub Ulozit()
        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Database.Connection
        Try
            Try
                ' All existing rates for the group are deleted first, so a cell the user cleared
                ' ends up with no stored row.
                cm.CommandText = "DELETE	SKLAD_Produkty_Pevnekurzy WHERE IDSkupina=" & iIDSkupina
                cm.ExecuteNonQuery()

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Me.grdMeny.Rows

                    ' A DBNull Kurz means the currency gets no fixed rate and is skipped. For
                    ' example, three currencies with two filled cells produce two inserts.
                    If Not IsDBNull(row.Cells("Kurz").Value) Then
                        cm.CommandText = "INSERT INTO SKLAD_Produkty_Pevnekurzy " & _
                                            "(IDSkupina, IDMena, Kurz) " & _
                                            "SELECT " & _
                                            "" & iIDSkupina & ", " & _
                                            "" & row.Cells("ID").Value & ", " & _
                                            "" & Database.cSQLnum(CDbl(row.Cells("Kurz").Value))
                        cm.ExecuteNonQuery()
                    End If
                Next

            Catch ex As Exception
                ' None tells FormClosing that saving failed.
                Me.DialogResult = Windows.Forms.DialogResult.None
                ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            End Try

        Finally
            ' Runs after success and after a handled error alike.
            Database.Close(cm)
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' No saving happens here; it happens in FormClosing once Close raises it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub ctlPevneKurzy_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving runs only for OK; Storno or closing the window discards the edits. Errors in
        ' Ulozit are handled there, and the form stays open.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Ulozit()
            If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
        End If
    End Sub
End Class
