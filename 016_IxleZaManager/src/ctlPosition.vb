''' <summary>
''' Shows a warehouse position text in lblPozice, worked out on a BackgroundWorker from a group ID,
''' a supplier ID and a warehouse ID. Nacist with three IDs stores them and starts the worker; if
''' the worker is busy, it parks the IDs in the iNove fields and raises bNoveNacteni.
''' BG_RunWorkerCompleted then drops the stale result and restarts with the parked IDs. BG_DoWork
''' chooses a lookup by the warehouse's location level and placement type, and returns an empty
''' string when no case matches.
''' </summary>
Public Class ctlPosition

    ''' <summary>
    ''' -1 means no ID set yet; these are read on the worker thread, so they are written only when
    ''' the worker is idle.
    ''' </summary>
    Dim iIDSkupina As Integer = -1
    Dim iIDDodavatel As Integer = -1
    Dim iIDSklad As Integer = -1

    ''' <summary>
    ''' Only the latest request made during a run is kept, because each busy call overwrites these
    ''' fields.
    ''' </summary>
    Dim iNoveIDSkupina As Integer = -1
    Dim iNoveIDDodavatel As Integer = -1
    Dim iNoveIDSklad As Integer = -1
    Dim bNoveNacteni As Boolean = False

    Private WithEvents BG As New System.ComponentModel.BackgroundWorker

    Public Sub Nacist(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer, ByVal IDSklad As Integer)
        If BG.IsBusy Then
            iNoveIDSkupina = IDSkupina
            iNoveIDDodavatel = IDDodavatel
            iNoveIDSklad = IDSklad
            bNoveNacteni = True
            lblPozice.Text = "Načítání..."
            Exit Sub
        End If

        iIDSkupina = IDSkupina
        iIDDodavatel = IDDodavatel
        iIDSklad = IDSklad

        Nacist()
    End Sub

    ''' <summary>
    ''' Reruns with the current IDs; unlike the three-argument overload, a busy worker shows the
    ''' error text instead of queueing.
    ''' </summary>
    Public Sub Nacist()
        lblPozice.Text = "Načítání..."

        If Not BG.IsBusy Then
            BG.RunWorkerAsync()
        Else
            lblPozice.Text = "Chyba při načtení"
        End If
    End Sub


    Private Sub BG_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork

        Dim Pozice As String = ""


        ' Product level finds the product's card in this warehouse; Group level uses the group ID
        ' directly.
        Select Case Core.Setting.SettingForSkladProdukty.LocationLevel(iIDSklad)

            Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.Product

                Dim IDKarta As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(Core.NETCore.Produkty.Produkt.GetID(iIDSkupina, iIDDodavatel, False), iIDSklad, False)

                ' A card ID of zero or less means no card, so Pozice stays empty.
                If IDKarta > 0 Then

                    Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad)
                        Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.FasrProNaskladneni_1
                            Pozice = Core.NETCore.Warehouse.SkladoveKarty.Karta.ZakladniPoziceDoZjednodusenePozice(IDKarta)
                        Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.ProsteUmisteniVRegulich_3
                            Pozice = Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(IDKarta)
                        Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.JenSkupiny_4
                            Pozice = ""
                        Case Else
                            Pozice = ""
                    End Select

                End If


            Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.Group

                ' A group ID of zero or less yields an empty position.
                If iIDSkupina > 0 Then

                    Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad)
                        Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.FasrProNaskladneni_1
                            Pozice = Core.NETCore.Warehouse.SkladoveKarty.Skupina.ZakladniPoziceDoZjednodusenePozice(iIDSkupina, iIDSklad)
                        Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.ProsteUmisteniVRegulich_3
                            Pozice = Core.NETCore.Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDSkupina, iIDSklad)
                        Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.JenSkupiny_4
                            Pozice = Core.NETCore.Warehouse.SkladoveKarty.Skupina.DynamickaPoziceDoZjednodusenePozice(iIDSkupina, iIDSklad)
                        Case Else
                            Pozice = ""
                    End Select

                End If

        End Select


        e.Result = Pozice
    End Sub

    Private Sub BG_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        ' A pending request wins over both the error and the result, since they belong to outdated
        ' IDs.
        If bNoveNacteni Then
            bNoveNacteni = False
            Nacist(iNoveIDSkupina, iNoveIDDodavatel, iNoveIDSklad)
            Exit Sub
        End If

        If e.Error IsNot Nothing Then
            lblPozice.Text = "Chyba při načtení"
            Exit Sub
        End If

        ' Appending "" turns a Nothing result into an empty string before trimming.
        lblPozice.Text = Trim(e.Result & "")
    End Sub

End Class
