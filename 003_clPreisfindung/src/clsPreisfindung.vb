''' <summary>
''' Computes a selling price for one customer, one article and a quantity from an OleDb master-data
''' database, steered by three switches read once from a separate parameter database. The
''' constructor reads those switches. GetPreis then loads the article, the customer and the price
''' sources for that pair into clsTabelle fields, and chooses among customer-specific prices, a
''' fixed price from a numbered article price column and general discounts. Each helper returns a
''' Preis whose VK equals the article's VK1 when its rule does not apply, and the callers use that
''' equality as the "no hit" signal. ArtikelVK1, ArtikelZusatzRabatt and the loaded tables are
''' shared instance state, so calls on one instance must not overlap.
''' </summary>
Public Class clsPreisfindung
    Implements IDisposable

    Protected disposed As Boolean = False

    Private _cStamm As System.Data.OleDb.OleDbConnection, _
            _cSysPara As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Base price VK1 of the current article, set in GetPreis before any helper runs. Every helper
    ''' compares against it, so a result equal to it counts as "rule not applied".
    ''' </summary>
    Private ArtikelVK1 As Decimal = 0
    ''' <summary>
    ''' Discount percentage taken from KundenRabattArtikelRabatt, and only when bKundenZusatzRabatt
    ''' is set. GetPreis copies it into the returned Preis.Rabatt; otherwise it keeps the value from
    ''' an earlier call.
    ''' </summary>
    Private ArtikelZusatzRabatt As Decimal = 0
    ''' <summary>
    ''' Switches read from ProgPara in the constructor; each becomes True only when its parameter
    ''' equals "J".
    ''' </summary>
    Private bKundenpreisvorrang As Boolean = False, bKundenZusatzRabatt As Boolean = False
    Private iFestpreislisteab As Integer = 0 'Kunden mit Preisliste >= diesem Wert bekommen Festpreise

    ''' <summary>
    ''' Used only in the constructor, each reading one ProgPara value through the parameter
    ''' connection.
    ''' </summary>
    Private _daSysParaKundenpreisvorrang, _
            _daSysParaFestpreisliste, _
            _daSysParaKundenZusatzRabatt As System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Kept for the object's lifetime and cleared at the start of each GetPreis, so each call sees
    ''' only rows for its own customer and article.
    ''' </summary>
    Private _Artikel As clsTabelle = New clsTabelle("Artikel"), _
            _ArtikelSonderpreis As clsTabelle = New clsTabelle("ArtikelSonderpreis"), _
            _Kunden As clsTabelle = New clsTabelle("Kunden"), _
            _Kundenpreise As clsTabelle = New clsTabelle("KundenPreise"), _
            _Kundenpreisliste As clsTabelle = New clsTabelle("Kundenpreisliste"), _
            _Kundenpreisgruppe As clsTabelle = New clsTabelle("Kundenpreisgruppe"), _
            _Kundenwarengruppenpreis As clsTabelle = New clsTabelle("Kundenwarengruppenpreis")
    ''' <summary>
    ''' Recreated on every GetPreis because their SQL text and parameter values depend on the
    ''' current customer and article.
    ''' </summary>
    Private _daArtikel, _
            _daArtikelSonderpreis, _
            _daKunden, _
            _daKundenPreise, _
            _daKundenpreisliste, _
            _daKundenpreisgruppe, _
            _daKundenwarengruppenpreis As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' One price candidate. VK1 is the article base price, VK the resulting price, Rabatt a
    ''' percentage, Art names the rule that produced it, and ZusatzRabatt marks that Rabatt holds
    ''' the extra customer discount.
    ''' </summary>
    Public Structure Preis
        Implements IComparable
        Public VK1 As Decimal
        Public Rabatt As Decimal
        Public VK As Decimal
        Public Art As String
        Public ZusatzRabatt As Boolean
        ''' <summary>
        ''' Orders candidates by VK alone, so the Min calls in Preisfindung and
        ''' PreisFindungOhneKundenPreis return the cheapest candidate regardless of its other
        ''' fields.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
            Dim vergl As Preis = CType(obj, Preis)
            Return VK.CompareTo(vergl.VK)
        End Function
    End Structure

    ''' <summary>
    ''' Both connection strings must be non-empty. Both connections are opened only to read the
    ''' switches and are closed again in Finally; afterwards only the master-data connection is
    ''' reopened, inside GetPreis.
    ''' </summary>
    Public Sub New(ByVal csStamm As String, ByVal csSysPara As String)
        If csStamm = String.Empty Then
            Throw New Exception("Connectionstring Stamm leer")
        Else
            If csSysPara = String.Empty Then
                Throw New Exception("Connectionstring SysPara leer")
            Else
                _cStamm = New System.Data.OleDb.OleDbConnection(csStamm)
                _cSysPara = New System.Data.OleDb.OleDbConnection(csSysPara)
                Try
                    _cStamm.Open()
                    _cSysPara.Open()
                    _daSysParaKundenpreisvorrang = New System.Data.OleDb.OleDbCommand("SELECT [Parameter] FROM [ProgPara] WHERE [Bezeichnung] like 'Kundenpreisvorang';", _cSysPara)
                    If _daSysParaKundenpreisvorrang.ExecuteScalar = "J" Then
                        bKundenpreisvorrang = True
                    End If
                    _daSysParaKundenZusatzRabatt = New System.Data.OleDb.OleDbCommand("SELECT [Parameter] FROM [ProgPara] WHERE [Bezeichnung] like 'KundenZusatzRabatt';", _cSysPara)
                    If _daSysParaKundenZusatzRabatt.ExecuteScalar = "J" Then
                        bKundenZusatzRabatt = True
                    End If
                    _daSysParaFestpreisliste = New System.Data.OleDb.OleDbCommand("SELECT [Parameter] FROM [ProgPara] WHERE [Bezeichnung] like 'Festpreislisteab';", _cSysPara)
                    ' With a value of 0, the fixed-price branches in GetPreis are skipped because
                    ' they require iFestpreislisteab > 0.
                    iFestpreislisteab = _daSysParaFestpreisliste.ExecuteScalar

                Catch ex As Exception
                    ' A read error is rethrown as a new Exception with the original message and
                    ' the original's inner exception; Finally still closes both connections.
                    Throw New Exception(ex.Message, ex.InnerException)
                Finally
                    _cStamm.Close()
                    _cSysPara.Close()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a non-zero customer number, a non-empty article number and a non-zero quantity. The
    ''' article and customer rows are loaded first because the later queries take their parameters
    ''' from those rows. The method then fills the remaining price sources and picks one result
    ''' according to bKundenpreisvorrang and iFestpreislisteab. Finally closes the connection on
    ''' every exit, including the exceptions thrown here.
    ''' </summary>
    Public Function GetPreis(ByVal iKundenNr As Integer, ByVal sArtikelNr As String, ByVal dMenge As Decimal) As Preis
        Try
            If iKundenNr = 0 Or sArtikelNr = String.Empty Or dMenge = 0 Then
                Throw New Exception("Kunden-Nr, Artikel-Nr oder Menge 0 oder leer")
            Else
                _cStamm.Open()
                _Artikel.Clear()
                _ArtikelSonderpreis.Clear()
                _Kunden.Clear()
                _Kundenpreise.Clear()
                _Kundenpreisliste.Clear()
                _Kundenpreisgruppe.Clear()
                _Kundenwarengruppenpreis.Clear()
                ' OleDb binds "?" placeholders by position, not by parameter name, so the
                ' AddWithValue calls must follow the placeholder order in each query.
                _daArtikel = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM [Artikel] WHERE [Artikel-Nr] = ?;", _cStamm)
                _daArtikel.SelectCommand.Parameters.AddWithValue("@ArtikelNr", sArtikelNr)
                ' Loads only special prices whose validity range contains the database's current
                ' time.
                _daArtikelSonderpreis = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM [Artikel_Sonderpreis] WHERE [Artikel-Nr] = ? AND [Gültig_ab_datum]<= NOW() AND [Gültig_bis_datum]>=NOW();", _cStamm)
                _daArtikelSonderpreis.SelectCommand.Parameters.AddWithValue("@ArtikelNr", sArtikelNr)
                ' The Integer customer number is formatted into the SQL text; the article number
                ' is always passed as a parameter.
                _daKunden = New System.Data.OleDb.OleDbDataAdapter(String.Format("SELECT * FROM [Kunden] WHERE [Kunden-Nr] = {0};", iKundenNr), _cStamm)
                _daKundenPreise = New System.Data.OleDb.OleDbDataAdapter(String.Format("SELECT * FROM [Kundenpr] WHERE [Kunden-Nr] = {0} AND [Artikel-Nr] = ?;", iKundenNr), _cStamm)
                _daKundenPreise.SelectCommand.Parameters.AddWithValue("@ArtikelNr", sArtikelNr)

                _daArtikel.Fill(_Artikel)
                _daKunden.Fill(_Kunden)

                ' Index 0 returning Nothing is treated as "no row found". Both checks run before
                ' any field of those rows is read.
                If IsNothing(_Artikel(0)) Then
                    Throw New Exception("Artikel nicht gefunden")
                Else
                    If IsNothing(_Kunden(0)) Then
                        Throw New Exception("Kunde nicht gefunden")
                    Else
                        If Not IsNothing(_Artikel(0)) Then
                            ArtikelVK1 = CDec(_Artikel(0).Item("VK1"))
                        End If

                        ' Can run before the remaining tables are filled because it reads only the
                        ' article and customer rows.
                        If bKundenZusatzRabatt Then
                            ArtikelZusatzRabatt = KundenRabattArtikelRabatt.Rabatt
                        End If

                        _daArtikelSonderpreis.Fill(_ArtikelSonderpreis)
                        _daKundenPreise.Fill(_Kundenpreise)

                        _daKundenpreisliste = New OleDb.OleDbDataAdapter("SELECT * FROM [Kundenpreisliste] WHERE [Preisliste] = ? AND [Artikel-Nr] = ?;", _cStamm)
                        ' The customer's Kundenmatrix value selects the price list.
                        _daKundenpreisliste.SelectCommand.Parameters.AddWithValue("@Preisliste", _Kunden(0).Item("Kundenmatrix").ToString)
                        _daKundenpreisliste.SelectCommand.Parameters.AddWithValue("@ArtikelNr", sArtikelNr)
                        ' Matches rows for either of the article's two matrix values, combined
                        ' with either the customer's group or the customer number itself.
                        _daKundenpreisgruppe = New OleDb.OleDbDataAdapter(String.Format("SELECT * FROM [Kundenpreisgruppe] WHERE ([Artikelmatrix] = ? OR [Artikelmatrix] = ?) AND ([Kunden_Gruppe] = ? OR [Kunden-Nr] = {0});", _Kunden(0).Item("Kunden-Nr")), _cStamm)
                        _daKundenpreisgruppe.SelectCommand.Parameters.AddWithValue("@Artikelmatrix1", _Artikel(0).Item("Artikelmatrix1").ToString)
                        _daKundenpreisgruppe.SelectCommand.Parameters.AddWithValue("@Artikelmatrix2", _Artikel(0).Item("Artikelmatrix2").ToString)
                        _daKundenpreisgruppe.SelectCommand.Parameters.AddWithValue("@KundenGruppe", _Kunden(0).Item("Kunden_Gruppe").ToString)
                        _daKundenwarengruppenpreis = New OleDb.OleDbDataAdapter(String.Format("SELECT * FROM [Kundenwarengruppenpreis] WHERE [Artikelgruppe] = ? AND ([Kunden_Gruppe] = ? OR [Kunden-Nr] = {0});", _Kunden(0).Item("Kunden-Nr")), _cStamm)
                        _daKundenwarengruppenpreis.SelectCommand.Parameters.AddWithValue("@Artikelgruppe", _Artikel(0).Item("Artikel_Gruppe").ToString)
                        _daKundenwarengruppenpreis.SelectCommand.Parameters.AddWithValue("@KundenGruppe", _Kunden(0).Item("Kunden_Gruppe").ToString)

                        _daKundenpreisliste.Fill(_Kundenpreisliste)
                        _daKundenpreisgruppe.Fill(_Kundenpreisgruppe)
                        _daKundenwarengruppenpreis.Fill(_Kundenwarengruppenpreis)

                        ' Festpreis is computed on every path, even where its result is not
                        ' returned.
                        Dim PreisDefault As Preis = Festpreis()
                        If bKundenZusatzRabatt Then
                            PreisDefault.Rabatt = ArtikelZusatzRabatt
                            PreisDefault.ZusatzRabatt = True
                        End If

                        ' With customer-price priority, any customer-specific price wins even if a
                        ' general discount would be cheaper. Only when none exists does the fixed
                        ' price apply, and after that the cheapest general price.
                        If bKundenpreisvorrang Then
                            Dim PreisKunde As Preis = KundenPreisFindung(dMenge)
                            If PreisKunde.VK <> ArtikelVK1 Then
                                If bKundenZusatzRabatt Then
                                    PreisKunde.Rabatt = ArtikelZusatzRabatt
                                    PreisKunde.ZusatzRabatt = True
                                End If
                                Return PreisKunde
                            Else
                                ' The fixed price is used only when fixed-price lists are
                                ' configured and the price column gave a nonzero value other than
                                ' VK1.
                                If iFestpreislisteab > 0 And PreisDefault.VK <> ArtikelVK1 And PreisDefault.VK <> 0 Then
                                    Return PreisDefault
                                Else
                                    Dim PreisOhneKunde As Preis = PreisFindungOhneKundenPreis(dMenge)
                                    If bKundenZusatzRabatt Then
                                        PreisOhneKunde.Rabatt = ArtikelZusatzRabatt
                                        PreisOhneKunde.ZusatzRabatt = True
                                        ' When the extra discount is active, VK is reset to VK1
                                        ' and the discount travels in Rabatt. Example: VK1 100
                                        ' with a tier price of 90 returns VK 100 and Rabatt =
                                        ' ArtikelZusatzRabatt.
                                        PreisOhneKunde.VK = ArtikelVK1
                                    End If
                                    Return PreisOhneKunde
                                End If
                            End If
                        Else
                            ' Without customer-price priority, a fixed price from the customer's
                            ' list wins outright; otherwise the cheaper of the customer and
                            ' general prices is taken.
                            If bKundenpreisvorrang = False And iFestpreislisteab > 0 Then
                                If PreisDefault.VK <> ArtikelVK1 Then
                                    Return PreisDefault
                                Else
                                    Dim PreisAllgemein As Preis = Preisfindung(dMenge)
                                    If bKundenZusatzRabatt Then
                                        PreisAllgemein.Rabatt = ArtikelZusatzRabatt
                                        PreisAllgemein.ZusatzRabatt = True
                                    End If
                                    Return PreisAllgemein
                                End If
                            Else
                                ' No fixed-price lists are configured here, so the result is the
                                ' cheaper of the customer cascade and the general candidates.
                                Dim PreisAllgemein As Preis = Preisfindung(dMenge)
                                If bKundenZusatzRabatt Then
                                    PreisAllgemein.Rabatt = ArtikelZusatzRabatt
                                    PreisAllgemein.ZusatzRabatt = True
                                End If
                                Return PreisAllgemein
                            End If
                        End If

                    End If
                End If
            End If
        Finally
            If _cStamm.State = ConnectionState.Open Then _cStamm.Close()
        End Try
    End Function

    ''' <summary>
    ''' Example: the customer cascade yields 95 and the general candidates yield 90, so the 90
    ''' candidate is returned with its own Art.
    ''' </summary>
    Private Function Preisfindung(ByVal dMenge As Decimal) As Preis
        Dim p(1) As Preis
        p(0) = KundenPreisFindung(dMenge)
        p(1) = PreisFindungOhneKundenPreis(dMenge)
        Return p.Min
    End Function

    ''' <summary>
    ''' Tries the sources in a fixed order: customer price, customer price list, price group,
    ''' goods-group price. The first result whose VK differs from VK1 wins, so a cheaper source
    ''' later in the order is never considered.
    ''' </summary>
    Private Function KundenPreisFindung(ByVal dMenge As Decimal) As Preis
        'Kundenpreis
        Dim Preiskunde As Preis = Kundenpreise(dMenge)
        If Preiskunde.VK <> ArtikelVK1 Then
            Return Preiskunde
        Else
            'Kundenpreisliste
            Dim PreisListe As Preis = Kundenpreisliste(dMenge)
            If PreisListe.VK <> ArtikelVK1 Then
                Return PreisListe
            Else
                'Kundenpreisgruppe
                Dim PreisGruppe As Preis = Kundenpreisgruppe(dMenge)
                If PreisGruppe.VK <> ArtikelVK1 Then
                    Return PreisGruppe
                Else
                    'Kundenwarengruppe
                    Dim PreisWarengruppe As Preis = Kundenwarengruppenpreis(dMenge)
                    If PreisWarengruppe.VK <> ArtikelVK1 Then
                        Return PreisWarengruppe
                    Else
                        ' None of the four sources changed the price, so VK falls back to VK1,
                        ' which callers read as "no customer price".
                        Dim keinpreis As Preis
                        keinpreis.VK = ArtikelVK1
                        keinpreis.Art = "kein Kundenpreis gefunden"
                        Return keinpreis
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds four candidates and returns the cheapest by VK. The plain VK1 candidate caps the
    ''' result at the base price.
    ''' </summary>
    Private Function PreisFindungOhneKundenPreis(ByVal dMenge As Decimal) As Preis
        Dim p(3) As Preis
        Dim vk1 As Preis
        vk1.Art = "VK1"
        vk1.VK = ArtikelVK1
        vk1.VK1 = ArtikelVK1
        p(0) = vk1

        'Kundenrabatt und Artikelrabatt
        p(1) = KundenRabattArtikelRabatt()

        'Artikelstaffelrabatt
        p(2) = Artikelstaffelrabatt(dMenge)

        'Artikelsonderpreis(Aktion)
        p(3) = Artikelsonderpreis(dMenge)

        Return p.Min
    End Function

    ''' <summary>
    ''' Applies the smaller of the customer's and the article's discount percentage. Example: VK1
    ''' 100, customer 10, article 5 gives VK 95 and Rabatt 5.
    ''' </summary>
    Private Function KundenRabattArtikelRabatt() As Preis
        Dim RabattArtikel, RabattKunde As Decimal
        Dim tempPreis As Preis
        tempPreis.Art = "KundenRabattArtikelRabatt"
        tempPreis.VK1 = ArtikelVK1

        'Kundenrabatt Vergleich Artikelrabatt 
        RabattKunde = _Kunden(0).Item("Rabatt")
        RabattArtikel = _Artikel(0).Item("Rabatt")

        ' The three comparisons cover every case, so VK and Rabatt are always set.
        If RabattKunde < RabattArtikel Then
            tempPreis.VK = (ArtikelVK1 * (100 - RabattKunde)) / 100
            tempPreis.Rabatt = RabattKunde
        End If

        If RabattArtikel < RabattKunde Then
            tempPreis.VK = (ArtikelVK1 * (100 - RabattArtikel)) / 100
            tempPreis.Rabatt = RabattArtikel
        End If

        If RabattKunde = RabattArtikel Then
            'Rabatt gleich  --> Preis gleich
            tempPreis.VK = (ArtikelVK1 * (100 - RabattArtikel)) / 100
            tempPreis.Rabatt = RabattArtikel
        End If

        Return tempPreis
    End Function

    ''' <summary>
    ''' Two quantity tiers read from the article row. Example: VK1 20, tier 1 at 10 pieces with 5 %,
    ''' tier 2 at 50 pieces with 10 %; quantity 60 gives p1 19 and p2 18, so VK is 18. Quantity 5
    ''' reaches neither tier, so VK stays 20.
    ''' </summary>
    Private Function Artikelstaffelrabatt(ByVal dMenge As Decimal) As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Artikelstaffelrabatt"
        tempPreis.VK1 = ArtikelVK1
        Dim StaffelMenge1 As Decimal = _Artikel(0).Item("stmenge1")
        Dim StaffelRabatt1 As Decimal = _Artikel(0).Item("strabat1")
        Dim StaffelMenge2 As Decimal = _Artikel(0).Item("stmenge2")
        Dim StaffelRabatt2 As Decimal = _Artikel(0).Item("strabat2")

        Dim p1, p2 As Decimal
        p1 = 0
        p2 = 0
        If dMenge >= StaffelMenge1 Then
            p1 = (ArtikelVK1 * (100 - StaffelRabatt1)) / 100
        End If
        If dMenge >= StaffelMenge2 Then
            p2 = (ArtikelVK1 * (100 - StaffelRabatt2)) / 100
        End If

        ' A value of 0 means the tier was not reached. The second tier is checked last, so it
        ' overwrites the first whenever both apply.
        If p1 <> 0 And p1 < ArtikelVK1 Then
            tempPreis.VK = p1
        End If
        If p2 <> 0 And p2 < ArtikelVK1 Then
            tempPreis.VK = p2
        End If
        ' VK still at its default 0 means no tier lowered the price.
        If tempPreis.VK = 0 Then
            tempPreis.VK = ArtikelVK1
        End If
        Return tempPreis
    End Function

    ''' <summary>
    ''' Uses only the first special-price row. The special VK applies only from Min_Menge upward;
    ''' below that, or with no row, the result is VK1.
    ''' </summary>
    Private Function Artikelsonderpreis(ByVal dMenge As Decimal) As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Artikelsonderpreis"
        tempPreis.VK1 = ArtikelVK1
        Dim MinMenge As Decimal
        Dim VK As Decimal

        If _ArtikelSonderpreis(0) Is Nothing Then
            tempPreis.VK = ArtikelVK1
        Else
            MinMenge = _ArtikelSonderpreis(0).Item("Min_Menge")
            VK = _ArtikelSonderpreis(0).Item("VK")
            If dMenge >= MinMenge Then
                tempPreis.VK = VK
            Else
                tempPreis.VK = ArtikelVK1
            End If
        End If
        Return tempPreis
    End Function

    ''' <summary>
    ''' Only the first matching row counts, and only from its minmenge upward. A nonzero abschlag
    ''' takes precedence over the stored VK. Example: VK1 50, abschlag 20 gives 40 even if VK holds
    ''' a different value.
    ''' </summary>
    Private Function Kundenpreise(ByVal dMenge) As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Kundenpreis"
        tempPreis.VK1 = ArtikelVK1
        Dim dVK, dAbschlag As Decimal
        If _Kundenpreise(0) Is Nothing Then
            tempPreis.VK = ArtikelVK1
        Else
            If dMenge >= _Kundenpreise(0).Item("minmenge") Then
                dVK = _Kundenpreise(0).Item("VK")
                dAbschlag = _Kundenpreise(0).Item("abschlag")
                If dAbschlag <> 0 Then
                    tempPreis.VK = ArtikelVK1 * (100 - dAbschlag) / 100
                Else
                    tempPreis.VK = dVK
                End If
            Else
                tempPreis.VK = ArtikelVK1
            End If
        End If
        Return tempPreis
    End Function

    ''' <summary>
    ''' Same rules as Kundenpreise, applied to the row from the customer's price list.
    ''' </summary>
    Private Function Kundenpreisliste(ByVal dMenge) As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Kundenpreisliste"
        tempPreis.VK1 = ArtikelVK1
        Dim dVK, dAbschlag As Decimal
        If _Kundenpreisliste(0) Is Nothing Then
            tempPreis.VK = ArtikelVK1
        Else
            If dMenge >= _Kundenpreisliste(0).Item("minmenge") Then
                dVK = _Kundenpreisliste(0).Item("VK")
                dAbschlag = _Kundenpreisliste(0).Item("abschlag")
                If dAbschlag <> 0 Then
                    tempPreis.VK = ArtikelVK1 * (100 - dAbschlag) / 100
                Else
                    tempPreis.VK = dVK
                End If
            Else
                tempPreis.VK = ArtikelVK1
            End If
        End If
        Return tempPreis
    End Function

    ''' <summary>
    ''' A price group carries only a percentage, not a fixed price. An abschlag of 0 yields VK1,
    ''' which the cascade treats as no hit and moves on.
    ''' </summary>
    Private Function Kundenpreisgruppe(ByVal dMenge) As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Kundenpreisgruppe"
        tempPreis.VK1 = ArtikelVK1
        Dim dAbschlag As Decimal
        If _Kundenpreisgruppe(0) Is Nothing Then
            tempPreis.VK = ArtikelVK1
        Else
            If dMenge >= _Kundenpreisgruppe(0).Item("minmenge") Then
                dAbschlag = _Kundenpreisgruppe(0).Item("abschlag")
                If dAbschlag <> 0 Then
                    tempPreis.VK = ArtikelVK1 * (100 - dAbschlag) / 100
                Else
                    tempPreis.VK = ArtikelVK1
                End If
            Else
                tempPreis.VK = ArtikelVK1
            End If
        End If
        Return tempPreis
    End Function

    ''' <summary>
    ''' Same rules as Kundenpreisgruppe, applied to the article group's row.
    ''' </summary>
    Private Function Kundenwarengruppenpreis(ByVal dMenge) As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Kundenwarengruppenpreis"
        tempPreis.VK1 = ArtikelVK1
        Dim dAbschlag As Decimal
        If _Kundenwarengruppenpreis(0) Is Nothing Then
            tempPreis.VK = ArtikelVK1
        Else
            If dMenge >= _Kundenwarengruppenpreis(0).Item("minmenge") Then
                dAbschlag = _Kundenwarengruppenpreis(0).Item("abschlag")
                If dAbschlag <> 0 Then
                    tempPreis.VK = ArtikelVK1 * (100 - dAbschlag) / 100
                Else
                    tempPreis.VK = ArtikelVK1
                End If
            Else
                tempPreis.VK = ArtikelVK1
            End If
        End If
        Return tempPreis
    End Function

    ''' <summary>
    ''' Applies when the customer's Preisliste is at or above iFestpreislisteab. Example: Preisliste
    ''' 3 reads article column "VK3". A zero in that column falls back to VK1, and so does
    ''' Preisliste 1, since "VK1" is the base price.
    ''' </summary>
    Private Function Festpreis() As Preis
        Dim tempPreis As Preis
        tempPreis.Art = "Festpreis"
        tempPreis.VK1 = ArtikelVK1
        If _Kunden(0).Item("Preisliste") >= iFestpreislisteab Then
            If _Artikel(0).Item("VK" & _Kunden(0).Item("Preisliste")) <> 0 Then
                tempPreis.VK = _Artikel(0).Item("VK" & _Kunden(0).Item("Preisliste"))
            Else
                tempPreis.VK = ArtikelVK1
            End If
        Else
            tempPreis.VK = ArtikelVK1
        End If

        Return tempPreis
    End Function

    ''' <summary>
    ''' Closes and disposes the master-data connection only when called with disposing True. The
    ''' disposed flag makes later calls do nothing further.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                If Not _cStamm Is Nothing Then
                    If Not _cStamm.State = ConnectionState.Closed Then
                        _cStamm.Close()
                    End If
                    _cStamm.Dispose()
                    _cStamm = Nothing
                End If
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Runs the managed cleanup and removes the object from finalization.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
