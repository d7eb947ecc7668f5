Imports System.Globalization
Imports Npgsql
Imports z0lib

' NSP0000database as code of this assembly calls it, against the PostgreSQL that .ci/run starts;
' each test sets up its own rows.
Public Class DatabaseTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own z0database, which opens
    ''' its connection on the first query and keeps it.
    ''' </summary>
    Private ReadOnly db As New z0database
    Private ReadOnly data As New NSP0000database

    ' Runs SQL straight on the database that z0database.ini names.
    Private Shared Sub sql(ByVal text As String)
        ' This takes the first line starting with "connection=" in any section, whereas readValue
        ' looks only in [database]. A line with leading spaces would not match.
        Dim setting As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "z0database.ini")).
            First(Function(line) line.StartsWith("connection=")).Substring("connection=".Length)
        Using connection As New NpgsqlConnection(setting)
            connection.Open()
            Using command As New NpgsqlCommand(text, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StockGivesTheYearMonthsRow()
        ' VALUES are positional, so they follow the table's column order. The 202404 row has
        ' different figures, so a match on a month other than the date's would show up.
        sql("DELETE FROM STOCK_WP WHERE CD_SUPPLIER = 901;
             INSERT INTO STOCK_WP VALUES ('202403', 901, 2, 3, 4, 12.5, 300, 3750), ('202404', 901, 2, 3, 4, 1, 1, 1)")
        Dim infos As New Collection
        Assert.True(data.getStockWp(db, "20240315", "901", "2", "3", "4", infos))
        Assert.Equal({"12.5", "300", "3750"}, {infos("weight_stock"), infos("unit_price_stock"), infos("money_stock")})
        Dim none As New Collection
        Assert.True(data.getStockWp(db, "20240515", "901", "2", "3", "4", none))
        Assert.Null(none("weight_stock"))
    End Sub

    <Fact>
    Public Sub SysdatetimeIsTheServersPresent()
        Dim value As String = ""
        Assert.True(data.getSysdatetime(db, value))
        Dim present As Date = Date.ParseExact(value, "yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
        ' Duration makes the gap absolute, so the server's clock may be up to a minute either side
        ' of the test machine's.
        Assert.InRange((present - Date.Now).Duration(), TimeSpan.Zero, TimeSpan.FromMinutes(1))
    End Sub

    <Fact>
    Public Sub LastDayOfTheMonthAndNoQueryForAnImpossibleMonth()
        Dim lastday As String = ""
        ' The same variable goes to each call, so each assertion checks what the latest call left:
        ' 2024 is a leap year (29) and April has 30.
        Assert.True(data.getLastDay(db, "2024", "02", lastday))
        Assert.Equal("29", lastday)
        Assert.True(data.getLastDay(db, "2023", "04", lastday))
        Assert.Equal("30", lastday)
        ' No database at all: a query would fail.
        Assert.True(data.getLastDay(Nothing, "2023", "13", lastday))
        Assert.Equal("", lastday)
    End Sub

    <Fact>
    Public Sub TaxIsTheRateInForceOnTheDate()
        sql("DELETE FROM TAX WHERE ID IN (901, 902);
             INSERT INTO TAX VALUES (901, '2014-04-01', 8), (901, '2019-10-01', 10), (902, '2019-01-01', 5)")
        Dim tax As Integer
        ' 20190930 is the day before the 901 rate of 10 starts, so 8 is expected. 20191001 is that
        ' start day, so a rate counts from its own date. The 902 row must not be picked for 901.
        Assert.True(data.getNowTax(db, "20190930", 901, tax))
        Assert.Equal(8, tax)
        Assert.True(data.getNowTax(db, "20191001", 901, tax))
        Assert.Equal(10, tax)
    End Sub

    <Fact>
    Public Sub SlipNumbersCountOnFromTheStoredOne()
        sql("DELETE FROM NO_SLIP WHERE ID = 901; INSERT INTO NO_SLIP VALUES (901, 1500)")
        Dim no As Integer
        Assert.True(data.lockUpdate(db))
        ' From the stored 1500 the first call gives 1501. After updateSlipNo stores it, the next
        ' call gives 1502.
        Assert.True(data.getNewSlipNo(db, True, 901, no))
        Assert.Equal(1501, no)
        Assert.True(data.updateSlipNo(db, 901, no))
        Assert.True(data.getNewSlipNo(db, False, 901, no))
        Assert.Equal(1502, no)
    End Sub

    <Fact>
    Public Sub RefusedQueryGivesFalseAndTheServersText()
        Dim tax As Integer
        ' Renaming TAX makes the server refuse the query, which other tests could see only because
        ' the assembly turns off parallel runs. Finally renames it back even if the assertion
        ' fails.
        sql("ALTER TABLE TAX RENAME TO TAX_AWAY")
        Try
            Assert.False(data.getNowTax(db, "20240101", 901, tax))
        Finally
            sql("ALTER TABLE TAX_AWAY RENAME TO TAX")
        End Try
        Assert.StartsWith("(NSP0000database)->", data.getLastError())
        ' PostgreSQL folds unquoted names to lower case, hence "tax" in the server's text.
        Assert.Contains("relation ""tax"" does not exist", data.getLastError())
    End Sub

End Class
