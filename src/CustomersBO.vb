' Maps the dbo.Customers table of the StrataFrameSample database onto a StrataFrame business
' object whose typed properties read and write columns of the base class's CurrentRow. A shared
' constructor runs once and fills parallel shared tables: names, DbTypes, lengths, native type
' codes, enum members and binding descriptors, all keyed by the same column-name strings.
' Overridden properties expose those tables to the base class. Every getter raises
' FieldPropertyAccessing so handlers can substitute the returned value. Every setter raises
' FieldPropertyChanging, writes the possibly replaced value, and raises FieldPropertyChanged only
' when the stored value differed. Nested descriptor classes send data-binding reads and writes
' through those same typed properties, and every constructor ends by attaching the rule-check and
' default-value handlers.
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.Security
''' <summary>
''' Serializable lets an instance be serialized. The protected constructor taking SerializationInfo
''' and StreamingContext is the matching way back, and like the other two constructors it ends by
''' calling AddHandlers.
''' </summary>
<System.Serializable()> _
Public Class CustomersBO
    Inherits BusinessLayer

#Region " Enumerations - Field Names "

    ''' <summary>
    ''' One member per column, in the same order as _AllFieldsList, plus CUSTOM_FIELD. The members
    ''' carry no explicit values, so cust_pk is 0, cust_City is 9 and Locked is 20, which are
    ''' exactly the Columns indexes used in CreateTableSchema. Inserting a member in the middle
    ''' shifts every later value.
    ''' </summary>
    Public Enum CustomersBOFieldNames

        cust_pk

        cust_Company

        cust_Prefix

        cust_FirstName

        cust_MiddleName

        cust_LastName

        cust_Suffix

        cust_Address1

        cust_Address2

        cust_City

        cust_State

        cust_Postal

        cust_Country

        cust_Email

        cust_PhoneDay

        cust_PhoneDayType

        cust_PhoneNight

        cust_PhoneNightType

        cust_Created

        cust_Version

        ''' <summary>
        ''' Locked is the only field without the cust_ prefix, and every shared table, the bracketed
        ''' AllFieldNames string and the property attributes spell it the same way, so renaming it
        ''' means editing each of those strings together.
        ''' </summary>
        Locked

        ''' <summary>
        ''' CUSTOM_FIELD, value 21, is the one member with no column, property, descriptor, DbType,
        ''' length or native code; the only place it is mapped is _FieldEnums.
        ''' </summary>
        CUSTOM_FIELD

    End Enum

    ''' <summary>
    ''' Arguments for the XChangingEventHandler.
    ''' Contains a value indicating the field
    ''' being changed and the value to which
    ''' it is being changed.
    ''' </summary>
    Public Class CustomersBOFieldChangingEventArgs
        Inherits FieldPropertyChangingEventArgs

        ''' <summary>
        ''' Hands the enum member and the proposed value to the base class. Each setter builds one
        ''' of these, raises FieldPropertyChanging with it, and then reads e.FieldValue back, so a
        ''' handler that replaces that value changes what is written to the row.
        ''' </summary>
        Public Sub New(ByVal FieldProperty As CustomersBOFieldNames, ByVal Value As Object)
            MyBase.New(FieldProperty, Value)
        End Sub

        ''' <summary>
        ''' Casts the base class's stored field back to CustomersBOFieldNames so a handler can
        ''' compare it against this object's own members; the constructor above always supplies a
        ''' member of that enum.
        ''' </summary>
        Public ReadOnly Property FieldChanging() As CustomersBOFieldNames
            Get
                Return CType(MyBase.Field, CustomersBOFieldNames)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Delegate to handle generic field changing events
    ''' for this business layer.
    ''' </summary>
    Public Delegate Sub CustomersBOFieldPropertyChangingEventHandler(ByVal sender As Object, ByVal e As CustomersBOFieldChangingEventArgs)

    ''' <summary>
    ''' Arguments for the XChangedventHandler.
    ''' Contains a value indicating the field  
    ''' property changed.
    ''' </summary>
    Public Class CustomersBOFieldChangedEventArgs
        Inherits FieldPropertyChangedEventArgs

        ''' <summary>
        ''' Carries only which field changed, not its old or new value. Setters create it after the
        ''' write, and only when the stored value differed from the one written.
        ''' </summary>
        Public Sub New(ByVal FieldProperty As CustomersBOFieldNames)
            MyBase.New(FieldProperty)
        End Sub

        ''' <summary>
        ''' Same cast as FieldChanging, so a FieldPropertyChanged handler can test, for example,
        ''' e.FieldChanged = CustomersBOFieldNames.cust_Email.
        ''' </summary>
        Public ReadOnly Property FieldChanged() As CustomersBOFieldNames
            Get
                Return CType(MyBase.Field, CustomersBOFieldNames)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Delegate to handle generic field changed events
    ''' for this business layer.
    ''' </summary>
    Public Delegate Sub CustomersBOFieldPropertyChangedEventHandler(ByVal sender As Object, ByVal e As CustomersBOFieldChangedEventArgs)

    ''' <summary>
    ''' Arguments for the XAccessingEventHandler.
    ''' Contains a value indicating the field
    ''' being accessed and the value that will
    ''' be returned if the value is modified.
    ''' </summary>
    Public Class CustomersBOFieldAccessingEventArgs
        Inherits FieldPropertyAccessingEventArgs

        ''' <summary>
        ''' Each getter builds this with the value it just read from the row. A
        ''' FieldPropertyAccessing handler may replace e.ValueToReturn, and the getter returns
        ''' whatever is there once the event finishes, cast to the property's type.
        ''' </summary>
        Public Sub New(ByVal FieldProperty As CustomersBOFieldNames, ByVal Value As Object)
            MyBase.New(FieldProperty, Value)
        End Sub

        ''' <summary>
        ''' Lets an accessing handler tell which field is being read, so one handler can substitute
        ''' values for some fields and leave the rest alone.
        ''' </summary>
        Public ReadOnly Property FieldAccessing() As CustomersBOFieldNames
            Get
                Return CType(MyBase.Field, CustomersBOFieldNames)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Delegate to handle generic field accessing events
    ''' for this business layer.
    ''' </summary>
    Public Delegate Sub CustomersBOFieldPropertyAccessingEventHandler(ByVal sender As Object, ByVal e As CustomersBOFieldAccessingEventArgs)

