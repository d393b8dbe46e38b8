Imports MicroFour.StrataFrame.Business
Imports Xunit

Public Class RulesTests

    ''' <summary>
    ''' Adds its own rules from a CheckRulesOnCurrentRow handler, as a class built on CustomersBO does.
    ''' </summary>
    Private Class RuledCustomersBO
        Inherits CustomersBO

        ''' <summary>
        ''' The handler is added in the constructor, so it runs on every CheckRules of this object,
        ''' after the required-field check.
        ''' </summary>
        Public Sub New()
            AddHandler CheckRulesOnCurrentRow,
                Sub(e)
                    ' cust_Email is empty after NewRow, so this rule breaks; the enum overload
                    ' records it under the member's name.
                    If cust_Email = "" Then AddBrokenRule(CustomersBOFieldNames.cust_Email, "An e-mail address is needed.")
                    ' The key is used as the message, so the rule reads "cust_Postal: SomeKey".
                    AddBrokenRuleByKey("cust_Postal", "SomeKey")
                End Sub
        End Sub
    End Class

    Private Shared Function Listed(ByVal bo As BusinessLayer) As String()
        Return bo.BrokenRules.Select(Function(r) r.FieldName & ": " & r.Message).ToArray()
    End Function

    <Fact>
    Public Sub ARequiredFieldLeftEmptyBreaksARuleUntilItIsSet()
        Dim bo As New CustomersBO()
        bo.RequiredFields.Add("cust_LastName")
        bo.NewRow()
        Dim checks As Integer = 0
        AddHandler bo.CheckRulesOnCurrentRow, Sub(e) checks += 1
        Dim handlers = CType(GetType(BusinessLayer).GetField("CheckRulesOnCurrentRowEvent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(bo), [Delegate])
        Assert.Contains("CustomersBO_CheckRulesOnCurrentRow", handlers.GetInvocationList().Select(Function(d) d.Method.Name))

        ' After NewRow, cust_LastName holds an empty string, which breaks the required rule, and a
        ' DBNull breaks it too.
        Assert.False(bo.CheckRules())
        Assert.Equal({"cust_LastName: cust_LastName is required."}, Listed(bo))
        bo.CurrentRow("cust_LastName") = DBNull.Value
        Assert.False(bo.CheckRules())

        bo.cust_LastName = "Doe"
        Assert.True(bo.CheckRules())
        Assert.Empty(bo.BrokenRules)
        ' The handler ran on each of the three CheckRules calls, broken or not; CheckRules clears
        ' the list first, so the third call ends with no broken rules.
        Assert.Equal(3, checks)
    End Sub

    <Fact>
    Public Sub RuleHandlersListTheirBrokenRulesUnderTheFieldsNames()
        Dim bo As New RuledCustomersBO()
        bo.NewRow()
        Assert.False(bo.CheckRules())
        Assert.Equal({"cust_Email: An e-mail address is needed.", "cust_Postal: SomeKey"}, Listed(bo))
    End Sub

End Class
