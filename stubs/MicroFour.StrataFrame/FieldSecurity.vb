' Stand-in for the business-object framework that CustomersBO imports, which can't be had here:
' field-level security. It has no users or roles; a field's permission grants until a
' CheckFieldSecurity handler sets another.
Namespace MicroFour.StrataFrame.Security

    Public Enum PermissionAction
        Grant
        Deny
    End Enum

    Public Class PermissionInfo
        Public Sub New(ByVal Action As PermissionAction)
            Me.Action = Action
        End Sub

        Public ReadOnly Property Action() As PermissionAction
    End Class

End Namespace

Namespace MicroFour.StrataFrame.Business

    Public MustInherit Class CheckFieldSecurityEventArgsBase
        Inherits EventArgs

        Protected Sub New(ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo)
            Me.CustomField = CustomField
            Me.PermissionKey = PermissionKey
            Permission = Perm
        End Sub

        ''' <summary>
        ''' The name asked for when it is not a table column; Nothing otherwise.
        ''' </summary>
        Public ReadOnly Property CustomField() As String
        Public ReadOnly Property PermissionKey() As String
        Public Property Permission() As MicroFour.StrataFrame.Security.PermissionInfo
    End Class

    ''' <summary>
    ''' T is the business object's field enum.
    ''' </summary>
    Public Class CheckFieldSecurityEventArgs(Of T)
        Inherits CheckFieldSecurityEventArgsBase

        Public Sub New(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo)
            MyBase.New(CustomField, PermissionKey, Perm)
            Me.Field = DirectCast(CObj(Field), T)
        End Sub

        Public ReadOnly Property Field() As T
    End Class

End Namespace