#Region " Events - Field Properties "
    ''' <summary>
    ''' Subscribers are stored by the base class under the string key "FieldPropertyChanged", not in
    ''' a field of this class. The same key string appears in AddHandler, RemoveHandler and
    ''' RaiseEvent; if those spellings differed, subscribers would be added under one key and looked
    ''' up under another.
    ''' </summary>
    Public Custom Event FieldPropertyChanged As CustomersBOFieldPropertyChangedEventHandler
        AddHandler(ByVal value As CustomersBOFieldPropertyChangedEventHandler)
            Me.AddEventHandler("FieldPropertyChanged", value)
        End AddHandler
        RemoveHandler(ByVal value As CustomersBOFieldPropertyChangedEventHandler)
            Me.RemoveEventHandler("FieldPropertyChanged", value)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As CustomersBOFieldChangedEventArgs)
            ' Fetches the delegate stored under the key and casts it to the typed handler. When no
            ' one has subscribed, the Nothing check below turns raising into a no-op.
            Dim handler As CustomersBOFieldPropertyChangedEventHandler = CType(Me.GetEventHandler("FieldPropertyChanged"), CustomersBOFieldPropertyChangedEventHandler)
            If handler IsNot Nothing Then
                handler.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    ''' <summary>
    ''' Private wrapper called by every property setter. It passes Me as the sender, so handlers
    ''' receive the business object itself even when the set came through a binding descriptor.
    ''' </summary>
    Private Sub OnFieldPropertyChanged(ByVal sender As Object, ByVal e As CustomersBOFieldChangedEventArgs)
        RaiseEvent FieldPropertyChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Raised before the write and before the comparison. The setters read back only e.FieldValue
    ''' afterwards, so replacing that value is how a handler alters or normalizes what is stored.
    ''' </summary>
    Public Custom Event FieldPropertyChanging As CustomersBOFieldPropertyChangingEventHandler
        AddHandler(ByVal value As CustomersBOFieldPropertyChangingEventHandler)
            Me.AddEventHandler("FieldPropertyChanging", value)
        End AddHandler
        RemoveHandler(ByVal value As CustomersBOFieldPropertyChangingEventHandler)
            Me.RemoveEventHandler("FieldPropertyChanging", value)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As CustomersBOFieldChangingEventArgs)
            Dim handler As CustomersBOFieldPropertyChangingEventHandler = CType(Me.GetEventHandler("FieldPropertyChanging"), CustomersBOFieldPropertyChangingEventHandler)
            If handler IsNot Nothing Then
                handler.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    ''' <summary>
    ''' Called from each setter after the current row has been captured, so a handler that moves the
    ''' object to another row does not redirect the pending write.
    ''' </summary>
    Private Sub OnFieldPropertyChanging(ByVal sender As Object, ByVal e As CustomersBOFieldChangingEventArgs)
        RaiseEvent FieldPropertyChanging(sender, e)
    End Sub

    ''' <summary>
    ''' Raised on every read of every field property, including reads made by the binding
    ''' descriptors, so a handler here runs once per property access.
    ''' </summary>
    Public Custom Event FieldPropertyAccessing As CustomersBOFieldPropertyAccessingEventHandler
        AddHandler(ByVal value As CustomersBOFieldPropertyAccessingEventHandler)
            Me.AddEventHandler("FieldPropertyAccessing", value)
        End AddHandler
        RemoveHandler(ByVal value As CustomersBOFieldPropertyAccessingEventHandler)
            Me.RemoveEventHandler("FieldPropertyAccessing", value)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As CustomersBOFieldAccessingEventArgs)
            Dim handler As CustomersBOFieldPropertyAccessingEventHandler = CType(Me.GetEventHandler("FieldPropertyAccessing"), CustomersBOFieldPropertyAccessingEventHandler)
            If handler IsNot Nothing Then
                handler.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    ''' <summary>
    ''' Called by every getter with Me as the sender and args already holding the value read from
    ''' the row.
    ''' </summary>
    Private Sub OnFieldPropertyAccessing(ByVal sender As Object, ByVal e As CustomersBOFieldAccessingEventArgs)
        RaiseEvent FieldPropertyAccessing(sender, e)
    End Sub
#End Region

