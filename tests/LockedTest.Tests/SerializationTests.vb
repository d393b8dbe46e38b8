Imports System.Runtime.Serialization.Formatters.Binary
Imports Xunit

Public Class SerializationTests

    <Fact>
    Public Sub ACopyThroughBinaryFormatterKeepsTheRowsAndTheCurrentRow()
        Dim bo As New CustomersBO()
        bo.NewRow()
        ' Two rows are made and the second stays current, so the copy's typed properties should
        ' read the second row.
        bo.cust_Company = "First" : bo.cust_PhoneDayType = 1 : bo.cust_Created = New Date(2020, 1, 2)
        bo.NewRow()
        bo.cust_Company = "Second" : bo.cust_PhoneDayType = 2 : bo.cust_Created = New Date(2021, 3, 4, 5, 6, 7)
        Dim originalChanged As Integer = 0
        AddHandler bo.FieldPropertyChanged, Sub(s, e) originalChanged += 1

        Dim stream As New IO.MemoryStream()
        Dim formatter As New BinaryFormatter()
        ' GetObjectData writes each row's values and the current row's index; the deserializing
        ' constructor rebuilds the table and picks the current row by that index.
        formatter.Serialize(stream, bo)
        stream.Position = 0
        Dim copy = CType(formatter.Deserialize(stream), CustomersBO)

        Assert.Equal("Second", copy.cust_Company)
        Assert.Equal(2, copy.cust_PhoneDayType)
        Assert.Equal(New Date(2021, 3, 4, 5, 6, 7), copy.cust_Created)
        Assert.Equal(2, copy.CurrentDataTable.Rows.Count)
        Assert.Equal("First", copy.CurrentDataTable.Rows(0)("cust_Company"))
        Assert.Equal(New Date(2020, 1, 2), copy.CurrentDataTable.Rows(0)("cust_Created"))

        Dim defaulted As Boolean = False
        AddHandler copy.SetDefaultValues, Sub() defaulted = True
        Dim copyChanged As Integer = 0
        ' Handlers are not serialized, so the copy raises SetDefaultValues and
        ' FieldPropertyChanged only to handlers added to it, and the original's counter stays at
        ' 0.
        AddHandler copy.FieldPropertyChanged, Sub(s, e) copyChanged += 1
        copy.NewRow()
        copy.cust_Company = "Third"
        Assert.True(defaulted)
        Assert.Equal(1, copyChanged)
        Assert.Equal(0, originalChanged)
        Assert.Equal(3, copy.CurrentDataTable.Rows.Count)
    End Sub

End Class
