' Stand-in for the business-object framework that CustomersBO imports, which can't be had here:
' the base of the descriptors through which data binding reaches a field's typed property.
Namespace MicroFour.StrataFrame.Business

    Public MustInherit Class FieldPropertyDescriptor
        Inherits System.ComponentModel.PropertyDescriptor

        Public Sub New(ByVal FieldName As String)
            MyBase.New(FieldName, Nothing)
        End Sub

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return False
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return False
        End Function
    End Class

End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' Marks a field property for the business object's editor; it does nothing more.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property)> _
    Public Class BusinessFieldDisplayInEditorAttribute
        Inherits Attribute
    End Class

End Namespace