#Region " GetFieldEnumType "
    ''' <summary>
    ''' Tells the base class which enum lists this object's fields. It is the same type that the
    ''' three event-args classes cast to and that CheckFieldSecurityEventArgs(Of T) is closed over
    ''' below.
    ''' </summary>
    Public Overrides Function GetFieldEnumType() As System.Type
        Return GetType(CustomersBOFieldNames)
    End Function
#End Region

#Region " CreateNewFieldSecurityEventArgs "
    ''' <summary>
    ''' Builds the field-security arguments by closing the generic CheckFieldSecurityEventArgs over
    ''' CustomersBOFieldNames. Handlers of CheckFieldSecurity therefore receive a strongly typed
    ''' field, and OnCheckFieldSecurity can cast the base-typed args back.
    ''' </summary>
    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As PermissionInfo) As CheckFieldSecurityEventArgsBase
        Return New CheckFieldSecurityEventArgs(Of CustomersBOFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function
#End Region

#Region " Events - CheckFieldSecurity "
    ''' <summary>
    ''' Delegate used for the CheckFieldSecurity event for
    ''' this business module.
    ''' </summary>
    ''' <param name="sender">Object raising the event</param>
    ''' <param name="e">CheckFieldSecurityEventArgs object containing relevant event information and enabling field-level security.</param>
    Public Event CheckFieldSecurity(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgs(Of CustomersBOFieldNames))
#End Region

#Region " OnCheckFieldSecurity "
    ''' <summary>
    ''' The CType succeeds for arguments built by CreateNewFieldSecurityEventArgs above. A
    ''' CheckFieldSecurityEventArgsBase of any other concrete type would make it throw
    ''' InvalidCastException before any handler runs.
    ''' </summary>
    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)
        RaiseEvent CheckFieldSecurity(Me, CType(e, CheckFieldSecurityEventArgs(Of CustomersBOFieldNames)))
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Single-element key list. PrimaryKeyFields returns this shared array itself rather than a
    ''' copy, so every instance of the class sees the one array.
    ''' </summary>
    Private Shared _PrimaryKeyFields() As String = {"cust_pk"}

    ''' <summary>
    ''' Starts False and is set to True by the first read of AreCustomDescriptorsEvaluated. Nothing
    ''' here resets it, so it then stays True for every instance.
    ''' </summary>
    Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
    ''' <summary>
    ''' Cached GetType(CustomersBO) returned by every nested descriptor's ComponentType, so each
    ''' descriptor reports this class as the component it reads from.
    ''' </summary>
    Private Shared _ComponentType As Type = GetType(CustomersBO)

    ''' <summary>
    ''' PropertyDescriptors for the Fields
    ''' </summary>
    Private Shared _PropertyDescriptors As New PropertyDescriptorDictionary(26)

    ''' <summary>
    ''' List holding the names of all fields in the business layer
    ''' </summary>
    Private Shared _AllFieldsList As List(Of String)

    ''' <summary>
    ''' Contains a list of field names and their corresponding dbtypes.
    ''' </summary>
    Private Shared _FieldDbTypes As Dictionary(Of String, System.Data.DbType)

    ''' <summary>
    ''' Dictionary returning the Enum equivalent for each field
    ''' </summary>
    Private Shared _FieldEnums As BusinessLayerFieldEnumDictionary

    ''' <summary>
    ''' Length per column. The 16 text columns have positive values, from Locked at 1 up to
    ''' cust_Company and both address lines at 150. The four Int32 columns and the one DateTime
    ''' column have 0. The property setters do not check lengths themselves.
    ''' </summary>
    Private Shared _FieldLengths As Dictionary(Of String, Integer)

    ''' <summary>
    ''' Integer type code per column, kept beside _FieldDbTypes. The values line up one-to-one with
    ''' the DbType groups: 12 for each String column, 22 for each AnsiString one, 8 for each Int32
    ''' and 4 for the DateTime. Changing a column's DbType means changing its code here too.
    ''' </summary>
    Private Shared _FieldNativeDbTypes As Dictionary(Of String, Integer)

    ''' <summary>
    ''' Shared by all instances and exposed through FieldPermissionKeys.
    ''' </summary>
    Private Shared _FieldPermissionKeys As Dictionary(Of String, String)

#Region " Shared Constructor "
    ''' <summary>
    ''' Runs once, before the first use of the class, and fills every shared table. The same 21
    ''' column names recur here and in CreateTableSchema, AllFieldNames, the properties and the
    ''' descriptors, so adding or renaming a column means changing all of them in step.
    ''' Dictionary.Add throws on a repeated key, so a name listed twice in one table would make type
    ''' initialization fail and leave the class unusable.
    ''' </summary>
    Shared Sub New()
        ' Each descriptor is keyed by the same string it passes to FieldPropertyDescriptor's
        ' constructor, so looking up a field name returns the descriptor that reads and writes
        ' that column.
        _PropertyDescriptors.Add("cust_pk", New Field_cust_pk_Descriptor())
        _PropertyDescriptors.Add("cust_Company", New Field_cust_Company_Descriptor())
        _PropertyDescriptors.Add("cust_Prefix", New Field_cust_Prefix_Descriptor())
        _PropertyDescriptors.Add("cust_FirstName", New Field_cust_FirstName_Descriptor())
        _PropertyDescriptors.Add("cust_MiddleName", New Field_cust_MiddleName_Descriptor())
        _PropertyDescriptors.Add("cust_LastName", New Field_cust_LastName_Descriptor())
        _PropertyDescriptors.Add("cust_Suffix", New Field_cust_Suffix_Descriptor())
        _PropertyDescriptors.Add("cust_Address1", New Field_cust_Address1_Descriptor())
        _PropertyDescriptors.Add("cust_Address2", New Field_cust_Address2_Descriptor())
        _PropertyDescriptors.Add("cust_City", New Field_cust_City_Descriptor())
        _PropertyDescriptors.Add("cust_State", New Field_cust_State_Descriptor())
        _PropertyDescriptors.Add("cust_Postal", New Field_cust_Postal_Descriptor())
        _PropertyDescriptors.Add("cust_Country", New Field_cust_Country_Descriptor())
        _PropertyDescriptors.Add("cust_Email", New Field_cust_Email_Descriptor())
        _PropertyDescriptors.Add("cust_PhoneDay", New Field_cust_PhoneDay_Descriptor())
        _PropertyDescriptors.Add("cust_PhoneDayType", New Field_cust_PhoneDayType_Descriptor())
        _PropertyDescriptors.Add("cust_PhoneNight", New Field_cust_PhoneNight_Descriptor())
        _PropertyDescriptors.Add("cust_PhoneNightType", New Field_cust_PhoneNightType_Descriptor())
        _PropertyDescriptors.Add("cust_Created", New Field_cust_Created_Descriptor())
        _PropertyDescriptors.Add("cust_Version", New Field_cust_Version_Descriptor())
        _PropertyDescriptors.Add("Locked", New Field_Locked_Descriptor())

        ' The list order is the column order. It matches the enum values, the bracketed
        ' AllFieldNames string and the Columns indexes in CreateTableSchema; for example,
        ' cust_City is entry 9 in each. The List capacity of 21 only pre-sizes it.
        _AllFieldsList = New List(Of String)(21)
        _AllFieldsList.Add("cust_pk")
        _AllFieldsList.Add("cust_Company")
        _AllFieldsList.Add("cust_Prefix")
        _AllFieldsList.Add("cust_FirstName")
        _AllFieldsList.Add("cust_MiddleName")
        _AllFieldsList.Add("cust_LastName")
        _AllFieldsList.Add("cust_Suffix")
        _AllFieldsList.Add("cust_Address1")
        _AllFieldsList.Add("cust_Address2")
        _AllFieldsList.Add("cust_City")
        _AllFieldsList.Add("cust_State")
        _AllFieldsList.Add("cust_Postal")
        _AllFieldsList.Add("cust_Country")
        _AllFieldsList.Add("cust_Email")
        _AllFieldsList.Add("cust_PhoneDay")
        _AllFieldsList.Add("cust_PhoneDayType")
        _AllFieldsList.Add("cust_PhoneNight")
        _AllFieldsList.Add("cust_PhoneNightType")
        _AllFieldsList.Add("cust_Created")
        _AllFieldsList.Add("cust_Version")
        _AllFieldsList.Add("Locked")

        ' The text columns split between DbType String and AnsiString: cust_Postal, cust_Email,
        ' both phone numbers and Locked are AnsiString, and the other text columns are String. The
        ' .NET type stays String either way, as CreateTableSchema shows.
        _FieldDbTypes = New Dictionary(Of String, System.Data.DbType)(21)
        _FieldDbTypes.Add("cust_pk", System.Data.DbType.Int32)
        _FieldDbTypes.Add("cust_Company", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_Prefix", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_FirstName", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_MiddleName", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_LastName", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_Suffix", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_Address1", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_Address2", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_City", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_State", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_Postal", System.Data.DbType.AnsiString)
        _FieldDbTypes.Add("cust_Country", System.Data.DbType.String)
        _FieldDbTypes.Add("cust_Email", System.Data.DbType.AnsiString)
        _FieldDbTypes.Add("cust_PhoneDay", System.Data.DbType.AnsiString)
        _FieldDbTypes.Add("cust_PhoneDayType", System.Data.DbType.Int32)
        _FieldDbTypes.Add("cust_PhoneNight", System.Data.DbType.AnsiString)
        _FieldDbTypes.Add("cust_PhoneNightType", System.Data.DbType.Int32)
        _FieldDbTypes.Add("cust_Created", System.Data.DbType.DateTime)
        _FieldDbTypes.Add("cust_Version", System.Data.DbType.Int32)
        _FieldDbTypes.Add("Locked", System.Data.DbType.AnsiString)

        ' Lets code holding a field name reach the typed member; for example, the key "cust_Email"
        ' yields CustomersBOFieldNames.cust_Email, value 13.
        _FieldEnums = New BusinessLayerFieldEnumDictionary(22)
        _FieldEnums.Add("cust_pk", CustomersBOFieldNames.cust_pk)
        _FieldEnums.Add("cust_Company", CustomersBOFieldNames.cust_Company)
        _FieldEnums.Add("cust_Prefix", CustomersBOFieldNames.cust_Prefix)
        _FieldEnums.Add("cust_FirstName", CustomersBOFieldNames.cust_FirstName)
        _FieldEnums.Add("cust_MiddleName", CustomersBOFieldNames.cust_MiddleName)
        _FieldEnums.Add("cust_LastName", CustomersBOFieldNames.cust_LastName)
        _FieldEnums.Add("cust_Suffix", CustomersBOFieldNames.cust_Suffix)
        _FieldEnums.Add("cust_Address1", CustomersBOFieldNames.cust_Address1)
        _FieldEnums.Add("cust_Address2", CustomersBOFieldNames.cust_Address2)
        _FieldEnums.Add("cust_City", CustomersBOFieldNames.cust_City)
        _FieldEnums.Add("cust_State", CustomersBOFieldNames.cust_State)
        _FieldEnums.Add("cust_Postal", CustomersBOFieldNames.cust_Postal)
        _FieldEnums.Add("cust_Country", CustomersBOFieldNames.cust_Country)
        _FieldEnums.Add("cust_Email", CustomersBOFieldNames.cust_Email)
        _FieldEnums.Add("cust_PhoneDay", CustomersBOFieldNames.cust_PhoneDay)
        _FieldEnums.Add("cust_PhoneDayType", CustomersBOFieldNames.cust_PhoneDayType)
        _FieldEnums.Add("cust_PhoneNight", CustomersBOFieldNames.cust_PhoneNight)
        _FieldEnums.Add("cust_PhoneNightType", CustomersBOFieldNames.cust_PhoneNightType)
        _FieldEnums.Add("cust_Created", CustomersBOFieldNames.cust_Created)
        _FieldEnums.Add("cust_Version", CustomersBOFieldNames.cust_Version)
        _FieldEnums.Add("Locked", CustomersBOFieldNames.Locked)
        ' This entry is why this dictionary is created with room for 22 while the other tables are
        ' created for 21.
        _FieldEnums.Add("CUSTOM_FIELD", CustomersBOFieldNames.CUSTOM_FIELD)

        _FieldLengths = New Dictionary(Of String, Integer)(21)
        ' Every non-text column gets 0 in this table (cust_pk, both phone types, cust_Created and
        ' cust_Version), so a zero here is not a zero-length text column.
        _FieldLengths.Add("cust_pk", 0)
        _FieldLengths.Add("cust_Company", 150)
        _FieldLengths.Add("cust_Prefix", 20)
        _FieldLengths.Add("cust_FirstName", 60)
        _FieldLengths.Add("cust_MiddleName", 60)
        _FieldLengths.Add("cust_LastName", 60)
        _FieldLengths.Add("cust_Suffix", 20)
        _FieldLengths.Add("cust_Address1", 150)
        _FieldLengths.Add("cust_Address2", 150)
        _FieldLengths.Add("cust_City", 60)
        _FieldLengths.Add("cust_State", 128)
        _FieldLengths.Add("cust_Postal", 20)
        _FieldLengths.Add("cust_Country", 120)
        _FieldLengths.Add("cust_Email", 100)
        _FieldLengths.Add("cust_PhoneDay", 20)
        _FieldLengths.Add("cust_PhoneDayType", 0)
        _FieldLengths.Add("cust_PhoneNight", 20)
        _FieldLengths.Add("cust_PhoneNightType", 0)
        _FieldLengths.Add("cust_Created", 0)
        _FieldLengths.Add("cust_Version", 0)
        _FieldLengths.Add("Locked", 1)

        ' Entries follow the same column order as _FieldDbTypes above, so comparing the two tables
        ' row by row shows the code paired with each DbType.
        _FieldNativeDbTypes = New Dictionary(Of String, Integer)(21)
        _FieldNativeDbTypes.Add("cust_pk", 8)
        _FieldNativeDbTypes.Add("cust_Company", 12)
        _FieldNativeDbTypes.Add("cust_Prefix", 12)
        _FieldNativeDbTypes.Add("cust_FirstName", 12)
        _FieldNativeDbTypes.Add("cust_MiddleName", 12)
        _FieldNativeDbTypes.Add("cust_LastName", 12)
        _FieldNativeDbTypes.Add("cust_Suffix", 12)
        _FieldNativeDbTypes.Add("cust_Address1", 12)
        _FieldNativeDbTypes.Add("cust_Address2", 12)
        _FieldNativeDbTypes.Add("cust_City", 12)
        _FieldNativeDbTypes.Add("cust_State", 12)
        _FieldNativeDbTypes.Add("cust_Postal", 22)
        _FieldNativeDbTypes.Add("cust_Country", 12)
        _FieldNativeDbTypes.Add("cust_Email", 22)
        _FieldNativeDbTypes.Add("cust_PhoneDay", 22)
        _FieldNativeDbTypes.Add("cust_PhoneDayType", 8)
        _FieldNativeDbTypes.Add("cust_PhoneNight", 22)
        _FieldNativeDbTypes.Add("cust_PhoneNightType", 8)
        _FieldNativeDbTypes.Add("cust_Created", 4)
        _FieldNativeDbTypes.Add("cust_Version", 8)
        _FieldNativeDbTypes.Add("Locked", 22)

        ' Created with capacity 21, but this constructor adds no entries, so FieldPermissionKeys
        ' returns an empty dictionary unless something outside this class fills it.
        _FieldPermissionKeys = New Dictionary(Of String, String)(21)
    End Sub
#End Region

#Region " IDisposable "

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the designer component container only on an explicit Dispose (disposing True)
        ' and only when one exists. The base Dispose runs on both paths, so BusinessLayer's own
        ' cleanup is never skipped.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        ' Called last, after this class's own container has been released, so the base class is
        ' torn down only once nothing here still depends on it.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Public Properties "
#Region " RequiredFields "
    ''' <summary>
    ''' Only forwards to the base property. The override adds Browsable(False) and Hidden
    ''' serialization, so the property grid does not show the collection and the designer does not
    ''' write it into generated code.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Overrides Property RequiredFields() As RequiredFieldsCollection
        Get
            Return MyBase.RequiredFields
        End Get
        Set(ByVal Value As RequiredFieldsCollection)
            MyBase.RequiredFields = Value
        End Set
    End Property
#End Region

#Region " ParentRelationship "
    ''' <summary>
    ''' Same pass-through pattern as RequiredFields: get and set go straight to the base, and the
    ''' attributes keep the relationship out of the property grid and designer-generated code.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Overrides Property ParentRelationship() As IBusinessParentRelationship
        Get
            Return MyBase.ParentRelationship
        End Get
        Set(ByVal Value As IBusinessParentRelationship)
            MyBase.ParentRelationship = Value
        End Set

    End Property
#End Region

#Region " AllFieldNames "

    ''' <summary>
    ''' Lists the same 21 columns in the same order as _AllFieldsList, each in square brackets, the
    ''' form SQL Server uses to quote identifiers. A column added to the shared tables but not to
    ''' this string would be absent from this list.
    ''' </summary>
    Protected Overrides ReadOnly Property AllFieldNames() As String
        Get
            Return "[cust_pk],[cust_Company],[cust_Prefix],[cust_FirstName],[cust_MiddleName],[cust_LastName],[cust_Suffix],[cust_Address1],[cust_Address2],[cust_City],[cust_State],[cust_Postal],[cust_Country],[cust_Email],[cust_PhoneDay],[cust_PhoneDayType],[cust_PhoneNight],[cust_PhoneNightType],[cust_Created],[cust_Version],[Locked]"
        End Get
    End Property

#End Region

#Region " Database "

    ''' <summary>
    ''' Names the database this object's table belongs to; with TableSchema "dbo" and TableName
    ''' "Customers" it identifies dbo.Customers.
    ''' </summary>
    Public Overrides ReadOnly Property Database() As String
        Get
            Return "StrataFrameSample"
        End Get
    End Property

#End Region

#Region " PrimaryKeyFields "
    ''' <summary>
    ''' Returns the shared one-element array {"cust_pk"}, the same one for all instances.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
        Get
            Return _PrimaryKeyFields
        End Get
    End Property
#End Region

#Region " TableName "
    Public Overrides ReadOnly Property TableName() As String
        Get
            Return "Customers"
        End Get
    End Property
#End Region

#Region " TableSchema "
    Public Overrides ReadOnly Property TableSchema() As String
        Get
            Return "dbo"
        End Get
    End Property
#End Region

#End Region

#Region " Tools "

#Region " CreateTableSchema "
    ''' <summary>
    ''' Builds the in-memory column layout. Dim Columns(20) declares an upper bound of 20, so the
    ''' array holds 21 elements, indexes 0 to 20, one per field in enum order. String and AnsiString
    ''' columns both become String columns, and the DateTime column becomes Date.
    ''' </summary>
    Protected Overrides Function CreateTableSchema() As System.Data.DataColumn()
        Dim Columns(20) As System.Data.DataColumn

        Columns(0) = New System.Data.DataColumn("cust_pk", GetType(Integer))
        Columns(1) = New System.Data.DataColumn("cust_Company", GetType(String))
        Columns(2) = New System.Data.DataColumn("cust_Prefix", GetType(String))
        Columns(3) = New System.Data.DataColumn("cust_FirstName", GetType(String))
        Columns(4) = New System.Data.DataColumn("cust_MiddleName", GetType(String))
        Columns(5) = New System.Data.DataColumn("cust_LastName", GetType(String))
        Columns(6) = New System.Data.DataColumn("cust_Suffix", GetType(String))
        Columns(7) = New System.Data.DataColumn("cust_Address1", GetType(String))
        Columns(8) = New System.Data.DataColumn("cust_Address2", GetType(String))
        Columns(9) = New System.Data.DataColumn("cust_City", GetType(String))
        Columns(10) = New System.Data.DataColumn("cust_State", GetType(String))
        Columns(11) = New System.Data.DataColumn("cust_Postal", GetType(String))
        Columns(12) = New System.Data.DataColumn("cust_Country", GetType(String))
        Columns(13) = New System.Data.DataColumn("cust_Email", GetType(String))
        Columns(14) = New System.Data.DataColumn("cust_PhoneDay", GetType(String))
        Columns(15) = New System.Data.DataColumn("cust_PhoneDayType", GetType(Integer))
        Columns(16) = New System.Data.DataColumn("cust_PhoneNight", GetType(String))
        Columns(17) = New System.Data.DataColumn("cust_PhoneNightType", GetType(Integer))
        Columns(18) = New System.Data.DataColumn("cust_Created", GetType(Date))
        Columns(19) = New System.Data.DataColumn("cust_Version", GetType(Integer))
        Columns(20) = New System.Data.DataColumn("Locked", GetType(String))
        Return Columns
    End Function
#End Region

#Region " AddBrokenRule "
    ''' <summary>
    ''' Typed overload so a rule can name a field by enum instead of by string, for example
    ''' AddBrokenRule(CustomersBOFieldNames.cust_Email, message); it forwards unchanged to the base.
    ''' </summary>
    Protected Overloads Sub AddBrokenRule(ByVal Field As CustomersBOFieldNames, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(Field, ErrorMessage)
    End Sub

    ''' <summary>
    ''' String overload. The name is passed through as given, so it must match a column spelling
    ''' such as "cust_Email" exactly.
    ''' </summary>
    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub
#End Region

#Region " AddBrokenRuleByKey "
    ''' <summary>
    ''' Like AddBrokenRule, but the second argument is a message key, not the message text, and is
    ''' passed to the base unchanged.
    ''' </summary>
    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As CustomersBOFieldNames, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
    End Sub

    ''' <summary>
    ''' String-named form of AddBrokenRuleByKey. The same exact column spelling applies as for the
    ''' string AddBrokenRule overload.
    ''' </summary>
    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub
#End Region

#End Region

#Region " Table Fields Properties "

#Region " AllFieldsList "

    ''' <summary>
    ''' Returns the shared list itself, not a copy; the same holds for the dictionaries returned
    ''' below. An item added or removed through any of them is seen by every CustomersBO instance.
    ''' </summary>
    Public Overrides ReadOnly Property AllFieldsList() As System.Collections.Generic.List(Of String)
        Get
            Return _AllFieldsList
        End Get
    End Property

#End Region

#Region " FieldDbTypes "
    ''' <summary>
    ''' Exposes the per-column DbType table filled once by the shared constructor.
    ''' </summary>
    Public Overrides ReadOnly Property FieldDbTypes() As Dictionary(Of String, System.Data.DbType)
        Get
            Return _FieldDbTypes
        End Get
    End Property

#End Region

#Region " FieldEnums "

    ''' <summary>
    ''' The only field table here that also contains CUSTOM_FIELD.
    ''' </summary>
    Public Overrides ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
        Get
            Return _FieldEnums
        End Get
    End Property

#End Region
#Region " FieldLengths "

    ''' <summary>
    ''' Exposes the length table, in which 0 marks each non-text column.
    ''' </summary>
    Public Overrides ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
        Get
            Return _FieldLengths
        End Get
    End Property

#End Region

#Region " FieldNativeDbTypes "

    ''' <summary>
    ''' Exposes the native type codes that run parallel to FieldDbTypes.
    ''' </summary>
    Public Overrides ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
        Get
            Return _FieldNativeDbTypes
        End Get
    End Property

#End Region

#Region " FieldPermissionKeys "

    ''' <summary>
    ''' Returns the dictionary the shared constructor leaves empty.
    ''' </summary>
    Public Overrides ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
        Get
            Return _FieldPermissionKeys
        End Get
    End Property

#End Region


#Region " cust_pk "
    ''' <summary>
    ''' Browsable(False) and Hidden serialization keep the field out of the property grid and out of
    ''' designer-generated code. The same four attributes sit on every field property below, each
    ''' with Description set to the column name.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_pk")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_pk() As Integer
        Get
            ' CType from Object unboxes the stored value. If the column holds DBNull, this cast
            ' throws InvalidCastException before the accessing event fires, so reading the
            ' property needs a populated column.
            Dim ValueToReturn As Integer = CType(CurrentRow("cust_pk"), Integer)
            ' The value is boxed into the args, so a handler can hand back a replacement through
            ' e.ValueToReturn, not just observe the read.
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_pk, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            ' Returns the value left after handlers ran. Under VB conversion rules a numeric
            ' string such as "42" placed there becomes 42, while text such as "abc" throws
            ' InvalidCastException.
            Return CType(e.ValueToReturn, Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Worked example: the row holds 7 and the caller sets 7. With no handler changing
            ' e.FieldValue, Equals(7) is True, 7 is rewritten and FieldPropertyChanged is not
            ' raised. Setting 8 instead writes 8 and raises it once.
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_pk, Value)
            Dim FieldValueChanged As Boolean = False
            ' The row is captured before the changing event, so the comparison and write below act
            ' on the row that was current when the set began.
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            ' Reads back the possibly replaced value. For this Integer property, a handler that
            ' sets e.FieldValue to Nothing yields 0 under VB's CType rules.
            Value = CType(e.FieldValue, Integer)

            ' Equals is called on the stored object. In a row where the column still holds DBNull,
            ' DBNull.Equals is False for any Integer, so the first assignment always counts as a
            ' change.
            If Not theRow("cust_pk").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_pk") = Value

            ' The write above happens on every set; only notification depends on the comparison,
            ' so subscribers are not told about a set that left the value as it was.
            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_pk))
            End If

        End Set
    End Property
#End Region

#Region " cust_Company "
    ''' <summary>
    ''' Same read and write pattern as cust_pk, over a text column that the tables give DbType
    ''' String and length 150.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Company")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Company() As String
        Get
            ' DBNull in this column makes the CType throw InvalidCastException, just as for the
            ' Integer fields, while an empty string reads back as an empty string.
            Dim ValueToReturn As String = CType(CurrentRow("cust_Company"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Company, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Company, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            ' String.Equals here is ordinal and case-sensitive, so changing "acme" to "Acme"
            ' counts as a change and raises FieldPropertyChanged.
            If Not theRow("cust_Company").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Company") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Company))
            End If

        End Set
    End Property
#End Region

#Region " cust_Prefix "
    ''' <summary>
    ''' Text column with length 20 in _FieldLengths. The setter stores longer strings without
    ''' complaint, so any limit must be applied by rules or handlers.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Prefix")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Prefix() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Prefix"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Prefix, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Prefix, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            ' Like every setter, this assigns whatever a changing handler left in e.FieldValue, so
            ' a handler that uppercases "mr" stores "MR".
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Prefix").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Prefix") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Prefix))
            End If

        End Set
    End Property
#End Region

#Region " cust_FirstName "
    ''' <summary>
    ''' Text column of length 60, sharing that limit with cust_MiddleName, cust_LastName and
    ''' cust_City.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_FirstName")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_FirstName() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_FirstName"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_FirstName, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_FirstName, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            ' If a handler sets e.FieldValue to Nothing, CType keeps Nothing and Nothing is compared,
            ' but the row stores it as DBNull, which the getter then cannot read.
            Value = CType(e.FieldValue, String)

            ' The comparison uses the value after handlers. A changing handler that trims "Ann "
            ' to "Ann" when the row already holds "Ann" therefore leaves nothing to report.
            If Not theRow("cust_FirstName").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_FirstName") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_FirstName))
            End If

        End Set
    End Property
#End Region

#Region " cust_MiddleName "
    ''' <summary>
    ''' Text column of length 60; values move through the same accessing, changing and changed
    ''' events as the other name fields.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_MiddleName")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_MiddleName() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_MiddleName"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_MiddleName, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_MiddleName, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            ' Assigning "" when the row already holds "" compares equal, so re-saving an unchanged
            ' blank field raises no FieldPropertyChanged.
            If Not theRow("cust_MiddleName").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_MiddleName") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_MiddleName))
            End If

        End Set
    End Property
#End Region

#Region " cust_LastName "
    ''' <summary>
    ''' Text column of length 60, DbType String, native code 12.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_LastName")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_LastName() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_LastName"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_LastName, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_LastName, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            ' FieldPropertyChanging fires on every assignment, even one that later compares equal,
            ' because it runs before the comparison; only FieldPropertyChanged is filtered.
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_LastName").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_LastName") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_LastName))
            End If

        End Set
    End Property
#End Region

#Region " cust_Suffix "
    ''' <summary>
    ''' Text column of length 20, the same limit as cust_Prefix.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Suffix")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Suffix() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Suffix"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Suffix, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Suffix, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Suffix").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Suffix") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Suffix))
            End If

        End Set
    End Property
#End Region

#Region " cust_Address1 "
    ''' <summary>
    ''' First of two address lines, each a String column of length 150 with its own property,
    ''' descriptor and enum member.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Address1")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Address1() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Address1"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Address1, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Address1, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Address1").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Address1") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Address1))
            End If

        End Set
    End Property
#End Region

#Region " cust_Address2 "
    ''' <summary>
    ''' Second address line. It is read and written independently of cust_Address1, so setting both
    ''' raises two separate changing and changed pairs.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Address2")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Address2() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Address2"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Address2, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Address2, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Address2").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Address2") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Address2))
            End If

        End Set
    End Property
#End Region

#Region " cust_City "
    ''' <summary>
    ''' Text column of length 60.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_City")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_City() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_City"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_City, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_City, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_City").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_City") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_City))
            End If

        End Set
    End Property
#End Region

#Region " cust_State "
    ''' <summary>
    ''' Text column of length 128, DbType String.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_State")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_State() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_State"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_State, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_State, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_State").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_State") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_State))
            End If

        End Set
    End Property
#End Region

#Region " cust_Postal "
    ''' <summary>
    ''' AnsiString column of length 20. The ANSI distinction lives only in the shared tables; this
    ''' property still takes and returns a .NET String.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Postal")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Postal() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Postal"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Postal, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Postal, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Postal").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Postal") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Postal))
            End If

        End Set
    End Property
