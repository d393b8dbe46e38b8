' Stand-in for the business-object framework that CustomersBO imports, which can't be had here:
' the collections that a business object keys by field name.
Namespace MicroFour.StrataFrame.Business

    Public Class PropertyDescriptorDictionary
        Inherits Dictionary(Of String, System.ComponentModel.PropertyDescriptor)

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub
    End Class

    Public Class BusinessLayerFieldEnumDictionary
        Inherits Dictionary(Of String, System.Enum)

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub
    End Class

    ''' <summary>
    ''' The names of the fields that CheckRules requires to hold a value.
    ''' </summary>
    Public Class RequiredFieldsCollection
        Inherits System.Collections.ObjectModel.Collection(Of String)
    End Class

    Public Interface IBusinessParentRelationship
    End Interface

    ''' <summary>
    ''' One rule that the current row breaks.
    ''' </summary>
    Public Class BrokenRule
        Public Sub New(ByVal FieldName As String, ByVal Message As String)
            Me.FieldName = FieldName
            Me.Message = Message
        End Sub

        Public ReadOnly Property FieldName() As String
        Public ReadOnly Property Message() As String
    End Class

End Namespace
