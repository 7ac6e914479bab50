' Loads one SHOP_Pages row by its ID into the form, keeps the SEO text derived from the title and
' the chosen language, and writes the edits back when the form saves. The constructor fills the
' controls through Nacist. Every title or language change resets the counter i and calls
' CreateAndCheckExistingSeo. That method normalizes the title through GenerateSeoPage and
' RemoveDiacritics, then queries SHOP_PAGES and recurses until the SEO value is unused. The first
' such call after construction returns iDefSeo instead of generating anything.
Imports Core.NETCore
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports System.Text
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Public Class frmAddPage
    ''' <summary>
    ''' Key of the edited row; the uniqueness query excludes this row only when the value is above
    ''' zero.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Counts SEO collisions during one generation run; while it is 0 the language suffix has not
    ''' been appended yet.
    ''' </summary>
    Private i As Integer = 0
    ''' <summary>
    ''' Makes the first CreateAndCheckExistingSeo call return iDefSeo unchanged, then is cleared for
    ''' good.
    ''' </summary>
    Private firstread As Boolean = True
    Dim iDefSeo As String

    ''' <summary>
    ''' InitializeComponent must run before Nacist, because loading writes into the controls it
    ''' creates.
    ''' </summary>
    Public Sub New(ID As Integer, Mode As Ixleza.Controls.Enums.OpenModeList)
        InitializeComponent()
        iID = ID
        OpenMode = Mode
        Nacist()
    End Sub

    ''' <summary>
    ''' FormD decomposition splits a letter such as "á" into "a" plus a combining mark, and the loop
    ''' drops those marks; letters with no decomposition survive here, so "Łódź" becomes "Łodz".
    ''' </summary>
    Public Shared Function RemoveDiacritics(s As String) As String
        s = s.Normalize(NormalizationForm.FormD)

        Dim sb As New StringBuilder()

        For k As Integer = 0 To s.Length - 1
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(s(k)) <> Globalization.UnicodeCategory.NonSpacingMark Then
                sb.Append(s(k))
            End If
        Next

        Return sb.ToString()
    End Function


    Public Function GetShortLanguage(index As Integer) As String
        Select Case index
            Case 0 : Return "cz"
            Case 1 : Return "pl"
            Case 4 : Return "sk"
            Case 2 : Return "uk"
        End Select
    End Function

    ''' <summary>
    ''' "  Nová stránka " is trimmed, its spaces become hyphens and its accents are stripped, giving
    ''' "Nova-stranka".
    ''' </summary>
    Public Function GenerateSeoPage(ByVal word As String) As String
        Dim exp As String
        word = word.Trim() 'cistka
        word = word.Replace("   ", " ") 'cistka
        word = word.Replace("  ", " ") 'cistka
        word = word.Replace(" ", "-") 'musi byt
        word = RemoveDiacritics(word) 'translit
        ' Keeps only ASCII letters, digits, hyphen and underscore, so the "Ł" left by
        ' RemoveDiacritics is removed and "Łodz" ends as "odz".
        exp = "[^a-zA-Z0-9-_]"
        word = Regex.Replace(word, exp, String.Empty)
        Return word
    End Function


    ''' <summary>
    ''' Recurses with the counter i carried in the field, so callers must reset i to 0 before each
    ''' fresh run.
    ''' </summary>
    Public Function CreateAndCheckExistingSeo(word As String) As String
        Try
            If firstread Then
                firstread = False
                Return iDefSeo
            End If
            'cistka
            word = GenerateSeoPage(word)
            ' The suffix is added only on the pass with i = 0, so index 0 turns "Nova-stranka"
            ' into "Nova-stranka-cz".
            If i = 0 Then word &= "-" & GetShortLanguage(cboJazyk.SelectedIndex)
            Dim total As Integer
            Dim cmd As SqlCommand
            Dim sql As New Text.StringBuilder
            ' Leaving out the row's own ID stops a page from colliding with its own saved SEO
            ' value.
            sql.AppendLine("SELECT count(*) FROM SHOP_PAGES WHERE seo = @word " & IIf(iID > 0, " AND id!=" & iID, ""))
            cmd = New SqlCommand(sql.ToString, Database.Connection)
            cmd.Parameters.Add(New SqlParameter("@word", word))
            ' The scalar is turned into a string and then implicitly into an Integer for the
            ' comparison.
            total = cmd.ExecuteScalar & ""
            Database.Close(cmd)
            If total > 0 Then
                i += 1
                ' If "Nova-stranka-cz" is taken, i becomes 1 and the same word is checked again.
                ' On a second hit i is 2, giving "Nova-stranka-cz2". On a third hit the trailing
                ' "2" is cut off and "3" is appended.
                If i > 1 Then
                    If word.EndsWith(i - 1) Then
                        word = word.Substring(0, word.Length - (i - 1).ToString().Length)
                    End If
                    word &= i
                End If
                Return CreateAndCheckExistingSeo(word)
            Else
                Return word
            End If
        Catch ex As Exception
            ' After the message the method returns Nothing, and the caller puts that into the SEO
            ' box.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod().ToString + " " + ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' When no row matches, neither combo is filled and the text boxes keep their designer values.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM SHOP_Pages WHERE ID=" & iID
            dr = cmd.ExecuteReader
            If dr.Read Then
                lblID.Text = dr("ID")
                txtTitulek.Text = Trim(dr("Title") & "")
                txtTitulekSEO.Text = Trim(dr("SEO") & "")
                ' Val of an empty or null column gives 0.
                Localization.UI.LoadList_Languages(cboJazyk, Val(dr("Lang") & ""))
                FillPageCategoryCombo(Val(dr("PageCategoryID") & ""))
            End If
            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
        End Try
    End Sub


    ''' <summary>
    ''' Item values are the CmsPageCategory members and the second argument of each
    ''' TSaver.LoadObject call is the Czech fallback caption.
    ''' </summary>
    Public Sub FillPageCategoryCombo(IDSelected As Integer)
        cboTyp.Items.Clear()
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.User_Defined, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.User_Defined.ToString, "Volný článek"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.About_Us, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.About_Us.ToString, "O nás"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Career, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Career.ToString, "Kariéra"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Contacts, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Contacts.ToString, "Kontakty"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Downloads, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Downloads.ToString, "Ke stažení"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Homepage, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Homepage.ToString, "Domácí stránka"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Informations, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Informations.ToString, "Informace"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.News, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.News.ToString, "Novinky"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Partners, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Partners.ToString, "Partneři"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Products, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Products.ToString, "Produkty"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Services, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Services.ToString, "Služby"))
        cboTyp.Items.Add(InterfaceDefinition.Enums.CmsPageCategory.Support, TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsPageCategory.Support.ToString, "Podpora"))
        Dim i As Integer = 0
        ' The first item whose DataValue matches is selected; with no match the first item
        ' (User_Defined) is selected.
        For i = 0 To cboTyp.Items.Count - 1
            If cboTyp.Items(i).DataValue = IDSelected Then
                cboTyp.SelectedIndex = i
                Exit Sub
            End If
        Next
        cboTyp.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Language and category come from the selected items' DataValue, while title and SEO go in as
    ''' parameters.
    ''' </summary>
    Private Sub frmAddPage_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' If either combo has no selection, reading DataValue throws, HandleErr receives the
            ' exception and no update runs.
            cmd.CommandText = "UPDATE	" & _
                              "	SHOP_Pages SET	" & _
                              "			Lang=" & cboJazyk.SelectedItem.DataValue & ", " & _
                              "					Title=@Title , " & _
                              "					SEO=@SEO,  " & _
                              "                   PageCategoryID=" & cboTyp.SelectedItem.DataValue & " " & _
                              "WHERE		ID=" & iID
            cmd.Parameters.AddWithValue("@Title", txtTitulek.Text)
            cmd.Parameters.AddWithValue("@SEO", txtTitulekSEO.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub cboJazyk_ValueChanged(sender As Object, e As EventArgs) Handles cboJazyk.ValueChanged
        ' Resetting the counter starts numbering again and brings back the language suffix for the
        ' new language.
        i = 0
        txtTitulekSEO.Text = CreateAndCheckExistingSeo(txtTitulek.Text)

    End Sub

    Private Sub txtTitulek_ValueChanged(sender As Object, e As EventArgs) Handles txtTitulek.ValueChanged
        ' Every keystroke in the title regenerates the SEO text and queries the database again.
        i = 0
        txtTitulekSEO.Text = CreateAndCheckExistingSeo(txtTitulek.Text)

    End Sub
End Class
