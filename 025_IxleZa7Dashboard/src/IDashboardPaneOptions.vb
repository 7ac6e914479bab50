''' <summary>
''' Holds a pane's option values in a sorted key/value list and serializes them into the owning
''' pane's XMLConfig string as key_|_value pairs joined by ###. Assigning OwnerPane parses that
''' string, then loads the standard container options and then the subclass's custom ones.
''' ConfigureUI shows the options dialog and, on OK, saves both sets, writes the string back,
''' persists the configuration, reinitializes the holder and pane, and reloads. Values parsed from
''' the string are text, so the getters convert them with Val or implicit casts.
''' </summary>
Public MustInherit Class IDashboardPaneOptions
    Public MustOverride Sub OnLoadCustom()
    Public MustOverride Sub OnSaveCustom()

    Protected Sub New()

    End Sub

    <System.ComponentModel.Category("Container")> _
    <System.ComponentModel.DisplayName("Custom caption")> _
    Public Property CustomCaption As String = ""

    <System.ComponentModel.Category("Container")> _
    <System.ComponentModel.DisplayName("Custom description")> _
    Public Property CustomDescription As String = ""

    <System.ComponentModel.Category("Container")> _
    <System.ComponentModel.DisplayName("Group color")> _
    Public Property GroupColor As Color

    <System.ComponentModel.Category("Container")> _
    <System.ComponentModel.DisplayName("Show description")> _
    Public Property ViewDescription As Boolean

#Region "Options io"

    Friend Property OwnerPane As IDashboardPane
        Get
            Return iOwnerPane
        End Get
        Set(value As IDashboardPane)
            iOwnerPane = value

            ' Parsing must come before both loads so the getters find the saved values. The
            ' assigned pane needs an Owner whose Pane is set.
            Me.ValuesFormString(OwnerPane.Owner.Pane.XMLConfig)
            Me.OnLoad()
            Me.OnLoadCustom()
        End Set
    End Property
    Private iOwnerPane As IDashboardPane

#End Region

#Region "Default options"

    Public Sub OnLoad()
        ' Load all standard properties to default value, and get saved values. (only in the default string format)
        ' Properties are not loaded by default (only saving is by defaults)

        Me.CustomCaption = Me.GetValueString("CustomCaption", Me.OwnerPane.Owner.lblCaption.Text)
        Me.CustomDescription = Me.GetValueString("CustomDescription", "")
        Me.GroupColor = Me.GetValueColor("GroupColor", Color.Gray)
        Me.ViewDescription = Me.GetValueBoolean("ViewDescription", False)

    End Sub

    Public Sub OnSave()
        Me.SaveValueString("CustomCaption", Me.CustomCaption)
        Me.SaveValueString("CustomDescription", Me.CustomDescription)
        Me.SaveValueColor("GroupColor", Me.GroupColor)
        Me.SaveValueBoolean("ViewDescription", Me.ViewDescription)

    End Sub

#End Region

