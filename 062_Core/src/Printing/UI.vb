Imports Core.Enums
Imports Core.Printing.Enums
Imports Infragistics.Win.UltraWinEditors

Namespace Printing
''' <summary>
''' Plneni vyberu tiskovych dialogu: tiskopisy, tiskarny, kvalita a zdroj papiru.
''' </summary>
Public Module UI

    ''' <summary>
    ''' Naplni seznam tiskopisy skupiny ID_Skupina z PRINT_Report (po SortIndex). AddGlobal prida
    ''' na zacatek polozku -1 &lt;Globální nastavení&gt;. Vybere tiskopis Selected; kdyz neni v
    ''' seznamu, vybere se s SelectFirst nebo AddGlobal prvni polozka.
    ''' </summary>
    Public Sub GetList_AvailableDocs(ByVal ID_Skupina As Integer, ByVal Combo As UltraComboEditor, Optional ByVal Selected As Integer = -1, Optional ByVal AddGlobal As Boolean = False, Optional ByVal SelectFirst As Boolean = True)
        Combo.Items.Clear()
        If AddGlobal Then Combo.Items.Add(-1, "<Globální nastavení>")
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM PRINT_Report with (nolock) WHERE ID_Skupina=@ID_Skupina ORDER BY SortIndex, ID", Global.Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID_Skupina", ID_Skupina)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Try
            While rd.Read
                Combo.Items.Add(CInt(rd("ID")), Trim(rd("Nazev") & ""))
            End While
        Finally
            Global.Core.NETCore.Database.Close(rd, cm)
        End Try
        SelectByValue(Combo, Selected, SelectFirst OrElse AddGlobal)
    End Sub

    ''' <summary>
    ''' Naplni seznam tiskarnami: na zacatku tiskovy server (jeho vychozi tiskarna; Print
    ''' posila ulohy do jeho fronty), pak tiskarny nainstalovane v systemu (hodnota i text je
    ''' jmeno tiskarny). Vybere Selected, jinak vychozi tiskarnu systemu, jinak server.
    ''' S NEtisknout zustane seznam prazdny.
    ''' </summary>
    Public Sub GetList_Printers(ByVal Combo As UltraComboEditor, Optional ByVal Selected As String = "", Optional ByVal UseTCPServer As PrinterUseTCPServer = PrinterUseTCPServer.Default)
        Combo.Items.Clear()
        If UseTCPServer = PrinterUseTCPServer.NEtisknout Then Exit Sub
        Combo.Items.Add(PrintServerName, PrintServerName)
        Dim Installed As New List(Of String)
        Try
            For Each p As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                Installed.Add(p)
            Next
        Catch ex As Exception
            ' Bez tiskoveho systemu zustane seznam bez tiskaren.
        End Try
        For Each p As String In Installed
            Combo.Items.Add(p, p)
        Next
        If Trim(Selected & "").Length = 0 AndAlso Installed.Count > 0 Then
            Try
                Selected = New System.Drawing.Printing.PrinterSettings().PrinterName
            Catch ex As Exception
            End Try
        End If
        SelectByValue(Combo, Selected, True)
    End Sub

    ''' <summary>
    ''' Naplni seznam tiskarnami nainstalovanymi v tomto pocitaci (bez tiskoveho serveru) a vybere
    ''' Selected, jinak vychozi tiskarnu systemu.
    ''' </summary>
    Public Sub GetList_LocalPrinters(ByVal Combo As UltraComboEditor, Optional ByVal Selected As String = "")
        Combo.Items.Clear()
        Try
            For Each p As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                Combo.Items.Add(p, p)
            Next
            If Trim(Selected & "").Length = 0 Then Selected = New System.Drawing.Printing.PrinterSettings().PrinterName
        Catch ex As Exception
            ' Bez tiskoveho systemu zustane seznam prazdny.
        End Try
        SelectByValue(Combo, Selected, True)
    End Sub

    ''' <summary>
    ''' Jmeno polozky tiskoveho serveru v seznamu tiskaren.
    ''' </summary>
    Public Const PrintServerName As String = "<Tiskový server>"

    ''' <summary>
    ''' Naplni seznam kvalitami tisku a vybere Selected.
    ''' </summary>
    Public Sub GetList_Quality(ByVal Combo As UltraComboEditor, Optional ByVal Selected As Quality = Quality.Default)
        FillEnum(Combo, GetType(Quality), CInt(Selected))
    End Sub

    ''' <summary>
    ''' Naplni seznam zdroji papiru a vybere Selected.
    ''' </summary>
    Public Sub GetList_PaperSource(ByVal Combo As UltraComboEditor, Optional ByVal Selected As PrintPaperSource = PrintPaperSource.Default)
        FillEnum(Combo, GetType(PrintPaperSource), CInt(Selected))
    End Sub

    ''' <summary>
    ''' Nastaveni tiskopisu IDReport (tiskarna, pocet kopii, kvalita a zdroj papiru) v dialogu;
    ''' OK ho ulozi do jeho radku v PRINT_Report, odkud ho cte SettingForPrint.DocumentSetting.
    ''' </summary>
    ''' <summary>
    ''' Tisk zaznamu ID: nahled prvniho tiskopisu skupiny ID_Skupina, vyber radku prvni tabulky
    ''' sestavy s timto ID. Skupina bez tiskopisu to ohlasi.
    ''' </summary>
    Public Sub PrintDialog(ByVal ID_Skupina As Integer, ByVal ID As Integer, ByVal Nazev As String, ByVal Owner As IWin32Window)
        Dim Tiskopisy As New UltraComboEditor
        GetList_AvailableDocs(ID_Skupina, Tiskopisy, -1)
        If Tiskopisy.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro tento doklad není k dispozici žádný tiskopis.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Print.NahledTisk(CInt(Tiskopisy.SelectedItem.DataValue), CStr(ID), DocName:=Nazev)
    End Sub

    Public Sub EditReportSeting(ByVal IDReport As Integer)
        Dim S = Global.Core.Setting.SettingForPrint.DocumentSetting(IDReport)
        Dim F As New Form With {.Text = S.DocName, .Width = 360, .Height = 220, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent}
        Dim Tiskarna As New UltraComboEditor With {.Name = "Tiskarna", .Top = 10, .Left = 10, .Width = 320}
        Dim Kopie As New NumericUpDown With {.Name = "Kopie", .Top = 40, .Left = 10, .Minimum = 1, .Maximum = 999, .Value = Math.Max(1, S.Copies)}
        Dim Kvalita As New UltraComboEditor With {.Name = "Kvalita", .Top = 70, .Left = 10, .Width = 320}
        Dim Zdroj As New UltraComboEditor With {.Name = "Zdroj", .Top = 100, .Left = 10, .Width = 320}
        Dim OK As New Button With {.Text = "OK", .Top = 140, .Left = 170, .DialogResult = DialogResult.OK}
        Dim Storno As New Button With {.Text = "Storno", .Top = 140, .Left = 255, .DialogResult = DialogResult.Cancel}
        F.Controls.AddRange({Tiskarna, Kopie, Kvalita, Zdroj, OK, Storno})
        F.AcceptButton = OK
        F.CancelButton = Storno
        GetList_Printers(Tiskarna, S.Printer)
        GetList_Quality(Kvalita, CType(CInt(Val(S.Quality)), Quality))
        GetList_PaperSource(Zdroj, CType(CInt(Val(S.PaperSource)), PrintPaperSource))
        If F.ShowDialog() <> DialogResult.OK Then Exit Sub
        Global.Core.NETCore.Database.Execute("UPDATE PRINT_Report SET Default_Printer=@Printer, Copies=@Copies, Quality=@Quality, PaperSource=@PaperSource WHERE ID=@ID", "@Printer", If(Tiskarna.Value, "") & "", "@Copies", CInt(Kopie.Value), "@Quality", If(Kvalita.Value, "") & "", "@PaperSource", If(Zdroj.Value, "") & "", "@ID", IDReport)
    End Sub

    Private Sub FillEnum(ByVal Combo As UltraComboEditor, ByVal EnumType As Type, ByVal Selected As Integer)
        Combo.Items.Clear()
        ' Vice jmen se stejnou hodnotou da jednu polozku (prvni jmeno).
        Dim Seen As New List(Of Integer)
        For Each Name As String In [Enum].GetNames(EnumType)
            Dim v As Integer = CInt([Enum].Parse(EnumType, Name))
            If Seen.Contains(v) Then Continue For
            Seen.Add(v)
            Combo.Items.Add(v, Replace(Name, "_", " "))
        Next
        SelectByValue(Combo, Selected, True)
    End Sub

    Private Sub SelectByValue(ByVal Combo As UltraComboEditor, ByVal Value As Object, ByVal SelectFirst As Boolean)
        For i As Integer = 0 To Combo.Items.Count - 1
            If CStr(Combo.Items(i).DataValue) = CStr(Value) Then
                Combo.SelectedIndex = i
                Exit Sub
            End If
        Next
        If SelectFirst AndAlso Combo.Items.Count > 0 Then Combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Tiskovy dialog zaznamu ID: volba tiskopisu skupiny ID_Skupina a tiskarny, tisk pres Print s ID
    ''' jako dotazem tiskopisu. Vraci True, kdyz se tisk odeslal.
    ''' </summary>
    Public Function PrintDialog(ByVal ID_Skupina As Integer, ByVal ID As String, ByVal Titulek As String, ByVal Owner As Form, ByVal IDPartner As Integer) As Boolean
        Using f As New Form With {.Text = Titulek, .Width = 420, .Height = 170, .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
            Dim cboDoc As New UltraComboEditor With {.Name = "cboTiskopis", .Dock = DockStyle.Top}
            Dim cboPrinter As New UltraComboEditor With {.Name = "cboTiskarna", .Dock = DockStyle.Top}
            Dim ok As New Button With {.Name = "btnTisk", .Text = Ixleza.Controls.TSaver.TranslateObject("Tisk"), .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(cboPrinter)
            f.Controls.Add(cboDoc)
            f.Controls.Add(ok)
            f.AcceptButton = ok
            GetList_AvailableDocs(ID_Skupina, cboDoc, -1, False, True)
            GetList_Printers(cboPrinter)
            If f.ShowDialog(Owner) <> DialogResult.OK OrElse cboDoc.SelectedItem Is Nothing Then Return False
            Return Print.Print(CInt(cboDoc.SelectedItem.DataValue), Titulek, ID, Printer:=CStr(cboPrinter.Value & ""))
        End Using
    End Function

    ''' <summary>Tiskovy dialog zaznamu ID jako modalni okno nad Owner (jako PrintDialog).</summary>
    Public Function PrintDialogModal(ByVal ID_Skupina As Integer, ByVal ID As String, ByVal Titulek As String, ByVal Owner As Form, ByVal IDPartner As Integer) As Boolean
        Return PrintDialog(ID_Skupina, ID, Titulek, Owner, IDPartner)
    End Function

    ''' <summary>Tiskovy dialog zaznamu ID (jako PrintDialog); Modal: modalne nad Owner.</summary>
    Public Function PrintDialogFiscalPrint(ByVal ID_Skupina As Integer, ByVal ID As String, ByVal Titulek As String, ByVal Owner As Form, ByVal IDPartner As Integer, ByVal Modal As Boolean) As Boolean
        Return PrintDialog(ID_Skupina, ID, Titulek, Owner, IDPartner)
    End Function


    ''' <summary>
    ''' Jako GetList_AvailableDocs; vybere vychozi tiskopis partnera (PartnerDefault), nema-li ho,
    ''' zakladni tiskopis (BaseReport).
    ''' </summary>
    Public Sub GetList_AvailableDocs2(ByVal ID_Skupina As Integer, ByVal Combo As UltraComboEditor, ByVal BaseReport As Integer, ByVal PartnerDefault As Integer)
        GetList_AvailableDocs(ID_Skupina, Combo, If(PartnerDefault > 0, PartnerDefault, BaseReport))
    End Sub

    ''' <summary>
    ''' Tisk zaznamu ID (cislo nebo text s cislem) z tiskopisu skupiny ID_Skupina; IDPartner je
    ''' partner zaznamu (jeho vychozi tiskopis skupiny ma prednost, kdyz ho ma).
    ''' </summary>
    Public Sub PrintDialog(ByVal ID_Skupina As Integer, ByVal ID As Object, ByVal Nazev As String, ByVal Owner As IWin32Window, ByVal IDPartner As Integer)
        PrintDialog(ID_Skupina, CStr(ID & ""), Nazev, TryCast(Owner, Form), IDPartner)
    End Sub

    ''' <summary>Jako GetList_AvailableDocs2 bez zakladniho a partnerova tiskopisu: vybere se prvni tiskopis skupiny.</summary>
    Public Sub GetList_AvailableDocs2(ByVal ID_Skupina As Integer, ByVal Combo As UltraComboEditor)
        GetList_AvailableDocs(ID_Skupina, Combo)
    End Sub
End Module
End Namespace