#End Region

#Region " cust_Country "
    ''' <summary>
    ''' Text column of length 120, DbType String.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Country")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Country() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Country"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Country, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Country, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Country").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Country") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Country))
            End If

        End Set
    End Property
#End Region

#Region " cust_Email "
    ''' <summary>
    ''' AnsiString column of length 100. No format check happens in this setter; any such check
    ''' would sit in a changing handler or a rule.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Email")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Email() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_Email"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Email, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Email, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_Email").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Email") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Email))
            End If

        End Set
    End Property
#End Region

#Region " cust_PhoneDay "
    ''' <summary>
    ''' AnsiString column of length 20 that holds the number as text, unlike cust_PhoneDayType
    ''' beside it, which is an Integer.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_PhoneDay")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_PhoneDay() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_PhoneDay"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_PhoneDay, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_PhoneDay, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_PhoneDay").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_PhoneDay") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_PhoneDay))
            End If

        End Set
    End Property
#End Region

#Region " cust_PhoneDayType "
    ''' <summary>
    ''' Int32 column with length 0. The setter accepts any Integer and applies no range check.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_PhoneDayType")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_PhoneDayType() As Integer
        Get
            Dim ValueToReturn As Integer = CType(CurrentRow("cust_PhoneDayType"), Integer)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_PhoneDayType, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, Integer)
        End Get
        Set(ByVal Value As Integer)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_PhoneDayType, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, Integer)

            ' Both sides are boxed Int32 values, so Equals compares numbers; setting 3 over a
            ' stored 3 raises no changed event.
            If Not theRow("cust_PhoneDayType").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_PhoneDayType") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_PhoneDayType))
            End If

        End Set
    End Property
