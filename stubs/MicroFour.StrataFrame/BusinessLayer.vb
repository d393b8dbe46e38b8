' Stand-in for the business-object framework that CustomersBO imports, which can't be had here:
' the base of a business object: its table and current row, its event handlers, its rules, field
' security, list binding and serialization. It has no database access.
Namespace MicroFour.StrataFrame.Business

    <System.Serializable()> _
    Public MustInherit Class BusinessLayer
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ITypedList, System.Runtime.Serialization.ISerializable

        Private _CurrentDataTable As System.Data.DataTable
        Private _CurrentRow As System.Data.DataRow
        Private _EventHandlers As New Dictionary(Of String, [Delegate])
        Private _RequiredFields As New RequiredFieldsCollection()
        Private _ParentRelationship As IBusinessParentRelationship
        Private _BrokenRules As New List(Of BrokenRule)

        ''' <summary>
        ''' Raised for a new row once it is current, before it is added to the table.
        ''' </summary>
        Public Event SetDefaultValues()
        Public Event CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs)

        Public Sub New()
            _CurrentDataTable = New System.Data.DataTable(TableName)
            _CurrentDataTable.Columns.AddRange(CreateTableSchema())
        End Sub

        ''' <summary>
        ''' Restores the rows that GetObjectData wrote, and which of them was current.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            Me.New()
            For Each Values As Object() In CType(info.GetValue("Rows", GetType(Object())), Object())
                _CurrentDataTable.Rows.Add(Values)
            Next
            Dim CurrentRowIndex As Integer = info.GetInt32("CurrentRowIndex")
            If CurrentRowIndex >= 0 Then
                _CurrentRow = _CurrentDataTable.Rows(CurrentRowIndex)
            End If
        End Sub

        ''' <summary>
        ''' Writes the values of each row and the current row's index; event handlers are not kept.
        ''' </summary>
        Public Overridable Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
            info.AddValue("Rows", _CurrentDataTable.Rows.Cast(Of System.Data.DataRow)().Select(Function(row) CObj(row.ItemArray)).ToArray())
            info.AddValue("CurrentRowIndex", _CurrentDataTable.Rows.IndexOf(_CurrentRow))
        End Sub

#Region " Table "
        Public MustOverride ReadOnly Property Database() As String
        Public MustOverride ReadOnly Property TableSchema() As String
        Public MustOverride ReadOnly Property TableName() As String
        Public MustOverride ReadOnly Property PrimaryKeyFields() As String()
        Protected MustOverride ReadOnly Property AllFieldNames() As String
        Public MustOverride ReadOnly Property AllFieldsList() As List(Of String)
        Public MustOverride ReadOnly Property FieldDbTypes() As Dictionary(Of String, System.Data.DbType)
        Public MustOverride ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
        Public MustOverride ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
        Public MustOverride Function GetFieldEnumType() As System.Type
        Protected MustOverride Function CreateTableSchema() As System.Data.DataColumn()

        Public ReadOnly Property CurrentDataTable() As System.Data.DataTable
            Get
                Return _CurrentDataTable
            End Get
        End Property

        Public ReadOnly Property CurrentRow() As System.Data.DataRow
            Get
                Return _CurrentRow
            End Get
        End Property

        ''' <summary>
        ''' Makes a row whose columns hold their type's empty value the current row, raises
        ''' SetDefaultValues, then adds the row to the table.
        ''' </summary>
        Public Sub NewRow()
            Dim row As System.Data.DataRow = _CurrentDataTable.NewRow()
            For Each column As System.Data.DataColumn In _CurrentDataTable.Columns
                If column.DataType Is GetType(String) Then
                    row(column) = String.Empty
                Else
                    row(column) = Activator.CreateInstance(column.DataType)
                End If
            Next
            _CurrentRow = row
            RaiseEvent SetDefaultValues()
            _CurrentDataTable.Rows.Add(row)
        End Sub
#End Region

