' Sets up the control-report form and reacts to its child controls. The constructor fills the code
' lists and period pickers. When the main control reports a loaded record ID, that ID is copied to
' the form and its section controls, and the report is reloaded for the given year and month.
' Export runs only once an ID is set. A section control's reassignment request is written to the
' database after the user confirms a new section.
Imports System.Data.SqlClient

Partial Public Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' -1 means no report is loaded, and export refuses to run while it holds this value.
    ''' </summary>
    Public IDKh As Integer = -1

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        FillListOfUzemniPracoviste(Me.Uzemni_Pracoviste15, "")
        FillListOfFinancniOrgany(Me.Cislo_Fin_Uradu17, "")
        FillListOfDruhKontrolnihoHlaseni(Me.Druh_Kont_Hlaseni7, "")
        FillListOfRychlaOdpoved(Me.Odpoved_Na_Vyzvu10, "")
        FillListOfDruhOsoby(Me.Typ_Dan_Subj33, "")
        FillListOfDruhOsoby(Me.Typ_Pod_Osoby42, "")
        Core.Periody.UI.SeznamMesicu(Mesic8, Microsoft.VisualBasic.Now.Month, False, True)
        Core.Periody.UI.SeznamRoku(Rok9, Microsoft.VisualBasic.Now.Year, False)
        Core.Periody.UI.SeznamCtvrtleti(Ctvrtleti2, -1, False)

        Me.Datum_Narozeni35.DateTime = Now
        Me.Datum_Vyhotoveni3.DateTime = Now
        Me.pnProgress.Visible = False

        ' Caps the progress bar at 8 steps.
        Me.UPGTotal.Maximum = 8
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Shows the panel and sets the bar to Krok, but IsEnd = 1 instead resets the bar to 0 and
    ''' hides the panel.
    ''' </summary>
    Private Sub setProgress(ByVal Krok As Integer, ByVal IsEnd As Integer, ByVal text As String)

        pnProgress.Visible = True
        UPGTotal.Value = Krok
        If IsEnd = 1 Then
            UPGTotal.Value = 0
            pnProgress.Visible = False
        End If

        ' Pumps the message loop so the panel repaints while the caller keeps the UI thread busy.
        Application.DoEvents()

    End Sub


    Public Sub ctlHlavniUpdated_EventHandler(ByVal ID As Integer, ByVal Rok As Integer, ByVal Mesic As Integer) Handles CtlHlavni.IDUpdated

        ' The ID is set on the section controls before Nacist runs, so they all refer to the same
        ' report.
        Me.IDKh = ID
        Me.CtlA1.IDKh = ID
        Me.CtlA2.IDKh = ID
        Me.CtlA2.IDKh = ID
        Me.CtlA4.IDKh = ID
        Me.CtlA5.IDKh = ID
        Me.CtlA5Prehled1.IDKh = ID
        Me.CtlB1.IDKh = ID
        Me.CtlB2.IDKh = ID
        Me.CtlB3.IDKh = ID
        Me.CtlB3Prehled.IDKh = ID


        Me.Nacist(Rok, Mesic)

        tbMain.SelectedTab = tbMain.Tabs("Hlavicka")

    End Sub

    Public Sub ctlHlavniExport_EventHandler(ByVal File As String) Handles CtlHlavni.Export
        ' Shows a success message only when ExportToXML returns True.
        If Me.IDKh <> -1 Then
            Dim Hotovo As Boolean = Me.ExportToXML(File)
            If Hotovo Then
                Ixleza.Controls.UI.MsgboxTranslated("Export do XML souboru hotov", vbInformation, Nothing, "")
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Pro export je nutne mít načtené" & vbNewLine & " existující kontrolní hlášení", vbCritical, Nothing, "")
        End If
    End Sub

    Public Sub Prerazeni_EventHandler(ByVal ID_Doklad As Integer, ByVal sekce As Sekce) Handles CtlA1.Prerazeni, CtlA2.Prerazeni, CtlA4.Prerazeni, CtlB1.Prerazeni, CtlB2.Prerazeni, CtlA5Prehled1.Prerazeni, CtlB3Prehled.Prerazeni

        ' The dialog opens with the section the item currently belongs to.
        Dim frmPr As New frmPrerazeni(sekce)
        If frmPr.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim Command As New SqlCommand
                Command.Connection = Core.NETCore.Database.Connection
                ' Moves every item row of that document to the chosen section, and nothing changes
                ' if the dialog is cancelled.
                Command.CommandText = "UPDATE UCTO_Kontrolni_Hlaseni_Polozka set ID_Sekce = @ID_Sekce WHERE ID_Dokladu = @ID_Dokladu"
                Command.Parameters.AddWithValue("@ID_Sekce", CInt(frmPr.Sekce))
                Command.Parameters.AddWithValue("@ID_Dokladu", ID_Doklad)
                Command.ExecuteNonQuery()
            Catch ex As Exception
                ' Database errors go to the shared handler instead of propagating to the caller.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
        frmPr.Dispose()
    End Sub

End Class