#End Region

#Region " cust_PhoneNight "
    ''' <summary>
    ''' AnsiString column of length 20, paired with the Integer cust_PhoneNightType in the same way
    ''' as the day-phone fields.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_PhoneNight")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_PhoneNight() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("cust_PhoneNight"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_PhoneNight, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_PhoneNight, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("cust_PhoneNight").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_PhoneNight") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_PhoneNight))
            End If

        End Set
    End Property
#End Region

#Region " cust_PhoneNightType "
    ''' <summary>
    ''' Int32 column handled like cust_PhoneDayType; a DBNull in it makes the getter's cast throw.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_PhoneNightType")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_PhoneNightType() As Integer
        Get
            Dim ValueToReturn As Integer = CType(CurrentRow("cust_PhoneNightType"), Integer)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_PhoneNightType, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, Integer)
        End Get
        Set(ByVal Value As Integer)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_PhoneNightType, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, Integer)

            If Not theRow("cust_PhoneNightType").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_PhoneNightType") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_PhoneNightType))
            End If

        End Set
    End Property
#End Region

#Region " cust_Created "
    ''' <summary>
    ''' DateTime column, the only Date property here. If a changing handler sets e.FieldValue to
    ''' Nothing, the setter's CType turns it into Date.MinValue rather than a null.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Created")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Created() As Date
        Get
            Dim ValueToReturn As Date = CType(CurrentRow("cust_Created"), Date)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Created, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, Date)
        End Get
        Set(ByVal Value As Date)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Created, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, Date)

            ' DateTime.Equals compares ticks and ignores Kind. Two times one tick apart count as a
            ' change, while the same instant tagged Local or Utc does not.
            If Not theRow("cust_Created").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Created") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Created))
            End If

        End Set
    End Property
