Imports MicroFour.StrataFrame.Business
Imports Xunit

Public Class CustomersBOTests

    <Fact>
    Public Sub TableHasTheSchemaColumnsAndTheContainerDisposesTheObject()
        Dim container As New System.ComponentModel.Container()
        ' Disposed can only fire from container.Dispose if this constructor registered the object
        ' with the container, and the last assertion checks that it did.
        Dim bo As New CustomersBO(container)
        Dim disposed As Boolean = False
        AddHandler bo.Disposed, Sub(s, e) disposed = True

        Dim columns = bo.CurrentDataTable.Columns
        ' The base constructor builds the table from CreateTableSchema, giving 21 columns named
        ' and ordered as AllFieldsList.
        Assert.Equal(21, columns.Count)
        Assert.Equal(bo.AllFieldsList, columns.Cast(Of System.Data.DataColumn)().Select(Function(c) c.ColumnName))
        Assert.Equal(GetType(Integer), columns("cust_PhoneDayType").DataType)
        Assert.Equal(GetType(Date), columns("cust_Created").DataType)
        Assert.Equal(GetType(String), columns("Locked").DataType)

        container.Dispose()
        Assert.True(disposed)
    End Sub

    <Fact>
    Public Sub NewRowRaisesSetDefaultValuesAndTheTypedPropertiesStandInTheRow()
        Dim bo As New CustomersBO()
        Dim rowsWhenDefaulted As Integer = -1
        ' The handler records the row count at the moment SetDefaultValues is raised; NewRow
        ' raises it before adding the row, so 0 is expected.
        AddHandler bo.SetDefaultValues, Sub() rowsWhenDefaulted = bo.CurrentDataTable.Rows.Count
        bo.NewRow()
        ' SetDefaultValuesEvent is the hidden field behind the VB event, and reading it by
        ' reflection shows that CustomersBO hooked its own CustomersBO_SetDefaultValues handler.
        Dim handlers = CType(GetType(BusinessLayer).GetField("SetDefaultValuesEvent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(bo), [Delegate])
        Assert.Contains("CustomersBO_SetDefaultValues", handlers.GetInvocationList().Select(Function(d) d.Method.Name))
        Assert.Equal(0, rowsWhenDefaulted)
        ' NewRow fills a string column with an empty string and any other column with its type's
        ' default, so the Integer property reads 0.
        Assert.Equal("", bo.cust_Company)
        Assert.Equal(0, bo.cust_PhoneDayType)

        Dim created As New Date(2026, 3, 4, 5, 6, 7)
        With bo
            .cust_pk = 1 : .cust_Company = "Acme" : .cust_Prefix = "Dr" : .cust_FirstName = "Ann"
            .cust_MiddleName = "B" : .cust_LastName = "Doe" : .cust_Suffix = "Jr" : .cust_Address1 = "1 Main St"
            .cust_Address2 = "Suite 2" : .cust_City = "Springfield" : .cust_State = "IL" : .cust_Postal = "62701"
            .cust_Country = "USA" : .cust_Email = "ann@example.com" : .cust_PhoneDay = "555-0100" : .cust_PhoneDayType = 2
            .cust_PhoneNight = "555-0101" : .cust_PhoneNightType = 3 : .cust_Created = created : .cust_Version = 7 : .Locked = "Y"
        End With
        ' The values are in column order; both the row's ItemArray and each property read by name
        ' through CallByName must match, so each property reads and writes its own column.
        Dim expected() As Object = {1, "Acme", "Dr", "Ann", "B", "Doe", "Jr", "1 Main St", "Suite 2", "Springfield", "IL", "62701",
                                    "USA", "ann@example.com", "555-0100", 2, "555-0101", 3, created, 7, "Y"}
        Assert.Equal(expected, bo.CurrentRow.ItemArray)
        Assert.Equal(expected, bo.AllFieldsList.Select(Function(f) CallByName(bo, f, CallType.Get)))
        ' NewRow adds the current row to the table itself, so with one row it is row 0.
        Assert.Same(bo.CurrentDataTable.Rows(0), bo.CurrentRow)
    End Sub

    <Fact>
    Public Sub ChangingHandlersReplaceOrStopTheWriteAndChangedFiresOnlyOnADifference()
        Dim bo As New CustomersBO()
        bo.NewRow()
        Dim changed As New List(Of String)
        ' The changed handler reads the row, so it logs the value as stored after any changing
        ' handler has run.
        Dim onChanged As CustomersBO.CustomersBOFieldPropertyChangedEventHandler =
            Sub(s, e) changed.Add(e.FieldChanged.ToString() & "=" & bo.CurrentRow(e.FieldChanged.ToString()).ToString())
        AddHandler bo.FieldPropertyChanged, onChanged
        ' Setting FieldValue in a changing handler replaces what is written, so here the city is
        ' upper-cased.
        Dim onChanging As CustomersBO.CustomersBOFieldPropertyChangingEventHandler =
            Sub(s, e) If e.FieldChanging = CustomersBO.CustomersBOFieldNames.cust_City Then e.FieldValue = UCase(e.FieldValue)
        AddHandler bo.FieldPropertyChanging, onChanging

        ' Trace: "Paris" becomes "PARIS" and raises changed once; the second "PARIS" equals the
        ' stored value and cust_Version = 0 equals its default, so neither raises changed and the
        ' list keeps one entry.
        bo.cust_City = "Paris"
        bo.cust_City = "PARIS"
        bo.cust_Version = 0
        Assert.Equal("PARIS", bo.CurrentRow("cust_City"))
        Assert.Equal({"cust_City=PARIS"}, changed)

        RemoveHandler bo.FieldPropertyChanging, onChanging
        ' A throwing changing handler aborts the set before the row is written, so cust_City keeps
        ' PARIS.
        Dim refuse As CustomersBO.CustomersBOFieldPropertyChangingEventHandler = Sub(s, e) Throw New InvalidOperationException("refused")
        AddHandler bo.FieldPropertyChanging, refuse
        Assert.Throws(Of InvalidOperationException)(Sub() bo.cust_City = "Rome")
        Assert.Equal("PARIS", bo.CurrentRow("cust_City"))

        RemoveHandler bo.FieldPropertyChanging, refuse
        RemoveHandler bo.FieldPropertyChanged, onChanged
        bo.cust_State = "X"
        Assert.Equal("X", bo.cust_State)
        Assert.Single(changed)
    End Sub

    <Fact>
    Public Sub AccessingHandlersReplaceWhatTheGetterReturnsButNotTheRow()
        Dim bo As New CustomersBO()
        bo.NewRow()
        bo.cust_LastName = "Doe"
        ' The accessing handler swaps what the getter returns for cust_LastName only; the row
        ' keeps Doe, and removing the handler brings back the stored value.
        Dim onAccessing As CustomersBO.CustomersBOFieldPropertyAccessingEventHandler =
            Sub(s, e) If e.FieldAccessing = CustomersBO.CustomersBOFieldNames.cust_LastName Then e.ValueToReturn = "hidden"
        AddHandler bo.FieldPropertyAccessing, onAccessing

        Assert.Equal("hidden", bo.cust_LastName)
        Assert.Equal("Doe", bo.CurrentRow("cust_LastName"))
        RemoveHandler bo.FieldPropertyAccessing, onAccessing
        Assert.Equal("Doe", bo.cust_LastName)
    End Sub

    <Fact>
    Public Sub TableMappingAnswersWithTheCustomersTable()
        Dim bo As New CustomersBO()
        ' The mapping properties answer with fixed values; FieldEnums has 22 entries, including
        ' CUSTOM_FIELD, the key GetFieldPermission uses for names that are not columns.
        Assert.Equal("Customers", bo.TableName)
        Assert.Equal("dbo", bo.TableSchema)
        Assert.Equal("StrataFrameSample", bo.Database)
        Assert.Equal({"cust_pk"}, bo.PrimaryKeyFields)
        Assert.Equal(GetType(CustomersBO.CustomersBOFieldNames), bo.GetFieldEnumType())
        Assert.Equal(21, bo.AllFieldsList.Count)
        Assert.Equal(System.Data.DbType.AnsiString, bo.FieldDbTypes("cust_Email"))
        Assert.Equal(System.Data.DbType.DateTime, bo.FieldDbTypes("cust_Created"))
        Assert.Equal(150, bo.FieldLengths("cust_Company"))
        Assert.Equal(22, bo.FieldNativeDbTypes("Locked"))
        Assert.Equal(CustomersBO.CustomersBOFieldNames.CUSTOM_FIELD, bo.FieldEnums("CUSTOM_FIELD"))
        Assert.Equal(22, bo.FieldEnums.Count)
        Assert.Empty(bo.FieldPermissionKeys)
    End Sub

End Class
