' Holds the values of an add form for a relationship between an organization and an individual,
' and converts them to and from the DataFormItem that carries form data. Values come in through
' the constructors or SetValuesFromDataFormItem, and each path ends in SetValues, which copies
' only the fields present in the item. They go out through ToDataFormItem, which builds a new item
' from the non-null properties. The second class has only shared members: one overload of LoadData
' builds a load request for the form's spec, sets the context record on it and passes it to the
' other, which fetches typed data through DataFormServices.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.Relationship
''' <summary>
'''  This is the class that stores your Data Form's data values and includes methods to process the data.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipOrganizationToIndividualAddFormData
    Inherits AddFormData


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A reply that is Nothing, or that carries no DataFormItem, leaves every property at its field
    ''' default: False for the four flags and Nothing for the rest.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
        MyBase.New()
        If reply IsNot Nothing Then
            If reply.DataFormItem IsNot Nothing Then
                ' Form data was returned from the server
                SetValues(reply.DataFormItem)
            End If
        End If
    End Sub

    ''' <summary>
    ''' SetValues returns at once on a Nothing item, so passing Nothing here yields the same
    ''' defaults as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Parsing of the raw XML is left to the base class's string overload; this class adds no
    ''' handling of its own for it.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' SetValues fills this field, but BuildDataFormItemForSave never writes it, so a value set
    ''' here does not reach the item built for saving.
    ''' </summary>
    Private _CONSTITUENTNAME As System.String
    Public Property CONSTITUENTNAME As System.String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As System.String)
                _CONSTITUENTNAME = value
            End Set
    End Property


    ''' <summary>
    ''' Nothing means the Guid is unknown; on save, BuildDataFormItemForSave leaves the key out of
    ''' the item rather than writing an empty value.
    ''' </summary>
    Private _RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
    Public Property RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _RECIPROCALCONSTITUENTID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _RECIPROCALCONSTITUENTID = value
        End Set
    End Property

    Private _RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Public Property RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _RECIPROCALTYPECODEID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _RECIPROCALTYPECODEID = value
        End Set
    End Property

    Private _RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Public Property RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _RELATIONSHIPTYPECODEID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _RELATIONSHIPTYPECODEID = value
        End Set
    End Property

    ''' <summary>
    ''' The flags start as False, not Nothing, so unlike the Guid and date fields they have a value
    ''' to pass to SetValueIfNotNull even when no item was ever loaded.
    ''' </summary>
    Private _ISCONTACT As System.Nullable(Of System.Boolean) = False
    Public Property ISCONTACT As System.Nullable(Of System.Boolean)
        Get
            Return _ISCONTACT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISCONTACT = value
        End Set
    End Property
    Private _ISPRIMARYCONTACT As System.Nullable(Of System.Boolean) = False
    Public Property ISPRIMARYCONTACT As System.Nullable(Of System.Boolean)
        Get
            Return _ISPRIMARYCONTACT
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISPRIMARYCONTACT = value
        End Set
    End Property
    Private _CONTACTTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
    Public Property CONTACTTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _CONTACTTYPECODEID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _CONTACTTYPECODEID = value
        End Set
    End Property

    ''' <summary>
    ''' Like the Guid fields, a date of Nothing is left out of the item built for saving.
    ''' </summary>
    Private _STARTDATE As Global.System.Nullable(Of Global.System.DateTime)
    Public Property STARTDATE As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _STARTDATE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            _STARTDATE = value
        End Set
    End Property

    Private _ENDDATE As Global.System.Nullable(Of Global.System.DateTime)
    Public Property ENDDATE As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _ENDDATE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            _ENDDATE = value
        End Set
    End Property

    Private _POSITION As System.String
    Public Property POSITION As System.String
        Get
            Return _POSITION
        End Get
        Set(ByVal value As System.String)
            _POSITION = value
        End Set
    End Property

    Private _ISPRIMARYBUSINESS As System.Nullable(Of System.Boolean) = False
    Public Property ISPRIMARYBUSINESS As System.Nullable(Of System.Boolean)
        Get
            Return _ISPRIMARYBUSINESS
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISPRIMARYBUSINESS = value
        End Set
    End Property
    Private _ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of System.Boolean) = False
    Public Property ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of System.Boolean)
        Get
            Return _ISMATCHINGGIFTRELATIONSHIP
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            _ISMATCHINGGIFTRELATIONSHIP = value
        End Set
    End Property

    ''' <summary>
    ''' Ties this data to its form spec by reading the shared SpecId of the form class, so the base
    ''' class can tell which form the values belong to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return RelationshipOrganizationToIndividualAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' The item returned is always a new one, built from the current property values.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Merges an item into the properties: a property changes only when its key is found, so keys
    ''' that are absent keep their current values. For example, an item with ISCONTACT True and no
    ''' ISPRIMARYCONTACT entry sets ISCONTACT to True and leaves ISPRIMARYCONTACT at False.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim dvalueString As System.String = Nothing
        Dim dvalueDate As System.DateTime?
        Dim dvalueBool As System.Boolean = Nothing
        Dim dvalueGuid As System.Guid = Nothing

        ' With no item there is nothing to merge, and all properties stay as they are.
        If dfi Is Nothing Then Return ' no values to apply
        Dim val As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing

        '<MOD:SetValues_defaults>
        '<MOD:SetValues_other>

        dvalueString = Nothing
        ' The string scratch variable is reset to Nothing before each lookup, so a value read for
        ' one key cannot carry over into the next.
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", dvalueString) Then
            CONSTITUENTNAME = dvalueString
        End If

        ' The Guid scratch variable is reset to Guid.Empty before each lookup; when the key is
        ' found, the property receives the looked-up Guid wrapped as a Nullable with a value.
        dvalueGuid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", dvalueGuid) Then
            RECIPROCALCONSTITUENTID = dvalueGuid
        End If

        dvalueGuid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", dvalueGuid) Then
            RECIPROCALTYPECODEID = dvalueGuid
        End If

        dvalueGuid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", dvalueGuid) Then
            RELATIONSHIPTYPECODEID = dvalueGuid
        End If

        ' The Boolean scratch variable is reset to False before each flag is read, for the same
        ' reason as the string and Guid resets.
        dvalueBool = False
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", dvalueBool) Then
            ISCONTACT = dvalueBool
        End If

        dvalueBool = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", dvalueBool) Then
            ISPRIMARYCONTACT = dvalueBool
        End If

        dvalueGuid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", dvalueGuid) Then
            CONTACTTYPECODEID = dvalueGuid
        End If

        If dfi.TryGetValueForPropertyAssignment("STARTDATE", dvalueDate) Then
            STARTDATE = dvalueDate
        End If

        If dfi.TryGetValueForPropertyAssignment("ENDDATE", dvalueDate) Then
            ENDDATE = dvalueDate
        End If

        dvalueString = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSITION", dvalueString) Then
            POSITION = dvalueString
        End If

        dvalueBool = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", dvalueBool) Then
            ISPRIMARYBUSINESS = dvalueBool
        End If

        dvalueBool = False
        If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", dvalueBool) Then
            ISMATCHINGGIFTRELATIONSHIP = dvalueBool
        End If

    End Sub

    ''' <summary>
    ''' Each property is boxed into val as Object. Boxing a Nullable with no value gives Nothing in
    ''' .NET, so SetValueIfNotNull receives Nothing for an unset Guid, date or string. For example,
    ''' if RECIPROCALCONSTITUENTID was never loaded, the key stays out of the item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As New DataFormItem()
        Dim val As Object = Nothing


        '<MOD:BuildDataFormItem_defaults>
        '<MOD:BuildDataFormItem_other>

        ' use GetValueIfNotNull() instead of BuildItemXml() if a value should not be written to the dfi when it's null
        ' DO NOT set properties that have unchanged values; let them remain unset. This is to preserve "unknown values" (from the underlying BO)

        val = Me.RECIPROCALCONSTITUENTID
        dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", val)

        val = Me.RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", val)

        val = Me.RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", val)

        val = Me.ISCONTACT
        dfi.SetValueIfNotNull("ISCONTACT", val)

        val = Me.ISPRIMARYCONTACT
        dfi.SetValueIfNotNull("ISPRIMARYCONTACT", val)

        val = Me.CONTACTTYPECODEID
        dfi.SetValueIfNotNull("CONTACTTYPECODEID", val)

        val = Me.STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", val)

        val = Me.ENDDATE
        dfi.SetValueIfNotNull("ENDDATE", val)

        val = Me.POSITION
        dfi.SetValueIfNotNull("POSITION", val)

        val = Me.ISPRIMARYBUSINESS
        dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", val)

        ' This is the last flag written; CONSTITUENTNAME has no matching step, so the item
        ' returned holds at most ten keys.
        val = Me.ISMATCHINGGIFTRELATIONSHIP
        dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", val)

        Return dfi
    End Function

    ''' <summary>
    ''' Routes item loading called through the base type into SetValues, so the same merge rules
    ''' apply there as in the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class

