''' <summary>
''' Checks the accounts on every item of one document and shows the problems in a dialog. The
''' document ID comes from the constructor, which loads the data at once. Nacist runs one query that
''' joins each item's four account fields to UCTO_Predkontace. It adds one list line for each field
''' that is blank, equals the all-zero pattern, or has no matching row. BtnOK is enabled only when
''' no line was added, so a caller can take DialogResult.OK to mean every item passed.
''' </summary>
Public Class ValidacePredkontace
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Holds the document ID; the constructor sets it before Nacist uses it in the WHERE clause.
    ''' </summary>
    Dim iIDDoklad As Integer = - 1

    Sub New(ByVal IDDoklad As Integer)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód po volání funkce InitializeComponent().
        iIDDoklad  = IDDoklad
        ' Loading runs inside the constructor, so the list and the BtnOK state are ready before
        ' the form is shown.
        Nacist()

    End Sub

    Private Sub Nacist()

        Dim CMD As New SqlClient.SqlCommand
        CMD.Connection = Core.NETCore.Database.Connection
        Dim SQLReader As SqlClient.SqlDataReader = Nothing

        Try

            LstInfo.Items.Clear()

            ' Each join compares UCTO_Predkontace.Cislo with characters 9 to 14 of an account, so
            ' '311-000-123456-000' gives '123456'. A NULL account is first replaced by the zero
            ' pattern, which gives '000000'. LEFT joins keep items with no matching row and leave
            ' that alias's ID NULL.
            CMD.CommandText = "SELECT DOKLADY_Polozky.* ," & _
                            "Z_MD.ID as ZMDID ," & _
                            "Z_DL.ID as ZDLID ," & _
                            "D_MD.ID as DMDID ," & _
                            "D_DL.ID  as DDLID  " & _
                       "FROM           DOKLADY_Polozky  " & _
                            "      LEFT OUTER JOIN " & _
                                  "UCTO_Predkontace Z_MD ON Z_MD.Cislo=SUBSTRING(isnull(DOKLADY_Polozky.UCT_Ucet_MD,'000-000-000000-000'),9,6)  " & _
                            "      LEFT OUTER JOIN " & _
                                  "UCTO_Predkontace Z_DL ON Z_DL.Cislo=SUBSTRING(isnull(DOKLADY_Polozky.UCT_Ucet_DL,'000-000-000000-000'),9,6)  " & _
                             "     LEFT OUTER JOIN " & _
                                  "UCTO_Predkontace D_MD ON D_MD.Cislo=SUBSTRING(isnull(DOKLADY_Polozky.UCT_Ucet_DPH_MD,'000-000-000000-000'),9,6)  " & _
                            "      LEFT OUTER JOIN " & _
                                  "UCTO_Predkontace D_DL ON D_DL.Cislo=SUBSTRING(isnull(DOKLADY_Polozky.UCT_Ucet_DPH_DL,'000-000-000000-000'),9,6) " & _
                      "WHERE          ID_Doklad=" & iIDDoklad

            SQLReader = CMD.ExecuteReader()

            Dim item As ListViewItem

            While SQLReader.Read()

                ' Each of the four blocks checks one account field. An empty or zero-pattern
                ' account gets its own message, and only a filled account is tested for a missing
                ' match, so one field never yields two lines.
                If Trim(SQLReader("UCT_Ucet_MD") & "") = "000-000-000000-000" _
                    Or Trim(SQLReader("UCT_Ucet_MD") & "") = "" Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1161), 0)
                ElseIf Val(SQLReader("ZMDID") & "") < 1 Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1162), 0)
                End If

                If Trim(SQLReader("UCT_Ucet_DL") & "") = "000-000-000000-000" _
                    Or Trim(SQLReader("UCT_Ucet_DL") & "") = "" Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1163), 0)
                ElseIf Val(SQLReader("ZDLID") & "") < 1 Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1164), 0)
                End If

                If Trim(SQLReader("UCT_Ucet_DPH_MD") & "") = "000-000-000000-000" _
                    Or Trim(SQLReader("UCT_Ucet_DPH_MD") & "") = "" Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1165), 0)
                ElseIf Val(SQLReader("DMDID") & "") < 1 Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1166), 0)
                End If

                If Trim(SQLReader("UCT_Ucet_DPH_DL") & "") = "000-000-000000-000" _
                    Or Trim(SQLReader("UCT_Ucet_DPH_DL") & "") = "" Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1167), 0)
                ElseIf Val(SQLReader("DDLID") & "") < 1 Then
                    LstInfo.Items.Add(Translator.LocalizedString(1160) & " : '" & Trim(SQLReader("Cizi_Kod") & " " & SQLReader("Cizi_Nazev")) & "' " & Translator.LocalizedString(1168), 0)
                End If

            End While



            ' An empty list means no field on any item failed, which also covers a document with
            ' no items. In that case a single line with image index 1 is added, while problem
            ' lines use index 0.
            If LstInfo.Items.Count = 0 Then
                item = New ListViewItem
                LstInfo.Items.Add(Translator.LocalizedString(940), 1)
                BtnOK.Enabled = True

            Else
                BtnOK.Enabled = False
            End If

        Catch ex As Exception
            ' Shows the error text from Err.Description. The list keeps any lines added before the
            ' failure, and BtnOK is left as it was.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        Finally
            ' Runs on both success and failure, so the reader and command are always handed to the
            ' database helper.
            Core.NETCore.Database.Close(SQLReader, CMD)
        End Try

    End Sub

    Private Sub ValidacePrijmu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing


    End Sub

    ''' <summary>
    ''' This button can only be clicked when Nacist found no problems, because it disables the
    ''' button otherwise.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()


    End Sub
End Class
