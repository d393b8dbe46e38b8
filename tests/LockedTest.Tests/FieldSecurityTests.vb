Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.Security
Imports Xunit

Public Class FieldSecurityTests

    <Fact>
    Public Sub CheckFieldSecurityHandlersDecideAFieldsPermission()
        Dim bo As New CustomersBO()
        Dim seen As New List(Of CheckFieldSecurityEventArgs(Of CustomersBO.CustomersBOFieldNames))
        ' GetFieldPermission starts each call with a granting PermissionInfo and returns whatever
        ' Permission the handler leaves; seen keeps one args object per call, in call order.
        AddHandler bo.CheckFieldSecurity,
            Sub(s, e)
                seen.Add(e)
                If e.Field = CustomersBO.CustomersBOFieldNames.cust_Email Then e.Permission = New PermissionInfo(PermissionAction.Deny)
            End Sub

        Assert.Equal(PermissionAction.Deny, bo.GetFieldPermission("cust_Email").Action)
        Assert.Equal(PermissionAction.Grant, bo.GetFieldPermission("cust_City").Action)
        Assert.Null(seen(1).CustomField)
        Assert.Null(seen(1).PermissionKey)

        ' FullName is not in AllFieldsList, so it is raised as CUSTOM_FIELD with its name in
        ' CustomField; for a column CustomField stays Nothing, and with no keys mapped
        ' PermissionKey does too.
        Assert.Equal(PermissionAction.Grant, bo.GetFieldPermission("FullName").Action)
        Assert.Equal(CustomersBO.CustomersBOFieldNames.CUSTOM_FIELD, seen(2).Field)
        Assert.Equal("FullName", seen(2).CustomField)
    End Sub

End Class