''' <summary>
'''  This is the form class that implements methods for loading and saving your Data Form.
'''  It also holds static properties about your Data Form, such as its ID.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class RelationshipOrganizationToIndividualAddForm2


    ''' <summary>
    ''' The private constructor blocks instances; callers use only the shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' CreateLoadRequest uses this value to name the form spec when it builds a load request.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property
    Private Shared ReadOnly _specId As System.Guid


  
    ''' <summary>
    ''' Returns a request that callers may change, for example by setting ContextRecordID, before
    ''' passing it to the LoadData overload that takes a request.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, RelationshipOrganizationToIndividualAddForm2.SpecId)
    End Function

    ''' <summary>
    ''' The context record must be set on the request before delegation, because the overload that
    ''' takes a request sends it without change.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipOrganizationToIndividualAddForm2Data
        ' build load request
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)

        ' set contextRecordId
        request.ContextRecordID = contextRecordId

        ' return loaded data
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    '''  Loads data for this Data Form.
    ''' </summary>
    ''' <returns>
    '''  Returns a RelationshipOrganizationToIndividualAddForm2Data containing loaded data.
    ''' </returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToIndividualAddForm2Data
        ' DataFormServices both sends the request through the provider and turns the reply into
        ' the typed data class given as the type argument.
        Return DataFormServices.GetFormData(Of RelationshipOrganizationToIndividualAddForm2Data)(provider, request)
    End Function

End Class

End Namespace