#End Region

#Region " cust_Version "
    ''' <summary>
    ''' Int32 column with length 0 and native code 8, read and written like the other Integer
    ''' fields.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("cust_Version")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property cust_Version() As Integer
        Get
            Dim ValueToReturn As Integer = CType(CurrentRow("cust_Version"), Integer)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.cust_Version, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, Integer)
        End Get
        Set(ByVal Value As Integer)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.cust_Version, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, Integer)

            If Not theRow("cust_Version").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("cust_Version") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.cust_Version))
            End If

        End Set
    End Property
#End Region

#Region " Locked "
    ''' <summary>
    ''' AnsiString column whose length entry is 1. The property itself accepts strings of any
    ''' length, and a DBNull value makes the getter throw.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Description("Locked")> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor()> _
    Public Property Locked() As String
        Get
            Dim ValueToReturn As String = CType(CurrentRow("Locked"), String)
            Dim e As New CustomersBOFieldAccessingEventArgs(CustomersBOFieldNames.Locked, ValueToReturn)
            OnFieldPropertyAccessing(Me, e)

            Return CType(e.ValueToReturn, String)
        End Get
        Set(ByVal Value As String)
            Dim e As New CustomersBOFieldChangingEventArgs(CustomersBOFieldNames.Locked, Value)
            Dim FieldValueChanged As Boolean = False
            Dim theRow As System.Data.DataRow = CurrentRow
            OnFieldPropertyChanging(Me, e)
            Value = CType(e.FieldValue, String)

            If Not theRow("Locked").Equals(Value) Then
                FieldValueChanged = True
            End If

            'Save Value to table
            theRow("Locked") = Value

            If FieldValueChanged Then
                'Show changes have been made to the current row.
                OnFieldPropertyChanged(Me, New CustomersBOFieldChangedEventArgs(CustomersBOFieldNames.Locked))
            End If

        End Set
    End Property
