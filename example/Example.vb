' An example of the Cars back end: it loads the car sizes of the Cars database, adds the one given on the command
' line (Size SizeCode DailyRate MileageRate) when one is given, saves the table and prints it.
Module Example
    Function Main(ByVal args As String()) As Integer
        If args.Length <> 0 AndAlso args.Length <> 4 Then
            Console.Error.WriteLine("usage: Example [Size SizeCode DailyRate MileageRate]")
            Return 2
        End If
        Dim cars As New CarsDataSet()
        Dim adapter As New CarSizeTableAdapter()
        Try
            adapter.Fill(cars.CarSize)
            If args.Length = 4 Then
                cars.CarSize.AddCarSizeRow(args(0), args(1), Double.Parse(args(2), CultureInfo.InvariantCulture), Double.Parse(args(3), CultureInfo.InvariantCulture))
                adapter.Update(cars.CarSize)
            End If
        Catch ex As Exception
            Console.Error.WriteLine("Error: " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("{0,-20}{1,-10}{2,10}{3,12}", "Size", "SizeCode", "DailyRate", "MileageRate")
        For Each size As CarsDataSet.CarSizeRow In cars.CarSize
            Console.WriteLine("{0,-20}{1,-10}{2,10}{3,12}", size.ItemArray)
        Next
        Return 0
    End Function
End Module
