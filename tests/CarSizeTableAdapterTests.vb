' Jobs 4 to 6 of the Cars back end, through CarSizeTableAdapter and its default CarsConnectionString, against the
' SQL Server stand-in; each test keeps to size codes of its own.
Public Class CarSizeTableAdapterTests
    Implements IClassFixture(Of SqlServerStandIn)

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test starts with its own
    ''' adapter with default settings, and the ClearBeforeFill = False set in one test never reaches
    ''' another. The database behind it is one shared SqlServerStandIn fixture, so rows inserted in
    ''' earlier tests stay visible.
    ''' </summary>
    Private ReadOnly adapter As New CarSizeTableAdapter()

    <Fact>
    Public Sub FillLoadsCarSizes()
        ' The row is written straight to the database, so it is there before Fill reads the table.
        adapter.Insert("Compact", "F1", 29.5, 0.12)
        Dim cars As New CarsDataSet()
        cars.CarSize.AddCarSizeRow("Local", "L1", 1, 1)
        ' ClearBeforeFill is True by default, so Fill empties the table first; the unsaved local
        ' row L1 is lost, as the next line asserts.
        adapter.Fill(cars.CarSize)
        Assert.Null(cars.CarSize.FindBySizeCode("L1"))
        ' Float columns come back as 8-byte doubles, so the exact value 0.12 survives and plain
        ' equality holds.
        Assert.Equal(0.12, cars.CarSize.FindBySizeCode("F1").MileageRate)
        Assert.Equal("Compact", adapter.GetData().FindBySizeCode("F1").Size)
    End Sub

    <Fact>
    Public Sub FillWithoutClearBeforeFillKeepsTheRows()
        ' Nothing goes out as a NULL parameter and is stored as NULL, which the last two asserts
        ' read back through the Is...Null checks.
        adapter.Insert(Nothing, "F2", 35, Nothing)
        Dim cars As New CarsDataSet()
        cars.CarSize.AddCarSizeRow("Local", "L1", 1, 1)
        adapter.ClearBeforeFill = False
        adapter.Fill(cars.CarSize)
        Assert.Equal("Local", cars.CarSize.FindBySizeCode("L1").Size)
        Assert.True(cars.CarSize.FindBySizeCode("F2").IsSizeNull())
        Assert.True(cars.CarSize.FindBySizeCode("F2").IsMileageRateNull())
    End Sub

    <Fact>
    Public Sub UpdateSavesTheEditedTable()
        ' Three saved rows give the four Update overloads one change each: a single row, a DataRow
        ' array, the whole data set and the table.
        adapter.Insert("Small", "U1", 20, 0.1)
        adapter.Insert("Medium", "U2", 30, 0.1)
        adapter.Insert("Large", "U3", 40, 0.1)
        Dim cars As New CarsDataSet()
        adapter.Fill(cars.CarSize)
        Dim small As CarsDataSet.CarSizeRow = cars.CarSize.FindBySizeCode("U1")
        small.DailyRate = 21
        ' Only U1 is modified, so one row is affected; Update then accepts it, leaving U1
        ' Unchanged.
        Assert.Equal(1, adapter.Update(small))
        Dim medium As CarsDataSet.CarSizeRow = cars.CarSize.FindBySizeCode("U2")
        medium.Delete()
        Assert.Equal(1, adapter.Update(New DataRow() {medium}))
        Dim added As CarsDataSet.CarSizeRow = cars.CarSize.AddCarSizeRow("Van", "U4", 50, 0.3)
        ' By now U1 has been accepted and U2 is gone, so the added U4 is the only pending change,
        ' hence a count of 1.
        Assert.Equal(1, adapter.Update(cars))
        Assert.Equal(DataRowState.Unchanged, added.RowState)
        cars.CarSize.FindBySizeCode("U3").Size = "Extra large"
        Assert.Equal(1, adapter.Update(cars.CarSize))
        Dim saved As CarsDataSet.CarSizeDataTable = adapter.GetData()
        Assert.Equal(21.0, saved.FindBySizeCode("U1").DailyRate)
        Assert.Null(saved.FindBySizeCode("U2"))
        Assert.Equal("Extra large", saved.FindBySizeCode("U3").Size)
        Assert.Equal("Van", saved.FindBySizeCode("U4").Size)
    End Sub

    <Fact>
    Public Sub UpdateOfARowChangedInTheDatabaseRaisesDBConcurrencyException()
        adapter.Insert("Small", "K1", 20, 0.1)
        Dim cars As New CarsDataSet()
        adapter.Fill(cars.CarSize)
        ' The arguments are the new values, then the original ones: the database now holds 25
        ' while the local row still has 20 as its original DailyRate.
        adapter.Update("Small", "K1", 25, 0.1, "Small", "K1", 20, 0.1)
        cars.CarSize.FindBySizeCode("K1").DailyRate = 22
        ' The UPDATE built from the row's original DailyRate of 20 matches no row, so no row is
        ' affected and the adapter throws; the database keeps 25.
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(cars.CarSize))
        Assert.Equal(25.0, adapter.GetData().FindBySizeCode("K1").DailyRate)
    End Sub

    <Fact>
    Public Sub ChangesOneCarSizeDirectly()
        Assert.Equal(1, adapter.Insert("Small", "D1", 20, Nothing))
        ' The original MileageRate Nothing matches the NULL that Insert stored, so the row is
        ' found and one row is affected.
        Assert.Equal(1, adapter.Update("Smaller", "D1", 19, 0.1, "Small", "D1", 20, Nothing))
        Assert.Equal(19.0, adapter.GetData().FindBySizeCode("D1").DailyRate)
        Assert.Equal(1, adapter.Delete("Smaller", "D1", 19, 0.1))
        Assert.Null(adapter.GetData().FindBySizeCode("D1"))
    End Sub

    <Fact>
    Public Sub StaleOriginalValuesAffectNoRow()
        adapter.Insert("Small", "S1", 20, 0.1)
        ' The original DailyRate 21 differs from the stored 20, so nothing is deleted. Called
        ' directly, these methods report 0 and do not throw.
        Assert.Equal(0, adapter.Delete("Small", "S1", 21, 0.1))
        ' The original Size Nothing does not match the stored "Small", so the update misses too.
        Assert.Equal(0, adapter.Update("Small", "S1", 30, 0.1, Nothing, "S1", 20, 0.1))
        Assert.Equal(20.0, adapter.GetData().FindBySizeCode("S1").DailyRate)
    End Sub

    <Fact>
    Public Sub InsertRejectsAMissingDuplicateOrTooLongSizeCode()
        adapter.Insert("Small", "R1", 20, 0.1)
        ' The adapter raises this itself; failures from the server reach the client as
        ' SqlException.
        Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert("Small", Nothing, 20, 0.1))
        Assert.Throws(Of SqlException)(Function() adapter.Insert("Other", "R1", 1, 1))
        ' TdsServer gives char columns COLLATE NOCASE, so "r1" clashes with "R1".
        Assert.Throws(Of SqlException)(Function() adapter.Insert("Other", "r1", 1, 1))
        ' "R10" fails the length CHECK that TdsServer adds to char(n) columns.
        Assert.Throws(Of SqlException)(Function() adapter.Insert("Other", "R10", 1, 1))
        ' None of the rejected inserts changed the first row.
        Assert.Equal("Small", adapter.GetData().FindBySizeCode("R1").Size)
    End Sub
End Class

' Starts the SQL Server stand-in once, on the port that the default CarsConnectionString names, with src/Cars.sql.
Public Class SqlServerStandIn
    Public Sub New()
        ' Cars.sql is read from the test output folder, and port 1433 matches the default
        ' connection string. Start returns once the listener runs; the accepting thread is a
        ' background thread, so it ends with the test process.
        Dim server As New TdsServer(Path.Combine(AppContext.BaseDirectory, "Cars.sql"), 1433)
        server.Start()
    End Sub
End Class
