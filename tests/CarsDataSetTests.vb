' Jobs 1 to 3 of the Cars back end, through CarsDataSet as a program uses it, and the rules they rest on.
Public Class CarsDataSetTests

    ' Compact (C) with vehicles V1 and V2, Full size (F) with V3.
    Private Shared Function NewCars() As CarsDataSet
        Dim cars As New CarsDataSet()
        ' Rows are built in both supported ways here: from values, and through NewCarSizeRow with
        ' the columns set one by one before adding the row.
        Dim compact As CarsDataSet.CarSizeRow = cars.CarSize.AddCarSizeRow("Compact", "C", 29.5, 0.12)
        Dim full As CarsDataSet.CarSizeRow = cars.CarSize.NewCarSizeRow()
        full.Size = "Full size"
        full.SizeCode = "F"
        full.DailyRate = 45
        full.MileageRate = 0.2
        cars.CarSize.AddCarSizeRow(full)
        ' Passing the parent row links the vehicle to that car size.
        cars.Vehicle.AddVehicleRow("V1", "Ford", "Focus", compact)
        cars.Vehicle.AddVehicleRow("V2", "Ford", "Fiesta", compact)
        cars.Vehicle.AddVehicleRow("V3", "Chevrolet", "Impala", full)
        Return cars
    End Function

    <Fact>
    Public Sub KeepsCarSizesAndVehiclesLinkedBySizeCode()
        Dim cars As CarsDataSet = NewCars()
        Assert.Equal(2, cars.CarSize.Count)
        ' Rows keep the order in which they were added, so index 1 is the second one added.
        Assert.Equal("Full size", cars.CarSize(1).Size)
        Dim compact As CarsDataSet.CarSizeRow = cars.CarSize.FindBySizeCode("C")
        Assert.Equal(0.12, compact.MileageRate)
        Assert.Equal({"Focus", "Fiesta"}, compact.GetVehicleRows().Select(Function(v) v.Model))
        ' The parent lookup returns the same row object that the table holds, not a copy.
        Assert.Same(cars.CarSize(1), cars.Vehicle.FindByInv_ID("V3").CarSizeRow)
        cars.Vehicle.RemoveVehicleRow(cars.Vehicle.FindByInv_ID("V1"))
        Assert.Equal("V2", Assert.Single(compact.GetVehicleRows()).Inv_ID)
        ' V2 survives the removal of its parent and is then left with no parent row.
        cars.CarSize.RemoveCarSizeRow(compact)
        Assert.Null(cars.CarSize.FindBySizeCode("C"))
        Assert.Null(cars.Vehicle.FindByInv_ID("V2").CarSizeRow)
        Assert.True(cars.Vehicle.AddVehicleRow("V4", "Fiat", "Panda", Nothing).IsCarSizeNull())
    End Sub

    <Fact>
    Public Sub RejectsDuplicateMissingAndTooLongValues()
        Dim cars As CarsDataSet = NewCars()
        ' SizeCode must be unique, so a second "C" is refused.
        Assert.Throws(Of ConstraintException)(Function() cars.CarSize.AddCarSizeRow("Other", "C", 1, 1))
        ' A new row with no values set breaks a column that allows no null.
        Assert.Throws(Of NoNullAllowedException)(Sub() cars.CarSize.AddCarSizeRow(cars.CarSize.NewCarSizeRow()))
        ' "XXL" and the 51-character Size both exceed their columns' MaxLength.
        Assert.Throws(Of ArgumentException)(Function() cars.CarSize.AddCarSizeRow("Other", "XXL", 1, 1))
        Assert.Throws(Of ArgumentException)(Sub() cars.CarSize(0).Size = New String("x"c, 51))
        Assert.Throws(Of ConstraintException)(Function() cars.Vehicle.AddVehicleRow("V1", "Fiat", "Panda", cars.CarSize(0)))
        ' The rejected rows were not kept: the counts match NewCars.
        Assert.Equal(2, cars.CarSize.Count)
        Assert.Equal(3, cars.Vehicle.Count)
    End Sub

    <Fact>
    Public Sub ReadingANullColumnRaisesStrongTypingException()
        Dim cars As CarsDataSet = NewCars()
        ' Nothing is stored as DBNull, so the typed property can't return it.
        Dim size As CarsDataSet.CarSizeRow = cars.CarSize.AddCarSizeRow(Nothing, "S", 1, 1)
        Assert.True(size.IsSizeNull())
        ' Reading a null column through its typed property throws, so callers must check Is...Null
        ' first.
        Assert.Throws(Of StrongTypingException)(Function() size.Size)
        Assert.False(size.IsDailyRateNull())
        size.SetDailyRateNull()
        Assert.True(size.IsDailyRateNull())
        Assert.Throws(Of StrongTypingException)(Function() size.DailyRate)
        Dim focus As CarsDataSet.VehicleRow = cars.Vehicle.FindByInv_ID("V1")
        focus.SetModelNull()
        Assert.True(focus.IsModelNull())
        Assert.Throws(Of StrongTypingException)(Function() focus.Model)
    End Sub

    <Fact>
    Public Sub TellsOfRowChanges()
        Dim cars As New CarsDataSet()
        Dim told As New List(Of String)
        Dim compact As CarsDataSet.CarSizeRow = cars.CarSize.NewCarSizeRow()
        compact.SizeCode = "C"
        Dim focus As CarsDataSet.VehicleRow = cars.Vehicle.NewVehicleRow()
        focus.Inv_ID = "V1"
        ' Each handler records the event and the action, and whether the event carries the same
        ' row object.
        AddHandler cars.CarSize.CarSizeRowChanging, Sub(s, e) told.Add($"CarSizeRowChanging {e.Action} {e.Row Is compact}")
        AddHandler cars.CarSize.CarSizeRowChanged, Sub(s, e) told.Add($"CarSizeRowChanged {e.Action} {e.Row Is compact}")
        AddHandler cars.CarSize.CarSizeRowDeleting, Sub(s, e) told.Add($"CarSizeRowDeleting {e.Action} {e.Row Is compact}")
        AddHandler cars.CarSize.CarSizeRowDeleted, Sub(s, e) told.Add($"CarSizeRowDeleted {e.Action} {e.Row Is compact}")
        AddHandler cars.Vehicle.VehicleRowChanging, Sub(s, e) told.Add($"VehicleRowChanging {e.Action} {e.Row Is focus}")
        AddHandler cars.Vehicle.VehicleRowChanged, Sub(s, e) told.Add($"VehicleRowChanged {e.Action} {e.Row Is focus}")
        AddHandler cars.Vehicle.VehicleRowDeleting, Sub(s, e) told.Add($"VehicleRowDeleting {e.Action} {e.Row Is focus}")
        AddHandler cars.Vehicle.VehicleRowDeleted, Sub(s, e) told.Add($"VehicleRowDeleted {e.Action} {e.Row Is focus}")
        cars.CarSize.AddCarSizeRow(compact)
        cars.Vehicle.AddVehicleRow(focus)
        ' Accepting the changes and then clearing the list leaves out the events raised by the two
        ' additions.
        cars.AcceptChanges()
        told.Clear()
        ' Setting one column outside BeginEdit raises one Changing/Changed pair with the action
        ' Change.
        compact.DailyRate = 30
        ' The vehicle is deleted before its car size. The expected list shows that each Delete
        ' raises only its own table's Deleting/Deleted pair.
        focus.Delete()
        compact.Delete()
        Assert.Equal({"CarSizeRowChanging Change True", "CarSizeRowChanged Change True",
                      "VehicleRowDeleting Delete True", "VehicleRowDeleted Delete True",
                      "CarSizeRowDeleting Delete True", "CarSizeRowDeleted Delete True"}, told)
    End Sub

    <Fact>
    Public Sub CopiesAndWritesTheDataSet()
        Dim cars As CarsDataSet = NewCars()
        ' Clone copies the schema and relations but no rows, which the next line checks.
        Dim copy As CarsDataSet = CType(cars.Clone(), CarsDataSet)
        Assert.Equal(0, copy.CarSize.Count)
        Dim compact As CarsDataSet.CarSizeRow = copy.CarSize.AddCarSizeRow("Compact", "C", 1, 1)
        copy.Vehicle.AddVehicleRow("V1", "Ford", "Focus", compact)
        ' The relation works in the copy on its own.
        Assert.Equal("V1", Assert.Single(compact.GetVehicleRows()).Inv_ID)
        Dim xml As New StringWriter()
        cars.WriteXml(xml)
        Dim read As New CarsDataSet()
        ' Reading into a typed CarsDataSet applies its own schema, so DailyRate reads back as
        ' Double and the vehicle links to its car size again.
        read.ReadXml(New StringReader(xml.ToString()))
        Assert.Equal(45.0, read.CarSize.FindBySizeCode("F").DailyRate)
        Assert.Equal("Impala", Assert.Single(read.CarSize.FindBySizeCode("F").GetVehicleRows()).Model)
    End Sub

    <Fact>
    Public Sub XmlSerializerRoundTripKeepsRowsAndRelation()
        Dim serializer As New XmlSerializer(GetType(CarsDataSet))
        Dim xml As New StringWriter()
        ' The typed data set and its table both pass through XmlSerializer. The round trip keeps
        ' the values, the parent and child links, and a table serialized on its own.
        serializer.Serialize(xml, NewCars())
        Dim read As CarsDataSet = CType(serializer.Deserialize(New StringReader(xml.ToString())), CarsDataSet)
        Assert.Equal(29.5, read.CarSize.FindBySizeCode("C").DailyRate)
        Assert.Equal(2, read.CarSize.FindBySizeCode("C").GetVehicleRows().Length)
        Assert.Equal("Full size", read.Vehicle.FindByInv_ID("V3").CarSizeRow.Size)
        Dim tableSerializer As New XmlSerializer(GetType(CarsDataSet.CarSizeDataTable))
        Dim sizes As New CarsDataSet.CarSizeDataTable()
        sizes.AddCarSizeRow("Compact", "C", 29.5, 0.12)
        xml = New StringWriter()
        tableSerializer.Serialize(xml, sizes)
        Dim table As CarsDataSet.CarSizeDataTable = CType(tableSerializer.Deserialize(New StringReader(xml.ToString())), CarsDataSet.CarSizeDataTable)
        Assert.Equal("Compact", table.FindBySizeCode("C").Size)
    End Sub
End Class
