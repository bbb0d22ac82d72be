' Loads and saves the field values of an add form that relates one organization to another,
' talking to the service through a DorveTecWebServiceProvider. The static form class keeps a fixed
' spec id, builds a load request for it, can set a context record id, and passes the request to
' DataFormServices.GetFormData, which returns the typed data class. The data class copies values
' out of a DataFormItem through SetValues, which its constructors and SetValuesFromDataFormItem
' call. It turns its properties back into a DataFormItem through ToDataFormItem when saving.
' CONSTITUENTNAME, CONSTITUENTTYPE, PRIMARYISCONSTITUENT and SETTINGSPARENTORGID are read on load
' but are not put in the saved item.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#Region "Generated Code"

Namespace AddForms.Relationship
''' <summary>
''' Represents the FormSpecDefinition for RelationshipOrganizationToOrganizationAddForm
''' </summary>
''' <remarks></remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipOrganizationToOrganizationAddForm
    ''' <summary>
    ''' The private constructor blocks instances, so the class is used only through its Shared
    ''' members.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The load request and the data class's DataFormInstanceID both use this one id, so changing
    ''' it changes which form spec is loaded and which one a save is tagged with.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("cc1a9895-d806-4b5d-904f-eccc71f25d6b")
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' Each call returns a new request bound to this spec, so a caller can set extra request fields
    ''' before passing it to the request-based LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    ''' Loads form data for a new record with the given context record id.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="contextRecordId"></param>
    ''' <remarks></remarks>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipOrganizationToOrganizationAddFormData
        ' The context record id is set on the new request and then handed to the other overload,
        ' so both overloads load through the same GetFormData call.
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function
    ''' <summary>
    ''' Loads form data for the record specified by the given request.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="request"></param>
    ''' <remarks></remarks>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToOrganizationAddFormData
        ' The type argument sets the data class that GetFormData returns for this spec.
        Return DataFormServices.GetFormData(Of RelationshipOrganizationToOrganizationAddFormData)(provider, request)
    End Function
End Class