#End Region

#End Region

#Region " Field PropertyDescriptors "

    ''' <summary>
    ''' Returns the flag's old value and sets it as a side effect. The first read, on any instance,
    ''' returns False, and every later read returns True, so the base class sees False once for the
    ''' whole class rather than once per instance.
    ''' </summary>
    Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Get
            Dim evaluated As Boolean = _AreCustomDescriptorsEvaluated
            _AreCustomDescriptorsEvaluated = True
            Return evaluated
        End Get
    End Property

    ''' <summary>
    ''' Returns the single shared dictionary of 21 descriptors built in the shared constructor.
    ''' </summary>
    Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
        Get
            Return _PropertyDescriptors
        End Get
    End Property

    ''' <summary>
    ''' Binding descriptor for cust_pk. GetValue and SetValue go through the typed property, not the
    ''' row, so bound reads raise FieldPropertyAccessing and bound writes raise the changing and
    ''' changed events exactly as code access does. Every descriptor below has this same shape for
    ''' its own field.
    ''' </summary>
    Private Class Field_cust_pk_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_pk")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            ' CType to CustomersBO throws InvalidCastException if binding passes a component of
            ' any other type.
            Return CType(component, CustomersBO).cust_pk
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' VB CType converts the incoming Object: a boxed 5 or the string "5" becomes 5,
            ' Nothing becomes 0, and text such as "abc" throws InvalidCastException before the
            ' property setter runs.
            CType(component, CustomersBO).cust_pk = CType(Value, Integer)
        End Sub

        ''' <summary>
        ''' Set once per descriptor instance. It has to agree with the property's declared type,
        ''' Integer, and with the column type in CreateTableSchema.
        ''' </summary>
        Private _PropertyType As Type = GetType(Integer)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        ''' <summary>
        ''' Reports CustomersBO through the shared cached type instead of calling GetType on each
        ''' request.
        ''' </summary>
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor. CType(Value, String) passes Nothing through as Nothing and turns a
    ''' non-string such as a boxed 42 into "42", so binding a number stores its text form.
    ''' </summary>
    Private Class Field_cust_Company_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Company")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Company
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Company = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same text pattern as the cust_Company descriptor, for the length-20 prefix column.
    ''' </summary>
    Private Class Field_cust_Prefix_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Prefix")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Prefix
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Prefix = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Routes bound edits into the cust_FirstName setter, so values arriving from a bound control
    ''' also meet the Nothing handling described in that setter.
    ''' </summary>
    Private Class Field_cust_FirstName_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_FirstName")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_FirstName
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_FirstName = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor for cust_MiddleName. An empty bound value arrives as "" and is stored as "".
    ''' </summary>
    Private Class Field_cust_MiddleName_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_MiddleName")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_MiddleName
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_MiddleName = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor for cust_LastName, following the cust_Company descriptor's conversions.
    ''' </summary>
    Private Class Field_cust_LastName_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_LastName")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_LastName
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_LastName = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor for the length-20 suffix column.
    ''' </summary>
    Private Class Field_cust_Suffix_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Suffix")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Suffix
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Suffix = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the first address line; each address line has its own descriptor keyed by its
    ''' own column name.
    ''' </summary>
    Private Class Field_cust_Address1_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Address1")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Address1
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Address1 = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the second address line, keyed "cust_Address2" in _PropertyDescriptors.
    ''' </summary>
    Private Class Field_cust_Address2_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Address2")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Address2
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Address2 = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor for cust_City.
    ''' </summary>
    Private Class Field_cust_City_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_City")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_City
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_City = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor for cust_State.
    ''' </summary>
    Private Class Field_cust_State_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_State")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_State
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_State = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the AnsiString postal column; PropertyType still reports String.
    ''' </summary>
    Private Class Field_cust_Postal_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Postal")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Postal
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Postal = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text descriptor for cust_Country.
    ''' </summary>
    Private Class Field_cust_Country_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Country")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Country
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Country = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the AnsiString e-mail column, reporting String as its PropertyType.
    ''' </summary>
    Private Class Field_cust_Email_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Email")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Email
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Email = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the day phone number, a String property even though cust_PhoneDayType beside
    ''' it is Integer.
    ''' </summary>
    Private Class Field_cust_PhoneDay_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_PhoneDay")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_PhoneDay
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_PhoneDay = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Integer descriptor. A bound Double such as 2.5 is rounded by CType to 2, and 3.5 to 4,
    ''' because VB rounds halves to the even integer.
    ''' </summary>
    Private Class Field_cust_PhoneDayType_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_PhoneDayType")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_PhoneDayType
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_PhoneDayType = CType(Value, Integer)
        End Sub

        Private _PropertyType As Type = GetType(Integer)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the night phone number, a String property like its day counterpart.
    ''' </summary>
    Private Class Field_cust_PhoneNight_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_PhoneNight")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_PhoneNight
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_PhoneNight = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Integer descriptor using the same CType conversions as the cust_PhoneDayType descriptor.
    ''' </summary>
    Private Class Field_cust_PhoneNightType_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_PhoneNightType")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_PhoneNightType
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_PhoneNightType = CType(Value, Integer)
        End Sub

        Private _PropertyType As Type = GetType(Integer)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Date descriptor. CType(Value, Date) accepts a boxed Date or a date string parsed with the
    ''' current culture, turns Nothing into Date.MinValue, and throws InvalidCastException on text
    ''' it cannot parse.
    ''' </summary>
    Private Class Field_cust_Created_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Created")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Created
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Created = CType(Value, Date)
        End Sub

        Private _PropertyType As Type = GetType(Date)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Integer descriptor for cust_Version, converting bound values as the cust_pk descriptor does.
    ''' </summary>
    Private Class Field_cust_Version_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("cust_Version")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).cust_Version
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).cust_Version = CType(Value, Integer)
        End Sub

        Private _PropertyType As Type = GetType(Integer)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Descriptor for the one field without the cust_ prefix; its key and base name are both
    ''' "Locked".
    ''' </summary>
    Private Class Field_Locked_Descriptor
        Inherits FieldPropertyDescriptor

        Sub New()
            MyBase.New("Locked")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, CustomersBO).Locked
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, CustomersBO).Locked = CType(Value, String)
        End Sub

        Private _PropertyType As Type = GetType(String)
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return CustomersBO._ComponentType
            End Get
        End Property
    End Class