#Region " Configure Panel "
    Public Sub ConfigureUI()

        Dim frm As New frmOptions(Me)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Custom values are saved after the standard ones and before ValuesToString, so the
            ' written string holds both sets.
            Me.OnSave()
            Me.OnSaveCustom()
            Me.OwnerPane.Owner.Pane.XMLConfig = Me.ValuesToString
            Me.OwnerPane.Owner.Pane.Configuration.SaveConfiguration()

            Me.OwnerPane.Owner.InitCustomOptions()
            Me.OwnerPane.InitPane()

            ' Reloading reads from the in-memory list, which now holds the values just saved, so
            ' no new parse is needed.
            Me.OnLoad()
        End If
    End Sub

    ''' <summary>
    ''' For example, "A_|_1###B_|_x###" yields A="1" and B="x". The empty piece after the final ###
    ''' has only one node and is skipped. A key that is already present is kept, so the first
    ''' occurrence wins and a later call does not overwrite values already loaded.
    ''' </summary>
    Private Sub ValuesFormString(ByVal s As String)
        Dim items As Array
        items = Split(s, "###")

        For Each i As String In items
            Dim nodes As Array = Split(i, "_|_")


            If nodes.Length > 1 Then

                Dim k As String = nodes(0)
                Dim v As String = nodes(1)

                If Not iValues.ContainsKey(k) Then

                    iValues.Add(k, v)
                End If

            End If


        Next


    End Sub

    Private Function ValuesToString() As String
        Dim s As String = ""

        For Each Key As String In iValues.Keys
            ' Each value is written with ToString, so booleans become 1 or 0 and colors become
            ' their decimal ARGB integer. The result always ends with ###.
            s += (Key & "_|_" & iValues(Key).ToString & "###")
        Next

        Return s
    End Function

    Private iValues As New SortedList(Of String, Object)

#End Region


#Region " Values (de)serivalization "

    Public Sub SaveValueBoolean(ByVal key As String, ByVal value As Boolean)
        If iValues.ContainsKey(key) = False Then
            ' Booleans are stored as 1 or 0 so the round trip through text yields "1", which
            ' GetValueBoolean tests numerically.
            iValues.Add(key, IIf(value, 1, 0))
        Else
            iValues(key) = IIf(value, 1, 0)

        End If
    End Sub
    Public Function GetValueBoolean(ByVal Key As String, ByVal _default As Boolean) As Boolean

        If iValues.ContainsKey(Key) = True Then
            ' Val turns both the integer 1 and the text "1" into 1.0. Any other value, including
            ' non-numeric text, gives False.
            Return IIf(Val(iValues(Key)) = 1.0, True, False)
        Else
            Return _default
        End If
    End Function


    Public Sub SaveValueInteger(ByVal key As String, ByVal value As Integer)
        If iValues.ContainsKey(key) = False Then
            iValues.Add(key, value)
        Else
            iValues(key) = value
        End If

    End Sub
    Public Function GetValueInteger(ByVal Key As String, ByVal _default As Integer) As Integer

        If iValues.ContainsKey(Key) Then
            ' Val returns a Double that is rounded to Integer, and text with no leading number
            ' gives 0.
            Return Val(iValues(Key))
        Else
            Return _default
        End If
    End Function


    Public Sub SaveValueDate(ByVal key As String, ByVal value As Date)
        If iValues.ContainsKey(key) = False Then
            iValues.Add(key, value)
        Else
            iValues(key) = value
        End If

    End Sub
    Public Function GetValueDate(ByVal Key As String, ByVal _default As Date) As Date

        If iValues.ContainsKey(Key) Then
            ' After a parse the value is text, which is converted to Date implicitly using the
            ' current culture.
            Return iValues(Key)
        Else
            Return _default
        End If
    End Function

    Public Sub SaveValueColor(ByVal key As String, ByVal value As Color)
        If iValues.ContainsKey(key) = False Then
            iValues.Add(key, value.ToArgb)
        Else
            iValues(key) = value.ToArgb
        End If

    End Sub
    Public Function GetValueColor(ByVal Key As String, ByVal _default As Color) As Color

        If iValues.ContainsKey(Key) Then
            ' For example, Color.Gray saves as -8355712, is read back as that text, and Val
            ' restores the same integer for FromArgb.
            Return Color.FromArgb(Val(iValues(Key)))
        Else
            Return _default
        End If
    End Function

    Public Sub SaveValueString(ByVal key As String, ByVal value As String)
        If iValues.ContainsKey(key) = False Then
            iValues.Add(key, value)
        Else
            iValues(key) = value
        End If

    End Sub
    Public Function GetValueString(ByVal Key As String, ByVal _default As String) As String

        If iValues.ContainsKey(Key) Then
            Return iValues(Key)
        Else
            Return _default
        End If
    End Function

#End Region

End Class
