Imports Ixleza.Controls

''' <summary>
''' Texty části Výdej podle čísla (LocalizedString), ve tvaru Translatorů sousedních částí (041, 046).
''' Texty samotné nejsou nikde ve stromu projektu, proto LocalizedString2 nemá pro žádné číslo řádek
''' a každé číslo dává totéž, co sousední Translatory dávají pro číslo bez řádku: značku
''' "&lt;nolabel:jazyk&gt;". Žádný text zde není vymyšlen. Výrazy T-SQL (TSQL*) berou názvy z číselníků
''' databáze.
''' </summary>
Public Class Translator

    ''' <summary>Značku "&lt;LS:n#&gt;" převede na text čísla n v aktivním jazyce.</summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            Return LocalizedString(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))
        End Get
    End Property

    ''' <summary>Text čísla IDString; bez textu značka "&lt;nolabel:jazyk&gt;".</summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Dim c As String = LocalizedString2(IDString)
            If Trim(c & "").Length = 0 Then
                Return "<nolabel:" & TSaver.ActiveLanguage.ToString & ">"
            End If
            Return c
        End Get
    End Property

    ''' <summary>Text čísla IDString v aktivním jazyce, "" kde řádek není (texty části nejsou ve stromu).</summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            Select Case IDString
            End Select
            Return ""
        End Get
    End Property

    ''' <summary>Text čísla IDString, jako LocalizedString (AX_SerialNum_Item: záhlaví sloupce čísla).</summary>
    Public Shared Function GetString(ByVal IDString As Integer) As String
        Return LocalizedString(IDString)
    End Function

    ''' <summary>Nastaví Text ovládacím prvkům kontejneru, jejichž Tag nese "&lt;LS:n#&gt;".</summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)
        Try
            For Each ctlItem As Control In container.Controls
                If Not ctlItem.Tag Is Nothing AndAlso ctlItem.Tag.ToString.Contains("<LS:") Then
                    ctlItem.Text = LocalizedStringByKey(ctlItem.Tag.ToString)
                End If
                If ctlItem.Controls.Count > 0 AndAlso Not TypeOf ctlItem Is UserControl Then TranslateContainer(ctlItem)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Výraz T-SQL: Ano/Ne podle výrazu Vyraz (1 = Ano), pojmenovaný Alias.</summary>
    Public Shared Function TSQLYesNo(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return Core.Translator.TSQLYesNo(Vyraz, [Alias])
    End Function

    ''' <summary>Výraz T-SQL: název druhu dokladu (DOKLADY_CIS_Druhy.Nazev) čísla Vyraz, pojmenovaný Alias.</summary>
    Public Shared Function TSQLOutDocName(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return "(SELECT TOP 1 Nazev FROM DOKLADY_CIS_Druhy WHERE DOKLADY_CIS_Druhy.ID = " & Vyraz & ") AS [" & [Alias] & "]"
    End Function

    ''' <summary>Výraz T-SQL: zkratka druhu dokladu (DOKLADY_CIS_Druhy.Zkratka) čísla Vyraz, pojmenovaná Alias.</summary>
    Public Shared Function TSQLOutDocNameShort(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return "(SELECT TOP 1 Zkratka FROM DOKLADY_CIS_Druhy WHERE DOKLADY_CIS_Druhy.ID = " & Vyraz & ") AS [" & [Alias] & "]"
    End Function

    ''' <summary>Výraz T-SQL: název formy úhrady čísla Vyraz, pojmenovaný Alias.</summary>
    Public Shared Function TSQLPaymentMethod(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return Core.Translator.TSQLPayments(Vyraz, [Alias])
    End Function

    ''' <summary>Výraz T-SQL: název skupiny států (a_Ciselnik_CIS_SkupinyStatu.Nazev) čísla Vyraz, pojmenovaný Alias.</summary>
    Public Shared Function TSQLCountryGroup(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return "(SELECT TOP 1 Nazev FROM a_Ciselnik_CIS_SkupinyStatu WHERE a_Ciselnik_CIS_SkupinyStatu.ID = " & Vyraz & ") AS [" & [Alias] & "]"
    End Function

End Class