#End Region

#Region " New "

    ''' <summary>
    ''' Used when the object is created in code or dropped on a designer surface. Like the other two
    ''' constructors it ends with AddHandlers, so each instance wires its two handlers exactly once.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandlers()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Container.Add(Me) then puts the component into the designer container, which disposes
        ' the components it holds when it is itself disposed.
        MyBase.New()

        'This call is required by the Component Designer.
        Container.Add(Me)
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandlers()
    End Sub

    ''' <summary>
    ''' Deserialization path. The base restores state from info and context, and this constructor
    ''' then calls AddHandlers, so a restored object has the same two handlers as a newly built one.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandlers()
    End Sub

#End Region

    ''' <summary>
    ''' Called only from the three constructors. A second call on the same instance would attach
    ''' each handler again, and each would then run twice per event.
    ''' </summary>
    Private Sub AddHandlers()
        ' CheckRulesOnCurrentRow delivers CheckRulesEventArgs. The AddBrokenRule and
        ' AddBrokenRuleByKey overloads in the Tools region are the helpers for flagging a field
        ' from that handler.
        AddHandler Me.CheckRulesOnCurrentRow, AddressOf CustomersBO_CheckRulesOnCurrentRow  'NOTE: Generated Line!!
        ' The SetDefaultValues handler takes no parameters, matching the base event's signature.
        ' Values it assigns through the typed properties raise the same changing and changed
        ' events as any other set.
        AddHandler Me.SetDefaultValues, AddressOf CustomersBO_SetDefaultValues  'NOTE: Generated Line!!
    End Sub

#Region " Business Rule Event (CheckRulesOnCurrentRow) "
    ''' <summary>
    ''' Checks all rules for the current row.
    ''' </summary>
    ''' <param name="e">BusinessLayerRuleEvent containing appropriate data.</param>
    Private Sub CustomersBO_CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs) 'NOTE: Generated Line!!

    End Sub

#End Region
#Region " Business Rule Event (SetDefaultValues) "

    ''' <summary>
    ''' Sets default values for the CustomersBO row.
    ''' </summary>
    ''' <remarks>Called immediately after creating a new row, but before adding to the table.</remarks>
    Private Sub CustomersBO_SetDefaultValues() 'NOTE: Generated Line!!

    End Sub
#End Region

End Class
