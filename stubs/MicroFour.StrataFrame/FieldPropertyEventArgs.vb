' Stand-in for the business-object framework that CustomersBO imports, which can't be had here:
' the event arguments of the field properties and of the rule check.
Namespace MicroFour.StrataFrame.Business

    ''' <summary>
    ''' The field being changed and the value it is changed to; a handler may replace the value.
    ''' </summary>
    Public Class FieldPropertyChangingEventArgs
        Inherits EventArgs

        Public Sub New(ByVal Field As System.Enum, ByVal FieldValue As Object)
            Me.Field = Field
            Me.FieldValue = FieldValue
        End Sub

        Public ReadOnly Property Field() As System.Enum
        Public Property FieldValue() As Object
    End Class

    ''' <summary>
    ''' The field that was changed.
    ''' </summary>
    Public Class FieldPropertyChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal Field As System.Enum)
            Me.Field = Field
        End Sub

        Public ReadOnly Property Field() As System.Enum
    End Class

    ''' <summary>
    ''' The field being read and the value the getter returns; a handler may replace the value.
    ''' </summary>
    Public Class FieldPropertyAccessingEventArgs
        Inherits EventArgs

        Public Sub New(ByVal Field As System.Enum, ByVal Value As Object)
            Me.Field = Field
            ValueToReturn = Value
        End Sub

        Public ReadOnly Property Field() As System.Enum
        Public Property ValueToReturn() As Object
    End Class

    ''' <summary>
    ''' Raised with CheckRulesOnCurrentRow; rule handlers report through AddBrokenRule.
    ''' </summary>
    Public Class CheckRulesEventArgs
        Inherits EventArgs
    End Class

End Namespace
