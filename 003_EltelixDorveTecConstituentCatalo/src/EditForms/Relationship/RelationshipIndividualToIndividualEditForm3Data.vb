' Holds the values of one relationship edit form between two individuals as nullable fields and
' moves them in and out of a DataFormItem. Loading runs through SetValues, which the constructors
' and the SetValuesFromDataFormItem override reach, and which copies each key the item yields into
' the matching property. Saving runs the other way through ToDataFormItem and
' BuildDataFormItemForSave, which write only a subset of the properties. Constituent IDs, names,
' the constituent type and a few flags are read on load but never written back. DataFormInstanceID
' ties the data to the SpecId of RelationshipIndividualToIndividualEditForm3.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Relationship

    ''' <summary>
    ''' Represents the dataform <see cref="RelationshipIndividualToIndividualEditForm3"/> load/save/etc. data
    ''' </summary>
    ''' <seealso cref="RelationshipIndividualToIndividualEditForm3"/>
    ''' <seealso cref="RelationshipIndividualToIndividualEditForm3Data"/>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm3Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Backing fields for the plain get/set properties below; no property validates its input,
        ''' so whatever a caller assigns goes into the next save item if that key is among the saved
        ''' ones.
        ''' </summary>
        Private _RELATIONSHIPCONSTITUENTID As Global.System.Nullable(Of Guid)
        Private _RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Guid)
        Private _RECIPROCALTYPECODEID As Global.System.Nullable(Of Guid)
        Private _RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Guid)
        Private _ISSPOUSE As Global.System.Nullable(Of Boolean)
        Private _STARTDATE As Global.System.Nullable(Of Date)
        Private _ENDDATE As Global.System.Nullable(Of Date)
        Private _CONSTITUENTNAME As String
        Private _RECIPROCALCONSTITUENTNAME As String
        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' Unlike the other value fields, the two match factors are plain Decimal, so they cannot
        ''' express "not set" and hold 0 on a new instance.
        ''' </summary>
        Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal
        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean)
        Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
        Private _PRIMARYRECOGNITIONTYPECODEID As Global.System.Nullable(Of Guid)
        Private _RECIPROCALRECOGNITIONTYPECODEID As Global.System.Nullable(Of Guid)
        Private _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS As Global.System.Nullable(Of Boolean)
        Private _COMMENTS As String
        Private _CONSTITUENTTYPE As Global.System.Nullable(Of Integer)
        Private _PRIMARYISCONSTITUENT As Global.System.Nullable(Of Boolean)
        Private _MEMBERSOFSAMEHOUSEHOLD As Global.System.Nullable(Of Boolean)
        Private _COPYCONTACTINFO As Global.System.Nullable(Of Boolean)
        Private _SKIP_ADDING_SECURITYGROUPS As Global.System.Nullable(Of Boolean)
        Private _IS_NEW_SPOUSE As Global.System.Nullable(Of Boolean)

        ''' <summary>
        ''' Creates a new instance of the data.
        ''' </summary>
        Public Sub New()
            ' Passes Nothing to the base constructor as the record ID, giving an instance with no
            ' record and every field at its default.
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Used for a load reply: the record ID is read from request unconditionally, so request
        ''' must not be Nothing or a NullReferenceException is thrown; a missing reply or reply item
        ''' leaves every field at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Creates a instance of the data with the specified item.
        ''' </summary>
        ''' <param name="dfi">The item representing the data.</param>
        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item is tolerated by skipping the copy, since SetValues dereferences its
            ' argument at once.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Creates a instance of the data with the specified item.
        ''' </summary>
        ''' <param name="dataFormItemXml">The item representing the data.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Hands the XML text to the inherited string overload of SetValuesFromDataFormItem;
            ' the override further down handles the DataFormItem overload instead.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        ''' <summary>
        ''' The two constituent IDs are filled on load but excluded from BuildDataFormItemForSave,
        ''' so assigning them does not change what a save item contains.
        ''' </summary>
        Public Property RELATIONSHIPCONSTITUENTID() As Global.System.Nullable(Of Guid)
            Get
                Return _RELATIONSHIPCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RELATIONSHIPCONSTITUENTID = value
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTID() As Global.System.Nullable(Of Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RECIPROCALCONSTITUENTID = value
            End Set
        End Property
        Public Property RECIPROCALTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RECIPROCALTYPECODEID = value
            End Set
        End Property
        Public Property RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        Public Property ISSPOUSE() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISSPOUSE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISSPOUSE = value
            End Set
        End Property
        Public Property STARTDATE() As Global.System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property
        Public Property ENDDATE() As Global.System.Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTNAME() As String
            Get
                Return _RECIPROCALCONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _RECIPROCALCONSTITUENTNAME = value
            End Set
        End Property
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Global.System.Nullable(Of Boolean)
            Get
                Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Global.System.Nullable(Of Boolean)
            Get
                Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        Public Property PRIMARYRECOGNITIONTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property
        Public Property RECIPROCALRECOGNITIONTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property
        Public Property RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS() As Global.System.Nullable(Of Boolean)
            Get
                Return _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS = value
            End Set
        End Property
        Public Property COMMENTS() As String
            Get
                Return _COMMENTS
            End Get
            Set(ByVal value As String)
                _COMMENTS = value
            End Set
        End Property
        Public Property CONSTITUENTTYPE() As Global.System.Nullable(Of Integer)
            Get
                Return _CONSTITUENTTYPE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                _CONSTITUENTTYPE = value
            End Set
        End Property
        Public Property PRIMARYISCONSTITUENT() As Global.System.Nullable(Of Boolean)
            Get
                Return _PRIMARYISCONSTITUENT
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _PRIMARYISCONSTITUENT = value
            End Set
        End Property
        Public Property MEMBERSOFSAMEHOUSEHOLD() As Global.System.Nullable(Of Boolean)
            Get
                Return _MEMBERSOFSAMEHOUSEHOLD
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _MEMBERSOFSAMEHOUSEHOLD = value
            End Set
        End Property
        Public Property COPYCONTACTINFO() As Global.System.Nullable(Of Boolean)
            Get
                Return _COPYCONTACTINFO
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _COPYCONTACTINFO = value
            End Set
        End Property
        Public Property SKIP_ADDING_SECURITYGROUPS() As Global.System.Nullable(Of Boolean)
            Get
                Return _SKIP_ADDING_SECURITYGROUPS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _SKIP_ADDING_SECURITYGROUPS = value
            End Set
        End Property

        Public Property IS_NEW_SPOUSE() As Global.System.Nullable(Of Boolean)
            Get
                Return _IS_NEW_SPOUSE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _IS_NEW_SPOUSE = value
            End Set
        End Property


        ''' <summary>
        ''' Returns the spec ID published by RelationshipIndividualToIndividualEditForm3, so this
        ''' data class and that form class share one identity.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return RelationshipIndividualToIndividualEditForm3.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Save path: the returned item carries only the keys written in BuildDataFormItemForSave,
        ''' not every property.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Populate the data using the given item.
        ''' </summary>
        ''' <param name="dfi">The item to write values from.</param>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Scratch variables reused across all lookups; the Guid, Boolean and String ones are
            ' reset before each reuse so one key's result does not carry into the next lookup.
            Dim boolValue As Boolean
            Dim dateValue As Global.System.Nullable(Of Date)
            Dim dffValue As DataFormFieldValue = Nothing
            Dim value As Object = Nothing
            Dim sValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty

            ' A key is copied only when its lookup succeeds; on a miss the property keeps what it
            ' held, so calling SetValues on an existing instance merges the item into it rather
            ' than clearing it. Because guidValue is a non-nullable Guid, a hit always leaves the
            ' property with HasValue True, never Nothing.
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", guidValue) Then
                Me.RELATIONSHIPCONSTITUENTID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
                Me.RECIPROCALCONSTITUENTID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
                Me.RECIPROCALTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
                Me.RELATIONSHIPTYPECODEID = guidValue
            End If
            ' Assigning Nothing to a Boolean sets it to False, so each Boolean lookup starts from
            ' False; as with the Guid keys, a hit always stores a value, never Nothing.
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", boolValue) Then
                Me.ISSPOUSE = boolValue
            End If
            ' dateValue is Nullable(Of Date), so unlike the Guid and Boolean keys a successful
            ' lookup can store Nothing here; it is not reset before the ENDDATE lookup.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
                Me.STARTDATE = dateValue
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
                Me.ENDDATE = dateValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sValue) Then
                Me.CONSTITUENTNAME = sValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", sValue) Then
                Me.RECIPROCALCONSTITUENTNAME = sValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolValue
            End If
            ' The match factor is read as a raw field value rather than through
            ' TryGetValueForPropertyAssignment because the target is a plain Decimal. A missing
            ' key, Nothing or DBNull.Value leaves the current value (0 on a new instance); a
            ' String is parsed with DataListUtility.DataListStringValueToDec, and any other type
            ' is converted with CDec, so a boxed Double 0.25 becomes 0.25D.
            value = Nothing
            dffValue = Nothing
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffValue) Then
                If dffValue IsNot Nothing Then
                    value = dffValue.Value
                    If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                        If TypeOf value Is String Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(value))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CDec(value)
                        End If
                    End If
                End If
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolValue
            End If
            ' Same handling as the primary factor: a missing key, Nothing or DBNull keeps the
            ' current value, a string goes through the list parser, and any other type goes
            ' through CDec.
            value = Nothing
            dffValue = Nothing
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffValue) Then
                If dffValue IsNot Nothing Then
                    value = dffValue.Value
                    If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                        If TypeOf value Is String Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(value))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CDec(value)
                        End If
                    End If
                End If
            End If
            ' The recognition type codes follow the Guid pattern above and, unlike the constituent
            ' IDs, are among the keys written on save.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = guidValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS", boolValue) Then
                Me.RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS = boolValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", sValue) Then
                Me.COMMENTS = sValue
            End If
            ' CONSTITUENTTYPE takes the same raw path as the match factors but targets Nullable(Of
            ' Integer): strings are parsed with DataListStringValueToInt and other values are cast
            ' with CType. Nothing or DBNull leaves the property unchanged rather than clearing it.
            value = Nothing
            dffValue = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", dffValue) Then
                If dffValue IsNot Nothing Then
                    value = dffValue.Value
                    If (value IsNot Nothing) AndAlso (value IsNot DBNull.Value) Then
                        If TypeOf value Is String Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(value))
                        Else
                            Me.CONSTITUENTTYPE = CType(value, Global.System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", boolValue) Then
                Me.PRIMARYISCONSTITUENT = boolValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEMBERSOFSAMEHOUSEHOLD", boolValue) Then
                Me.MEMBERSOFSAMEHOUSEHOLD = boolValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COPYCONTACTINFO", boolValue) Then
                Me.COPYCONTACTINFO = boolValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolValue) Then
                Me.SKIP_ADDING_SECURITYGROUPS = boolValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("IS_NEW_SPOUSE", boolValue) Then
                Me.IS_NEW_SPOUSE = boolValue
            End If
        End Sub
        ''' <summary>
        ''' Builds a fresh item for saving from 16 of the 23 properties. RELATIONSHIPCONSTITUENTID,
        ''' RECIPROCALCONSTITUENTID, CONSTITUENTNAME, RECIPROCALCONSTITUENTNAME,
        ''' RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS, CONSTITUENTTYPE and
        ''' PRIMARYISCONSTITUENT are loaded by SetValues but never written, so changing them on this
        ''' object does not alter the item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim value As Object = Nothing
            ' Each value is boxed into an Object before SetValueIfNotNull; a Nullable with no
            ' value boxes to Nothing, while a set Nullable boxes to its underlying value.
            value = RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)
            value = RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)
            value = ISSPOUSE
            dfi.SetValueIfNotNull("ISSPOUSE", value)
            value = STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", value)
            value = ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", value)
            value = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", value)
            ' PRIMARYSOFTCREDITMATCHFACTOR is a plain Decimal, so the value passed is never
            ' Nothing; on an instance where nothing loaded or assigned it, 0 is passed.
            value = PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", value)
            value = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", value)
            ' Same as the primary factor: a non-nullable Decimal, so 0 is passed even when the
            ' load never supplied this key.
            value = RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", value)
            value = PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", value)
            value = RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", value)
            value = COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", value)
            value = MEMBERSOFSAMEHOUSEHOLD
            dfi.SetValueIfNotNull("MEMBERSOFSAMEHOUSEHOLD", value)
            value = COPYCONTACTINFO
            dfi.SetValueIfNotNull("COPYCONTACTINFO", value)
            value = SKIP_ADDING_SECURITYGROUPS
            dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", value)
            value = IS_NEW_SPOUSE
            dfi.SetValueIfNotNull("IS_NEW_SPOUSE", value)
            Return dfi
        End Function

        ''' <summary>
        ''' Connects the base class's load entry point to SetValues; unlike the constructors it does
        ''' not guard against a Nothing item, which SetValues would dereference.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Call SetValues(dataFormItem)
        End Sub
    End Class

End Namespace
