''' <summary>
''' Sets each field=value argument on a new CustomersBO row through its property descriptors, as a
''' bound control would, checks its rules with cust_LastName required, and prints the fields.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim bo As New LockedTest.CustomersBO()
        AddHandler bo.FieldPropertyChanged, Sub(s, e) Console.WriteLine("changed: " & e.FieldChanged.ToString())
        bo.NewRow()

        Dim properties = bo.GetItemProperties(Nothing)
        For Each arg As String In args
            Dim parts() As String = arg.Split(New Char() {"="c}, 2)
            Dim descriptor = properties(parts(0))
            descriptor.SetValue(bo, descriptor.Converter.ConvertFromInvariantString(parts(1)))
        Next

        bo.RequiredFields.Add("cust_LastName")
        If bo.CheckRules() Then
            Console.WriteLine("no broken rules")
        End If
        For Each rule In bo.BrokenRules
            Console.WriteLine("broken rule: " & rule.FieldName & ": " & rule.Message)
        Next

        For Each descriptor As System.ComponentModel.PropertyDescriptor In properties
            Console.WriteLine(descriptor.Name & " = " & Convert.ToString(descriptor.GetValue(bo), Globalization.CultureInfo.InvariantCulture))
        Next
    End Sub

End Module
