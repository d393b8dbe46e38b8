Imports System.ComponentModel
Imports Xunit

Public Class BindingTests

    <Fact>
    Public Sub ListBindingReadsAndWritesTheFieldsThroughTheTypedProperties()
        Dim bo As New CustomersBO()
        bo.NewRow()
        ' GetItemProperties builds the collection from PropertyDescriptors.Values, and the first
        ' assertion holds it to the names and order of AllFieldsList, with each descriptor typed
        ' like its column.
        Dim properties = CType(bo, ITypedList).GetItemProperties(Nothing)
        Assert.Equal(bo.AllFieldsList, properties.Cast(Of PropertyDescriptor)().Select(Function(p) p.Name))
        Assert.Equal(GetType(Integer), properties("cust_PhoneDayType").PropertyType)
        Assert.Equal(GetType(Date), properties("cust_Created").PropertyType)
        Assert.Equal(GetType(String), properties("Locked").PropertyType)
        ' GetListName answers with TableName.
        Assert.Equal("Customers", CType(bo, ITypedList).GetListName(Nothing))

        Dim events As New List(Of String)
        AddHandler bo.FieldPropertyChanging, Sub(s, e) events.Add("changing " & e.FieldChanging.ToString())
        AddHandler bo.FieldPropertyChanged, Sub(s, e) events.Add("changed " & e.FieldChanged.ToString())
        AddHandler bo.FieldPropertyAccessing, Sub(s, e) events.Add("accessing " & e.FieldAccessing.ToString())
        ' SetValue reaches the typed property, so the write raises changing and then changed; the
        ' GetValue just after raises accessing, which is why that event comes last in the expected
        ' list.
        properties("cust_PhoneDayType").SetValue(bo, 4)
        Assert.Equal(4, properties("cust_PhoneDayType").GetValue(bo))
        Assert.Equal(4, bo.CurrentRow("cust_PhoneDayType"))
        Assert.Equal({"changing cust_PhoneDayType", "changed cust_PhoneDayType", "accessing cust_PhoneDayType"}, events)
    End Sub

End Class
