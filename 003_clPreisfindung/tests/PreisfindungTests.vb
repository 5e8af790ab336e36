Imports System.Reflection

Public Class PreisfindungTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from the same freshly
    ''' created files.
    ''' </summary>
    Private ReadOnly db As New Datenbanken

    Public Sub Dispose() Implements IDisposable.Dispose
        db.Dispose()
    End Sub

    Private Function Preis(ByVal kunde As Integer, ByVal menge As Decimal) As clsPreisfindung.Preis
        ' A new finder per call means settings changed between calls are read again when it is
        ' constructed.
        Using finder As New clsPreisfindung(db.Stamm, db.SysPara)
            Return finder.GetPreis(kunde, "A1", menge)
        End Using
    End Function

    Private Shared Function Connection(ByVal finder As clsPreisfindung, ByVal name As String) As Object
        ' Reads a private instance field by name through reflection, so the tests can check the
        ' state of the finder's connections.
        Return GetType(clsPreisfindung).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(finder)
    End Function

    Private Shared Sub AssertPreis(ByVal vk As Decimal, ByVal art As String, ByVal p As clsPreisfindung.Preis)
        Assert.Equal(vk, p.VK)
        Assert.Equal(art, p.Art)
    End Sub

    <Fact>
    Public Sub ConstructorReadsSettingsClosesBothAndRefusesWhatItCannotRead()
        ' The setting is changed before construction, which is when the finder reads it. Customer
        ' 2 then gets VK3, 80, as the Festpreis.
        db.Setting("Festpreislisteab", "3")
        Using finder As New clsPreisfindung(db.Stamm, db.SysPara)
            ' The constructor leaves both connections closed after reading the settings.
            Assert.Equal(ConnectionState.Closed, Connection(finder, "_cStamm").State)
            Assert.Equal(ConnectionState.Closed, Connection(finder, "_cSysPara").State)
            AssertPreis(80, "Festpreis", finder.GetPreis(2, "A1", 1))
        End Using

        ' Empty strings are refused with a plain Exception whose message is compared exactly.
        Assert.Equal("Connectionstring Stamm leer", Assert.Throws(Of Exception)(Function() New clsPreisfindung("", db.SysPara)).Message)
        Assert.Equal("Connectionstring SysPara leer", Assert.Throws(Of Exception)(Function() New clsPreisfindung(db.Stamm, "")).Message)
        ' Without ProgPara, reading the settings fails in the constructor, and the SQLite error
        ' text appears in the message it throws.
        db.Exec(db.SysPara, "DROP TABLE [ProgPara]")
        Dim broken As Exception = Assert.Throws(Of Exception)(Function() New clsPreisfindung(db.Stamm, db.SysPara))
        Assert.Contains("no such table: ProgPara", broken.Message)
    End Sub

    <Fact>
    Public Sub GetPreisFindsTheCustomerPriceAndClosesStamm()
        ' Row values: customer 1, article A1, minimum quantity 1, price 70, discount 0.
        db.Exec(db.Stamm, "INSERT INTO [Kundenpr] VALUES (?, ?, ?, ?, ?)", 1, "A1", 1, 70, 0)
        Using finder As New clsPreisfindung(db.Stamm, db.SysPara)
            Dim p As clsPreisfindung.Preis = finder.GetPreis(1, "A1", 1)
            AssertPreis(70, "Kundenpreis", p)
            ' VK1 still reports the article's list price, beside the customer price in VK.
            Assert.Equal(100D, p.VK1)
            Assert.False(p.ZusatzRabatt)
            Assert.Equal(ConnectionState.Closed, Connection(finder, "_cStamm").State)
        End Using
    End Sub

    <Fact>
    Public Sub DisposeClosesAndReleasesStammOnce()
        Dim finder As New clsPreisfindung(db.Stamm, db.SysPara)
        ' Dispose sets _cStamm to Nothing. A second Dispose is tolerated, while GetPreis
        ' afterwards throws.
        finder.Dispose()
        Assert.Null(Connection(finder, "_cStamm"))
        finder.Dispose()
        Assert.ThrowsAny(Of Exception)(Function() finder.GetPreis(1, "A1", 1))
    End Sub

    <Fact>
    Public Sub EmptyInputsAndUnknownsRaiseTheirExceptionsAndCloseStamm()
        Using finder As New clsPreisfindung(db.Stamm, db.SysPara)
            Const leer As String = "Kunden-Nr, Artikel-Nr oder Menge 0 oder leer"
            ' A zero customer, an empty article number and a zero quantity all give the same
            ' message.
            Assert.Equal(leer, Assert.Throws(Of Exception)(Function() finder.GetPreis(0, "A1", 1)).Message)
            Assert.Equal(leer, Assert.Throws(Of Exception)(Function() finder.GetPreis(1, "", 1)).Message)
            Assert.Equal(leer, Assert.Throws(Of Exception)(Function() finder.GetPreis(1, "A1", 0)).Message)
            Assert.Equal("Artikel nicht gefunden", Assert.Throws(Of Exception)(Function() finder.GetPreis(1, "B9", 1)).Message)
            Assert.Equal("Kunde nicht gefunden", Assert.Throws(Of Exception)(Function() finder.GetPreis(9, "A1", 1)).Message)
            ' Stamm is closed again even though every call above ended in an exception.
            Assert.Equal(ConnectionState.Closed, Connection(finder, "_cStamm").State)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerSourcesWinInTheirOrderFromTheirMinimumQuantity()
        ' Minimum quantity 5: 5 pieces get 70, while 4 pieces fall back to the list price of 100.
        db.Exec(db.Stamm, "INSERT INTO [Kundenpr] VALUES (?, ?, ?, ?, ?)", 1, "A1", 5, 70, 0)
        AssertPreis(70, "Kundenpreis", Preis(1, 5))
        Assert.Equal(100D, Preis(1, 4).VK)
        ' A discount of 12 replaces the fixed price with VK1 less 12 percent: 100 × 0.88 = 88.
        db.Exec(db.Stamm, "UPDATE [Kundenpr] SET [abschlag] = ?", 12)
        AssertPreis(88, "Kundenpreis", Preis(1, 5))

        db.Exec(db.Stamm, "DELETE FROM [Kundenpr]")
        ' The list L1 is customer 1's list, so its price of 75 applies.
        db.Exec(db.Stamm, "INSERT INTO [Kundenpreisliste] VALUES (?, ?, ?, ?, ?)", "L1", "A1", 1, 75, 0)
        AssertPreis(75, "Kundenpreisliste", Preis(1, 1))

        db.Exec(db.Stamm, "DELETE FROM [Kundenpreisliste]")
        ' Matrix M2 and group KG match article A1 and customer 1; 20 percent off 100 gives 80.
        db.Exec(db.Stamm, "INSERT INTO [Kundenpreisgruppe] VALUES (?, ?, ?, ?, ?)", "M2", "KG", Nothing, 1, 20)
        AssertPreis(80, "Kundenpreisgruppe", Preis(1, 1))

        db.Exec(db.Stamm, "DELETE FROM [Kundenpreisgruppe]")
        ' Warengruppe G1 is A1's group. The row's second value YY differs from the customer's KG,
        ' and 15 percent off 100 still yields 85.
        db.Exec(db.Stamm, "INSERT INTO [Kundenwarengruppenpreis] VALUES (?, ?, ?, ?, ?)", "G1", "YY", 1, 1, 15)
        AssertPreis(85, "Kundenwarengruppenpreis", Preis(1, 1))
    End Sub

    <Fact>
    Public Sub SmallerDiscountQuantityTiersAndTheCheapestWin()
        ' A customer discount of 10 and an article discount of 5: the smaller one, 5, is applied
        ' and reported, so 100 becomes 95.
        db.Exec(db.Stamm, "UPDATE [Kunden] SET [Rabatt] = ? WHERE [Kunden-Nr] = ?", 10, 1)
        db.Exec(db.Stamm, "UPDATE [Artikel] SET [Rabatt] = ?", 5)
        Dim p As clsPreisfindung.Preis = Preis(1, 1)
        AssertPreis(95, "KundenRabattArtikelRabatt", p)
        Assert.Equal(5D, p.Rabatt)

        ' With both discounts at 10, the result is 90.
        db.Exec(db.Stamm, "UPDATE [Artikel] SET [Rabatt] = ?", 10)
        Assert.Equal(90D, Preis(1, 1).VK)
        db.Exec(db.Stamm, "UPDATE [Kunden] SET [Rabatt] = ?", 0)
        db.Exec(db.Stamm, "UPDATE [Artikel] SET [Rabatt] = ?", 0)
        ' The tiers start at their quantities: 9 pieces give 100, 10 to 49 pieces give 95, and 50
        ' pieces give 90.
        Assert.Equal(100D, Preis(1, 9).VK)
        AssertPreis(95, "Artikelstaffelrabatt", Preis(1, 10))
        Assert.Equal(95D, Preis(1, 49).VK)
        Assert.Equal(90D, Preis(1, 50).VK)

        ' Without customer priority a customer price above the tier price loses to it.
        db.Exec(db.Stamm, "INSERT INTO [Kundenpr] VALUES (?, ?, ?, ?, ?)", 1, "A1", 1, 97, 0)
        AssertPreis(95, "Artikelstaffelrabatt", Preis(1, 10))
    End Sub

    <Fact>
    Public Sub SpecialPriceCountsInsideItsDatesFromItsMinimumQuantity()
        ' The window runs from yesterday to a week ahead, so today is inside it. The minimum
        ' quantity is 3: 3 pieces get 60, 2 pieces get 100.
        db.Exec(db.Stamm, "INSERT INTO [Artikel_Sonderpreis] VALUES (?, ?, ?, ?, ?)", "A1", Tag(-1), Tag(7), 3, 60)
        AssertPreis(60, "Artikelsonderpreis", Preis(1, 3))
        Assert.Equal(100D, Preis(1, 2).VK)
        ' A window wholly in the past, and then one wholly in the future, both leave the list
        ' price.
        db.Exec(db.Stamm, "UPDATE [Artikel_Sonderpreis] SET [Gültig_ab_datum] = ?, [Gültig_bis_datum] = ?", Tag(-10), Tag(-1))
        Assert.Equal(100D, Preis(1, 3).VK)
        db.Exec(db.Stamm, "UPDATE [Artikel_Sonderpreis] SET [Gültig_ab_datum] = ?, [Gültig_bis_datum] = ?", Tag(1), Tag(7))
        Assert.Equal(100D, Preis(1, 3).VK)
    End Sub

    Private Shared Function Tag(ByVal days As Integer) As String
        ' Dates are written as yyyy-MM-dd text, counted in days from today.
        Return Date.Today.AddDays(days).ToString("yyyy-MM-dd")
    End Function

    <Fact>
    Public Sub FixedPriceListsAndCustomerPriority()
        db.Setting("Festpreislisteab", "3")
        db.Exec(db.Stamm, "INSERT INTO [Kundenpr] VALUES (?, ?, ?, ?, ?)", 2, "A1", 1, 70, 0)
        db.Exec(db.Stamm, "INSERT INTO [Kundenpr] VALUES (?, ?, ?, ?, ?)", 1, "A1", 1, 98, 0)
        ' Without priority, customer 2's cheaper customer price of 70 loses to the Festpreis of
        ' 80, and customer 1's 98 loses to the tier price of 95.
        AssertPreis(80, "Festpreis", Preis(2, 1))
        AssertPreis(95, "Artikelstaffelrabatt", Preis(1, 10))

        ' With priority J, the customer price wins even when it is higher: 98 for customer 1 beats
        ' the tier's 95.
        db.Setting("Kundenpreisvorang", "J")
        AssertPreis(70, "Kundenpreis", Preis(2, 1))
        AssertPreis(98, "Kundenpreis", Preis(1, 10))
        db.Exec(db.Stamm, "DELETE FROM [Kundenpr]")
        ' Once the customer prices are gone, the earlier results come back despite the priority.
        AssertPreis(80, "Festpreis", Preis(2, 1))
        AssertPreis(95, "Artikelstaffelrabatt", Preis(1, 10))
        ' With Festpreislisteab back at 0, customer 2 no longer gets the Festpreis and falls
        ' through to the tier price.
        db.Setting("Festpreislisteab", "0")
        AssertPreis(95, "Artikelstaffelrabatt", Preis(2, 10))
    End Sub

    <Fact>
    Public Sub ExtraDiscountIsHandedToTheCaller()
        ' Even with the extra discount on, VK is still 95. The discount of 5 is reported, and
        ' ZusatzRabatt tells the caller to apply it.
        db.Setting("KundenZusatzRabatt", "J")
        db.Exec(db.Stamm, "UPDATE [Kunden] SET [Rabatt] = ? WHERE [Kunden-Nr] = ?", 10, 1)
        db.Exec(db.Stamm, "UPDATE [Artikel] SET [Rabatt] = ?", 5)
        Dim p As clsPreisfindung.Preis = Preis(1, 10)
        Assert.Equal(95D, p.VK)
        Assert.Equal(5D, p.Rabatt)
        Assert.True(p.ZusatzRabatt)

        ' With customer priority and no customer rule, the list price comes back undiscounted.
        db.Setting("Kundenpreisvorang", "J")
        p = Preis(1, 10)
        ' Rabatt is still 5, so 100 less 5 percent, i.e. 95, is left for the caller to work out.
        AssertPreis(100, "KundenRabattArtikelRabatt", p)
        Assert.Equal(5D, p.Rabatt)
        Assert.True(p.ZusatzRabatt)

        ' With the extra discount off, VK carries the discount itself and the flag is False.
        db.Setting("KundenZusatzRabatt", "N")
        p = Preis(1, 10)
        Assert.Equal(95D, p.VK)
        Assert.False(p.ZusatzRabatt)
    End Sub

End Class