''' <summary>
''' Represents the data defined for this FormSpecDefinition.
''' </summary>
''' <remarks></remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipOrganizationToOrganizationAddFormData

    Inherits AddFormData

    ''' <summary>
    ''' Field initializers still run here. The five nullable booleans declared with "= False" start
    ''' as False, the two match factors start at 100, and every other field starts as Nothing.
    ''' </summary>
    Public Sub New()
        ' set all of the default values.
    End Sub
    ''' <summary>
    ''' A reply that is Nothing, or that has no DataFormItem, leaves the object with its initializer
    ''' defaults instead of failing.
    ''' </summary>
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    ''' SetValues returns at once on Nothing, so passing no item gives an object with only the
    ''' defaults.
    ''' </summary>
    Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dfi)
    End Sub
    Public Sub New(dataFormItemXml As String)
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Private _CONSTITUENTNAME As String
    Public Property CONSTITUENTNAME() As String
        Get
            Return _CONSTITUENTNAME
        End Get
        Set(value As String)
            _CONSTITUENTNAME = value
        End Set
    End Property
    Private _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
    Public Property RECIPROCALCONSTITUENTID() As Nullable(Of Guid)
        Get
            Return _RECIPROCALCONSTITUENTID
        End Get
        Set(value As Nullable(Of Guid))
            _RECIPROCALCONSTITUENTID = value
        End Set
    End Property
    Private _RECIPROCALTYPECODEID As Nullable(Of Guid)
    Public Property RECIPROCALTYPECODEID() As Nullable(Of Guid)
        Get
            Return _RECIPROCALTYPECODEID
        End Get
        Set(value As Nullable(Of Guid))
            _RECIPROCALTYPECODEID = value
        End Set
    End Property
    Private _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
    Public Property RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
        Get
            Return _RELATIONSHIPTYPECODEID
        End Get
        Set(value As Nullable(Of Guid))
            _RELATIONSHIPTYPECODEID = value
        End Set
    End Property
    Private _STARTDATE As Nullable(Of DateTime)
    Public Property STARTDATE() As Nullable(Of DateTime)
        Get
            Return _STARTDATE
        End Get
        Set(value As Nullable(Of DateTime))
            _STARTDATE = value
        End Set
    End Property
    Private _ENDDATE As Nullable(Of DateTime)
    Public Property ENDDATE() As Nullable(Of DateTime)
        Get
            Return _ENDDATE
        End Get
        Set(value As Nullable(Of DateTime))
            _ENDDATE = value
        End Set
    End Property
    Private _COMMENTS As String
    Public Property COMMENTS() As String
        Get
            Return _COMMENTS
        End Get
        Set(value As String)
            _COMMENTS = value
        End Set
    End Property
    Private _CONSTITUENTTYPE As Nullable(Of Integer)
    Public Property CONSTITUENTTYPE() As Nullable(Of Integer)
        Get
            Return _CONSTITUENTTYPE
        End Get
        Set(value As Nullable(Of Integer))
            _CONSTITUENTTYPE = value
        End Set
    End Property
    ''' <summary>
    ''' With False as the default, the value passed to SetValueIfNotNull at save time is never
    ''' Nothing unless a caller sets the property to Nothing. The same holds for the other nullable
    ''' booleans that start as False.
    ''' </summary>
    Private _ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean) = False
    Public Property ISMATCHINGGIFTRELATIONSHIP() As Nullable(Of Boolean)
        Get
            Return _ISMATCHINGGIFTRELATIONSHIP
        End Get
        Set(value As Nullable(Of Boolean))
            _ISMATCHINGGIFTRELATIONSHIP = value
        End Set
    End Property
    Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
        Get
            Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        End Get
        Set(value As Nullable(Of Boolean))
            _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal is not nullable, so the save path always has a value to send. A load where this
    ''' field is absent, Nothing or DBNull keeps 100.
    ''' </summary>
    Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100D
    Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
        Get
            Return _PRIMARYSOFTCREDITMATCHFACTOR
        End Get
        Set(value As Decimal)
            _PRIMARYSOFTCREDITMATCHFACTOR = value
        End Set
    End Property
    Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
        Get
            Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        End Get
        Set(value As Nullable(Of Boolean))
            _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
        End Set
    End Property
    Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100D
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
        Get
            Return _RECIPROCALSOFTCREDITMATCHFACTOR
        End Get
        Set(value As Decimal)
            _RECIPROCALSOFTCREDITMATCHFACTOR = value
        End Set
    End Property
    Private _PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
    Public Property PRIMARYRECOGNITIONTYPECODEID() As Nullable(Of Guid)
        Get
            Return _PRIMARYRECOGNITIONTYPECODEID
        End Get
        Set(value As Nullable(Of Guid))
            _PRIMARYRECOGNITIONTYPECODEID = value
        End Set
    End Property
    Private _RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
    Public Property RECIPROCALRECOGNITIONTYPECODEID() As Nullable(Of Guid)
        Get
            Return _RECIPROCALRECOGNITIONTYPECODEID
        End Get
        Set(value As Nullable(Of Guid))
            _RECIPROCALRECOGNITIONTYPECODEID = value
        End Set
    End Property
    ''' <summary>
    ''' This has no initializer, unlike the other flags, so it stays Nothing until a load supplies a
    ''' value. It is never put in the saved item.
    ''' </summary>
    Private _PRIMARYISCONSTITUENT As Nullable(Of Boolean)
    Public Property PRIMARYISCONSTITUENT() As Nullable(Of Boolean)
        Get
            Return _PRIMARYISCONSTITUENT
        End Get
        Set(value As Nullable(Of Boolean))
            _PRIMARYISCONSTITUENT = value
        End Set
    End Property
    Private _ISPARENTRELATIONSHIP As Nullable(Of Boolean) = False
    Public Property ISPARENTRELATIONSHIP() As Nullable(Of Boolean)
        Get
            Return _ISPARENTRELATIONSHIP
        End Get
        Set(value As Nullable(Of Boolean))
            _ISPARENTRELATIONSHIP = value
        End Set
    End Property
    Private _ISPARENTRECIPROCAL As Nullable(Of Boolean) = False
    Public Property ISPARENTRECIPROCAL() As Nullable(Of Boolean)
        Get
            Return _ISPARENTRECIPROCAL
        End Get
        Set(value As Nullable(Of Boolean))
            _ISPARENTRECIPROCAL = value
        End Set
    End Property
    Private _SETTINGSPARENTORGID As Nullable(Of Guid)
    Public Property SETTINGSPARENTORGID() As Nullable(Of Guid)
        Get
            Return _SETTINGSPARENTORGID
        End Get
        Set(value As Nullable(Of Guid))
            _SETTINGSPARENTORGID = value
        End Set
    End Property
    ''' <summary>
    ''' Every instance reports the form class's SpecId, which ties saved data to the same spec that
    ''' LoadData requested.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return RelationshipOrganizationToOrganizationAddForm.SpecId
        End Get
    End Property
    ''' <summary>
    ''' Saving always builds a new item from the current property values. Editing the returned item
    ''' does not change this object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Each field is assigned only when the item yields a value for its name. Absent fields keep
    ''' whatever the object already held, so calling this on a loaded object merges values rather
    ''' than resetting them.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        If dfi Is Nothing Then
            Return
        End If
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim objectValue As Object = Nothing

        Dim singleStringValue As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", singleStringValue) Then
            CONSTITUENTNAME = singleStringValue
        End If

        ' One Guid local is reused for every id field. It is reset before each read, and a
        ' property is assigned only when that read succeeds.
        Dim singleGuidValue As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", singleGuidValue) Then
            RECIPROCALCONSTITUENTID = singleGuidValue
        End If
        singleGuidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", singleGuidValue) Then
            RECIPROCALTYPECODEID = singleGuidValue
        End If
        singleGuidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", singleGuidValue) Then
            RELATIONSHIPTYPECODEID = singleGuidValue
        End If
        ' This local is not reset between STARTDATE and ENDDATE. That is harmless because ENDDATE
        ' is assigned only when its own read succeeds.
        Dim singleDateValue As Nullable(Of DateTime)
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", singleDateValue) Then
            STARTDATE = singleDateValue
        End If
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", singleDateValue) Then
            ENDDATE = singleDateValue
        End If
        singleStringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENTS", singleStringValue) Then
            COMMENTS = singleStringValue
        End If


        objectValue = Nothing
        dffv = Nothing
        ' CONSTITUENTTYPE is read by hand rather than through TryGetValueForPropertyAssignment. A
        ' missing entry, a Nothing value or DBNull leaves the property unchanged. A string is
        ' converted by DataListStringValueToInt. Any other value must be a boxed Integer for the
        ' DirectCast to succeed.
        If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
            If dffv IsNot Nothing Then
                objectValue = dffv.Value
            End If
            ' The Nothing/DBNull branch is empty on purpose, so an empty database value does not
            ' overwrite the current property.
            If objectValue Is Nothing OrElse objectValue Is DBNull.Value Then
                ' no-op
            ElseIf TypeOf objectValue Is String Then
                CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
            Else
                CONSTITUENTTYPE = DirectCast(objectValue, Global.System.Nullable(Of Integer))
            End If
        End If


        Dim singleBoolValue As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", singleBoolValue) Then
            ISMATCHINGGIFTRELATIONSHIP = singleBoolValue
        End If
        singleBoolValue = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", singleBoolValue) Then
            PRIMARYSOFTCREDITRELATIONSHIPEXISTS = singleBoolValue
        End If

        objectValue = Nothing
        dffv = Nothing
        ' This follows the same pattern for a Decimal. For example, DBNull keeps the default 100,
        ' a string goes through DataListStringValueToDec, and a boxed Integer 50 becomes 50D
        ' through CDec.
        If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
            If dffv IsNot Nothing Then
                objectValue = dffv.Value
            End If
            If objectValue Is Nothing OrElse objectValue Is DBNull.Value Then
                ' no-op
            ElseIf TypeOf objectValue Is String Then
                PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objectValue, String))
            Else
                PRIMARYSOFTCREDITMATCHFACTOR = CDec(objectValue)
            End If
        End If


        singleBoolValue = False
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", singleBoolValue) Then
            RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = singleBoolValue
        End If

        objectValue = Nothing
        dffv = Nothing
        ' This is the same read as the primary match factor, applied to the reciprocal factor,
        ' with the same handling of DBNull, strings and numeric boxes.
        If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
            If dffv IsNot Nothing Then
                objectValue = dffv.Value
            End If
            If objectValue Is Nothing OrElse objectValue Is DBNull.Value Then
                ' no-op
            ElseIf TypeOf objectValue Is String Then
                RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objectValue, String))
            Else
                RECIPROCALSOFTCREDITMATCHFACTOR = CDec(objectValue)
            End If
        End If


        singleGuidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", singleGuidValue) Then
            PRIMARYRECOGNITIONTYPECODEID = singleGuidValue
        End If
        singleGuidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", singleGuidValue) Then
            RECIPROCALRECOGNITIONTYPECODEID = singleGuidValue
        End If
        ' PRIMARYISCONSTITUENT is filled on load only. BuildDataFormItemForSave does not write it.
        singleBoolValue = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", singleBoolValue) Then
            PRIMARYISCONSTITUENT = singleBoolValue
        End If
        singleBoolValue = False
        If dfi.TryGetValueForPropertyAssignment("ISPARENTRELATIONSHIP", singleBoolValue) Then
            ISPARENTRELATIONSHIP = singleBoolValue
        End If
        singleBoolValue = False
        If dfi.TryGetValueForPropertyAssignment("ISPARENTRECIPROCAL", singleBoolValue) Then
            ISPARENTRECIPROCAL = singleBoolValue
        End If
        singleGuidValue = Guid.Empty
        ' SETTINGSPARENTORGID is filled on load only and does not appear in the saved item.
        If dfi.TryGetValueForPropertyAssignment("SETTINGSPARENTORGID", singleGuidValue) Then
            SETTINGSPARENTORGID = singleGuidValue
        End If

    End Sub

    ''' <summary>
    ''' Builds the save payload field by field in a fixed order. Fields that are only read on load,
    ''' such as CONSTITUENTNAME and CONSTITUENTTYPE, are left out.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        ' Holding each value as Object boxes it. A Nullable with no value boxes to Nothing, so for
        ' example an unset STARTDATE reaches SetValueIfNotNull as Nothing rather than as a date.
        Dim nullValue As Object = Nothing

        'RECIPROCALCONSTITUENTID ID field
        nullValue = Me.RECIPROCALCONSTITUENTID
        ' A reciprocal constituent id that was never set boxes to Nothing here, the same as any
        ' other unset Nullable(Of Guid).
        dataFormItem.SetValueIfNotNull("RECIPROCALCONSTITUENTID", nullValue)
        'RECIPROCALTYPECODEID ID field
        nullValue = Me.RECIPROCALTYPECODEID
        dataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", nullValue)
        'RELATIONSHIPTYPECODEID ID field
        nullValue = Me.RELATIONSHIPTYPECODEID
        dataFormItem.SetValueIfNotNull("RELATIONSHIPTYPECODEID", nullValue)
        'STARTDATE field
        nullValue = Me.STARTDATE
        dataFormItem.SetValueIfNotNull("STARTDATE", nullValue)
        'ENDDATE field
        nullValue = Me.ENDDATE
        dataFormItem.SetValueIfNotNull("ENDDATE", nullValue)
        'COMMENTS field
        nullValue = Me.COMMENTS
        ' COMMENTS is a String, so Nothing is passed through as is. An empty string is not Nothing
        ' and is passed as a value.
        dataFormItem.SetValueIfNotNull("COMMENTS", nullValue)
        'ISMATCHINGGIFTRELATIONSHIP field
        nullValue = Me.ISMATCHINGGIFTRELATIONSHIP
        dataFormItem.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", nullValue)
        'PRIMARYSOFTCREDITRELATIONSHIPEXISTS field
        nullValue = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
        dataFormItem.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", nullValue)
        'PRIMARYSOFTCREDITMATCHFACTOR field
        nullValue = Me.PRIMARYSOFTCREDITMATCHFACTOR
        ' A Decimal always boxes to a real value, so the match factor is never passed as Nothing.
        ' An untouched form sends 100.
        dataFormItem.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", nullValue)
        'RECIPROCALSOFTCREDITRELATIONSHIPEXISTS field
        nullValue = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
        dataFormItem.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", nullValue)
        'RECIPROCALSOFTCREDITMATCHFACTOR field
        nullValue = Me.RECIPROCALSOFTCREDITMATCHFACTOR
        ' The reciprocal factor behaves the same way and sends 100 when untouched.
        dataFormItem.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", nullValue)
        'PRIMARYRECOGNITIONTYPECODEID ID field
        nullValue = Me.PRIMARYRECOGNITIONTYPECODEID
        dataFormItem.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", nullValue)
        'RECIPROCALRECOGNITIONTYPECODEID ID field
        nullValue = Me.RECIPROCALRECOGNITIONTYPECODEID
        dataFormItem.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", nullValue)
        'ISPARENTRELATIONSHIP field
        nullValue = Me.ISPARENTRELATIONSHIP
        ' The parent flags start as False, so an untouched form sends False for both.
        dataFormItem.SetValueIfNotNull("ISPARENTRELATIONSHIP", nullValue)
        'ISPARENTRECIPROCAL field
        nullValue = Me.ISPARENTRECIPROCAL
        dataFormItem.SetValueIfNotNull("ISPARENTRECIPROCAL", nullValue)


        Return dataFormItem
    End Function

    ''' <summary>
    ''' Item assignments routed through this override go to SetValues, so they follow its merge
    ''' rules: fields missing from the item keep their current values.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class
End Namespace
#End Region
