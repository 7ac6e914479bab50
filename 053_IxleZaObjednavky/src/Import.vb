''' <summary>
''' Imports rows from the data source control as items of one supplier order, whose supplier and
''' order IDs are fixed in the constructor. When the source reports its columns, the user maps three
''' of them (group number, brand, quantity) through combo boxes. Start runs the import loop on the
''' UI thread, and each row creates one order item. Stop only raises a flag that the loop reads once
''' per row. The loop can see that flag only because the progress update calls Application.DoEvents,
''' which lets the Stop click be handled mid-import.
''' </summary>
Public Class Import
#Region "Vlastnosti"
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Both IDs stay -1 until the constructor sets them, and every imported row is created under
    ''' this supplier and order.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    Private iIDObjednavka As Integer = -1
#End Region
#Region "Constructors"
    Public Sub New(ByVal IDDodavatel As Integer, ByVal IDObjednavka As Integer)
        Me.InitializeComponent()
        Me.AxCaption1.Caption = Translator.LocalizedString(181)
        Me.AxCaption1.Description = Translator.LocalizedString(182)
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.iIDDodavatel = IDDodavatel
        Me.lblDodavatel.Text = Core.NETCore.Partneri.Partner.Nazev(IDDodavatel)
        Me.iIDObjednavka = IDObjednavka
        Me.Loaded = True
        'na zacatku schovat progress
        Me.SetProgress()
        ' Started is still False here, so Start, Cancel and the data source are enabled and Stop
        ' is disabled.
        Me.SetTlacitka()
    End Sub
    ''' <summary>
    ''' The same column names fill all three combos. Setting SelectedIndex to 0 inside the loop
    ''' leaves the first column selected in each one. With no columns, the combos stay empty.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Me.cbo_CisloSkupiny.Items.Clear()
        Me.cbo_Znacka.Items.Clear()
        Me.cbo_Mnozstvi.Items.Clear()
        For Each Col As String In Cols
            'cisla skupin
            Me.cbo_CisloSkupiny.Items.Add(Col, Col)
            Me.cbo_CisloSkupiny.SelectedIndex = 0
            'znacky
            Me.cbo_Znacka.Items.Add(Col, Col)
            Me.cbo_Znacka.SelectedIndex = 0
            'mnozstvi
            Me.cbo_Mnozstvi.Items.Add(Col, Col)
            Me.cbo_Mnozstvi.SelectedIndex = 0
        Next
    End Sub
#End Region
#Region "Events"
    ''' <summary>
    ''' These flags are shared between the button handlers and the import loop.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False
    Private Sub Start()
        Me.Started = True
        Me.SetTlacitka()
        Try
            Me.StartTHR()
        Finally
            ' The Finally block resets the flags, hides the progress and restores the buttons even
            ' if a lookup or CreateItem throws. The exception still propagates to the caller.
            Me.Started = False
            Me.Stopped = False
            Me.SetProgress()
            Application.DoEvents()
            Me.SetTlacitka()
        End Try
    End Sub
    Private Sub StartTHR()
        Dim CisloSkupiny As String = "", Znacka As String = "", IDSkupina As Integer = -1, Mnozstvi As Double = 0.0#
        Dim iItem As Integer = 0
        While Me.CtlDataSource1.Data.Read()
            ' The flag is checked before each row is processed, so a row already started always
            ' finishes first.
            If Me.Stopped Then
                Me.Stopped = False
                Me.Started = False
                Exit While
            End If
            ' Appending an empty string makes the field a string before Trim.
            CisloSkupiny = Trim(Me.CtlDataSource1.Data(Me.cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
            Znacka = Trim(Me.CtlDataSource1.Data(Me.cbo_Znacka.SelectedItem.DisplayText) & "")
            IDSkupina = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, Znacka)
            Mnozstvi = Core.NETCore.Database.cSysnum(Me.CtlDataSource1.Data(Me.cbo_Mnozstvi.SelectedItem.DisplayText) & "")
            'zalozeni polozky objednavky
            Core.NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(Me.iIDDodavatel, Me.iIDObjednavka, IDSkupina, -1, Mnozstvi)
            ' The label uses iItem before it is incremented, so with 3 rows it reads 0, 1, 2 of 3.
            Me.SetProgress(Me.CtlDataSource1.DataRowsCount, iItem, "Probíhá import položky " & CStr(iItem) & " z " & CStr(Me.CtlDataSource1.DataRowsCount) & "...")
            iItem += 1
        End While
    End Sub

    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        ' DoEvents repaints the form and lets a Stop click run while the loop is busy.
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Me.Started Then
            Me.Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' This only requests a stop; the loop exits at its next row.
        Me.Stopped = True
    End Sub
    Private Sub SetTlacitka()
        If Me.Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region

End Class
