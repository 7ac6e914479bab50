' Stores the hidden flag, width and visible position of each first-band column of an attached
' UltraGrid in an XML file, kept per list key and per logged-in user, and puts them back on that
' grid. Attaching a grid through the Grid property or LoadVzhled applies the file at once. The
' grid's InitializeLayout event applies it again each time the grid rebuilds its layout, so a
' later data binding keeps the saved look. The button's menu either saves the current columns or
' deletes the file.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.Linq
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Tlačítko Vzhled seznamu: uloží rozvržení sloupců mřížky (skrytí, šířka, pořadí) pod klíčem
''' seznamu pro přihlášeného uživatele a při dalším načtení mřížky je znovu použije. Sloupce
''' v HiddenColumns jsou skryté vždy.
''' </summary>
Partial Public Class ctlVzhled

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Vlastnosti"
    ''' <summary>Mřížka, jejíž vzhled se ukládá.</summary>
    Private WithEvents iGrid As UltraGrid
    Public Property Grid As UltraGrid
        Get
            Return iGrid
        End Get
        Set(ByVal value As UltraGrid)
            iGrid = value
            ' If the grid has no bands yet, ApplyLayout does nothing here, and the
            ' InitializeLayout handler applies the file once the grid gets data.
            ApplyLayout()
        End Set
    End Property

    ''' <summary>Klíč uloženého vzhledu.</summary>
    Public Property GUID As String = ""

    ''' <summary>Sloupce oddělené čárkou nebo středníkem, které zůstanou skryté.</summary>
    Public Property HiddenColumns As String = ""

    Public Property Appearance As Infragistics.Win.Appearance
        Get
            Return BtnVzhled.Appearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            BtnVzhled.Appearance = value
        End Set
    End Property

    Public Property ButtonStyle As Infragistics.Win.UIElementButtonStyle
        Get
            Return BtnVzhled.ButtonStyle
        End Get
        Set(ByVal value As Infragistics.Win.UIElementButtonStyle)
            BtnVzhled.ButtonStyle = value
        End Set
    End Property

    ''' <summary>Ovládací prvek sám; záhlaví seznamu jej vydávají pod tímto jménem.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GridLayout As ctlVzhled
        Get
            Return Me
        End Get
    End Property

    ''' <summary>Uživatel má pro tento seznam uložený vlastní vzhled.</summary>
    <Browsable(False)> _
    Public ReadOnly Property IsDifferentView As Boolean
        Get
            Return GUID <> "" AndAlso File.Exists(LayoutFile)
        End Get
    End Property
#End Region

#Region "Uložení a načtení"
    ''' <summary>Naváže mřížku a klíč seznamu a použije uložený vzhled.</summary>
    Public Sub LoadVzhled(ByVal Grid As UltraGrid, ByVal Key As String)
        ' The key is set before the grid because the Grid setter applies the layout at once and
        ' needs GUID to find the file.
        Me.GUID = Key
        Me.Grid = Grid
    End Sub

    Private ReadOnly Property LayoutFile As String
        Get
            ' Without a logged-in user, or if reading it fails, layouts go to the folder named 0.
            Dim User As String = "0"
            Try
                User = CStr(Core.CurrentConnection.mdCurrent.User.ID)
            Catch
            End Try
            Dim Name As String = GUID
            ' Characters not allowed in file names become underscores, e.g. key frm:Seznam/1 gives
            ' frm_Seznam_1.xml.
            For Each c As Char In Path.GetInvalidFileNameChars
                Name = Name.Replace(c, "_"c)
            Next
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "IxleZa", "Vzhled", User, Name & ".xml")
        End Get
    End Property

    ''' <summary>Uloží skrytí, šířku a pořadí sloupců první úrovně mřížky.</summary>
    Public Sub SaveVzhled()
        ' Without a key, or before the grid has a band, nothing is written, and bands other than
        ' the first are never saved.
        If iGrid Is Nothing OrElse GUID = "" OrElse iGrid.DisplayLayout.Bands.Count = 0 Then Exit Sub
        Dim Root As New XElement("Vzhled")
        For Each Col As UltraGridColumn In iGrid.DisplayLayout.Bands(0).Columns
            Root.Add(New XElement("Sloupec", New XAttribute("Key", Col.Key), New XAttribute("Hidden", Col.Hidden), New XAttribute("Width", Col.Width), New XAttribute("Position", Col.Header.VisiblePosition)))
        Next
        ' The user's folder may not exist yet, and Save then writes the whole file anew.
        Directory.CreateDirectory(Path.GetDirectoryName(LayoutFile))
        Root.Save(LayoutFile)
    End Sub

    ''' <summary>Smaže uložený vzhled; sloupce se při dalším načtení ukážou ve výchozím stavu.</summary>
    Public Sub ResetVzhled()
        If GUID <> "" AndAlso File.Exists(LayoutFile) Then File.Delete(LayoutFile)
    End Sub

    Private Sub ApplyLayout()
        If iGrid Is Nothing OrElse iGrid.DisplayLayout.Bands.Count = 0 Then Exit Sub
        Dim Band As UltraGridBand = iGrid.DisplayLayout.Bands(0)
        If IsDifferentView Then
            Try
                ' Entries for columns the band lacks are skipped, and columns without an entry
                ' keep their settings; a bad attribute stops the loop, leaving the columns already
                ' handled changed.
                For Each El As XElement In XElement.Load(LayoutFile).Elements("Sloupec")
                    Dim Key As String = El.Attribute("Key").Value
                    If Not Band.Columns.Exists(Key) Then Continue For
                    Band.Columns(Key).Hidden = CBool(El.Attribute("Hidden").Value)
                    Band.Columns(Key).Width = CInt(El.Attribute("Width").Value)
                    Band.Columns(Key).Header.VisiblePosition = CInt(El.Attribute("Position").Value)
                Next
            Catch
                ' Poškozený soubor vzhledu se nepoužije.
            End Try
        End If
        ' Runs after the saved file, so a listed column stays hidden even if it was saved visible;
        ' "A, B;C" gives A, B and C after Trim.
        For Each Key As String In HiddenColumns.Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
            If Band.Columns.Exists(Key.Trim) Then Band.Columns(Key.Trim).Hidden = True
        Next
    End Sub

    Private Sub iGrid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles iGrid.InitializeLayout
        ApplyLayout()
    End Sub
#End Region

#Region "Nabídka"
    Private Sub BtnVzhled_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnVzhled.Click
        ' Reset is offered only when a saved file exists for this key and user.
        MnuVychozi.Enabled = IsDifferentView
        ' Opens the menu just below the button's left edge.
        MenuVzhled.Show(BtnVzhled, New Point(0, BtnVzhled.Height))
    End Sub

    Private Sub MnuUlozit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuUlozit.Click
        SaveVzhled()
    End Sub

    Private Sub MnuVychozi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuVychozi.Click
        ResetVzhled()
    End Sub
#End Region

End Class