#Region " Field events "
        ''' <summary>
        ''' Handlers are kept per key and combined; a key with no handler gives Nothing.
        ''' </summary>
        Protected Sub AddEventHandler(ByVal key As String, ByVal handler As [Delegate])
            _EventHandlers(key) = [Delegate].Combine(GetEventHandler(key), handler)
        End Sub

        Protected Sub RemoveEventHandler(ByVal key As String, ByVal handler As [Delegate])
            _EventHandlers(key) = [Delegate].Remove(GetEventHandler(key), handler)
        End Sub

        Protected Function GetEventHandler(ByVal key As String) As [Delegate]
            Dim handler As [Delegate] = Nothing
            _EventHandlers.TryGetValue(key, handler)
            Return handler
        End Function
#End Region

#Region " Binding "
        Protected MustOverride ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Protected MustOverride ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary

        ''' <summary>
        ''' List binding asks here for the fields it reads and writes through the descriptors.
        ''' </summary>
        Public Function GetItemProperties(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ITypedList.GetItemProperties
            Return New System.ComponentModel.PropertyDescriptorCollection(PropertyDescriptors.Values.ToArray())
        End Function

        Public Function GetListName(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As String Implements System.ComponentModel.ITypedList.GetListName
            Return TableName
        End Function
#End Region

#Region " Field security "
        Protected MustOverride Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) As CheckFieldSecurityEventArgsBase
        Protected MustOverride Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)

        ''' <summary>
        ''' Returns the permission on a field that the CheckFieldSecurity handlers leave, starting
        ''' from one that grants. A name that is not a table column goes as CUSTOM_FIELD.
        ''' </summary>
        Public Function GetFieldPermission(ByVal FieldName As String) As MicroFour.StrataFrame.Security.PermissionInfo
            Dim FieldKey As String = FieldName
            Dim CustomField As String = Nothing
            If Not AllFieldsList.Contains(FieldName) Then
                FieldKey = "CUSTOM_FIELD"
                CustomField = FieldName
            End If
            Dim PermissionKey As String = Nothing
            FieldPermissionKeys.TryGetValue(FieldName, PermissionKey)
            Dim Perm As New MicroFour.StrataFrame.Security.PermissionInfo(MicroFour.StrataFrame.Security.PermissionAction.Grant)
            Dim e As CheckFieldSecurityEventArgsBase = CreateNewFieldSecurityEventArgs(FieldEnums(FieldKey), CustomField, PermissionKey, Perm)
            OnCheckFieldSecurity(e)
            Return e.Permission
        End Function
#End Region

#Region " Rules "
        Public Overridable Property RequiredFields() As RequiredFieldsCollection
            Get
                Return _RequiredFields
            End Get
            Set(ByVal Value As RequiredFieldsCollection)
                _RequiredFields = Value
            End Set
        End Property

        Public Overridable Property ParentRelationship() As IBusinessParentRelationship
            Get
                Return _ParentRelationship
            End Get
            Set(ByVal Value As IBusinessParentRelationship)
                _ParentRelationship = Value
            End Set
        End Property

        Public ReadOnly Property BrokenRules() As System.Collections.ObjectModel.ReadOnlyCollection(Of BrokenRule)
            Get
                Return _BrokenRules.AsReadOnly()
            End Get
        End Property

        ''' <summary>
        ''' Checks the current row: each required field must hold a value other than DBNull or an
        ''' empty string, then the CheckRulesOnCurrentRow handlers add their own broken rules.
        ''' Returns True when no rule is broken.
        ''' </summary>
        Public Function CheckRules() As Boolean
            _BrokenRules.Clear()
            For Each FieldName As String In RequiredFields
                Dim Value As Object = CurrentRow(FieldName)
                If Value Is DBNull.Value OrElse String.Empty.Equals(Value) Then
                    AddBrokenRule(FieldName, FieldName & " is required.")
                End If
            Next
            RaiseEvent CheckRulesOnCurrentRow(New CheckRulesEventArgs())
            Return _BrokenRules.Count = 0
        End Function

        Protected Sub AddBrokenRule(ByVal Field As System.Enum, ByVal ErrorMessage As String)
            AddBrokenRule(Field.ToString(), ErrorMessage)
        End Sub

        Protected Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
            _BrokenRules.Add(New BrokenRule(FieldName, ErrorMessage))
        End Sub

        ''' <summary>
        ''' The stand-in has no localized messages, so the key is the message.
        ''' </summary>
        Protected Sub AddBrokenRuleByKey(ByVal Field As System.Enum, ByVal ErrorMessageKey As String)
            AddBrokenRule(Field, ErrorMessageKey)
        End Sub

        Protected Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
            AddBrokenRule(FieldName, ErrorMessageKey)
        End Sub
#End Region

    End Class

End Namespace
