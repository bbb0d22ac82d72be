' Holds the field values of an add form that links an individual to a group, and converts them to
' and from a DataFormItem. Every loading path ends in SetValues. It copies each key it finds onto
' the matching property and leaves the rest at their prior values. The properties are plain
' get/set wrappers, so callers may edit them freely between load and save. ToDataFormItem builds a
' save item from twelve of the sixteen properties. PRIMARYISCONSTITUENT, CONSTITUENTNAME,
' CONSTITUENTTYPE and RECIPROCALCONSTITUENTTYPE are read on load but never written to that item.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Relationship

    ''' <summary>
    ''' Declared NotInheritable, so the pairing of SetValues with BuildDataFormItemForSave cannot be
    ''' changed by a subclass.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToGroupAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        Private _PRIMARYISCONSTITUENT As Boolean?
        Private _CONSTITUENTNAME As String
        Private _RECIPROCALCONSTITUENTID As Guid?
        Private _RECIPROCALTYPECODEID As Guid?
        Private _RELATIONSHIPTYPECODEID As Guid?
        Private _STARTDATE As Date?
        Private _ENDDATE As Date?
        Private _COMMENTS As String
        Private _CONSTITUENTTYPE As Integer?
        ''' <summary>
        ''' The two soft-credit flags start as False rather than Nothing, so an instance that was
        ''' never loaded reports no soft-credit relationship on either side.
        ''' </summary>
        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
        ''' <summary>
        ''' The match factors are non-nullable Decimals defaulting to 100. A load that finds the key
        ''' missing or null leaves 100 in place.
        ''' </summary>
        Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
        Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _PRIMARYRECOGNITIONTYPECODEID As Guid?
        Private _RECIPROCALRECOGNITIONTYPECODEID As Guid?
        Private _RECIPROCALCONSTITUENTTYPE As Integer?

        ''' <summary>
        ''' Gives an empty instance: every nullable field is Nothing apart from the defaults
        ''' declared on the fields.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' A reply, or a reply without a DataFormItem, gives an instance holding only the field
        ''' defaults instead of throwing.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        ''' <summary>
        ''' SetValues returns at once on Nothing, so passing Nothing also gives a default instance.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            SetValues(dfi)
        End Sub
        ''' <summary>
        ''' The raw XML is handed to the base class's string overload rather than being parsed here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' None of the setters validate, so any value is stored exactly as given, including an end
        ''' date earlier than the start date.
        ''' </summary>
        Public Property PRIMARYISCONSTITUENT As Boolean?
            Get
                Return _PRIMARYISCONSTITUENT
            End Get
            Set(ByVal value As Boolean?)
                _PRIMARYISCONSTITUENT = value
            End Set
        End Property
        Public Property CONSTITUENTNAME As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTID As Guid?
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal value As Guid?)
                _RECIPROCALCONSTITUENTID = value
            End Set
        End Property
        Public Property RECIPROCALTYPECODEID As Guid?
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Guid?)
                _RECIPROCALTYPECODEID = value
            End Set
        End Property
        Public Property RELATIONSHIPTYPECODEID As Guid?
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Guid?)
                _RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        Public Property STARTDATE As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property
        Public Property ENDDATE As Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property
        Public Property COMMENTS As String
            Get
                Return _COMMENTS
            End Get
            Set(ByVal value As String)
                _COMMENTS = value
            End Set
        End Property
        Public Property CONSTITUENTTYPE As Integer?
            Get
                Return _CONSTITUENTTYPE
            End Get
            Set(ByVal value As Integer?)
                _CONSTITUENTTYPE = value
            End Set
        End Property
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
            Get
                Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Boolean?)
                _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal
            Get
                Return _PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
            Get
                Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Boolean?)
                _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
            Get
                Return _RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        Public Property PRIMARYRECOGNITIONTYPECODEID As Guid?
            Get
                Return _PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Guid?)
                _PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property
        Public Property RECIPROCALRECOGNITIONTYPECODEID As Guid?
            Get
                Return _RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Guid?)
                _RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTTYPE As Integer?
            Get
                Return _RECIPROCALCONSTITUENTTYPE
            End Get
            Set(ByVal value As Integer?)
                _RECIPROCALCONSTITUENTTYPE = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the SpecId of RelationshipIndividualToGroupAddForm, so this data class and that
        ''' form class share one identifier.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return RelationshipIndividualToGroupAddForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Each call builds a new DataFormItem from the current property values. Edits made after
        ''' an earlier call show up in the next item and do not touch items already returned.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Every load path arrives here. Keys are handled independently, so an item carrying only
        ''' some keys updates only those properties.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then
                Return
            End If

            ' The scratch variables are shared by all keys and are reset before most lookups, so
            ' each read starts from a known value.
            Dim objValue As Object = Nothing
            Dim propValue As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim valueBoolean As Boolean = False
            Dim valueDate As Date? = Nothing
            Dim valueGuid As Guid = Guid.Empty

            ' The property is assigned only when TryGetValueForPropertyAssignment returns True.
            ' The target is a plain Boolean, so a successful read sets True or False, never
            ' Nothing.
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", valueBoolean)) Then
                Me.PRIMARYISCONSTITUENT = valueBoolean
            End If
            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strValue)) Then
                Me.CONSTITUENTNAME = strValue
            End If
            ' Guid keys are likewise read into a non-nullable Guid, so a successful read always
            ' puts a value, not Nothing, into the nullable property.
            valueGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", valueGuid)) Then
                Me.RECIPROCALCONSTITUENTID = valueGuid
            End If
            valueGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", valueGuid)) Then
                Me.RECIPROCALTYPECODEID = valueGuid
            End If
            valueGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", valueGuid)) Then
                Me.RELATIONSHIPTYPECODEID = valueGuid
            End If
            If (dfi.TryGetValueForPropertyAssignment("STARTDATE", valueDate)) Then
                Me.STARTDATE = valueDate
            End If
            If (dfi.TryGetValueForPropertyAssignment("ENDDATE", valueDate)) Then
                Me.ENDDATE = valueDate
            End If
            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("COMMENTS", strValue)) Then
                Me.COMMENTS = strValue
            End If
            objValue = Nothing
            propValue = Nothing
            ' CONSTITUENTTYPE is read by hand. A missing key, a Nothing field or DBNull leaves the
            ' property unchanged. A String goes through DataListUtility.DataListStringValueToInt,
            ' and any other value is converted with CType to Integer?.
            If (dfi.TryGetValue("CONSTITUENTTYPE", propValue)) Then
                If (propValue Is Nothing) Then
                Else
                    objValue = propValue.Value
                    If (objValue Is Nothing OrElse objValue Is System.DBNull.Value) Then
                    Else
                        If (TypeOf (objValue) Is String) Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                        Else
                            Me.CONSTITUENTTYPE = CType(objValue, Integer?)
                        End If
                    End If
                End If
            End If
            ' The flag is reset before each Boolean lookup, the same as the other scratch
            ' variables.
            valueBoolean = False
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", valueBoolean)) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = valueBoolean
            End If
            objValue = Nothing
            propValue = Nothing
            ' Uses the same pattern for the Decimal match factor, converting strings with
            ' DataListStringValueToDec. For example, a DBNull value here leaves the property at
            ' 100, or at whatever an earlier load or caller set.
            If (dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", propValue)) Then
                If propValue Is Nothing Then
                Else
                    objValue = propValue.Value
                    If (objValue Is Nothing OrElse objValue Is System.DBNull.Value) Then
                    Else
                        If (TypeOf (objValue) Is String) Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objValue, String))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(objValue, Decimal)
                        End If
                    End If
                End If
            End If
            valueBoolean = False
            If (dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", valueBoolean)) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = valueBoolean
            End If
            objValue = Nothing
            propValue = Nothing
            ' Reciprocal-side match factor, handled exactly like the primary one above.
            If (dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", propValue)) Then
                If propValue Is Nothing Then
                Else
                    objValue = propValue.Value
                    If (objValue Is Nothing OrElse objValue Is System.DBNull.Value) Then
                    Else
                        If (TypeOf (objValue) Is String) Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objValue, String))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(objValue, Decimal)
                        End If
                    End If
                End If
            End If
            ' The recognition type code IDs for each side follow the same Guid rule as the earlier
            ' code ID keys.
            valueGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", valueGuid)) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = valueGuid
            End If
            valueGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", valueGuid)) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = valueGuid
            End If
            objValue = Nothing
            propValue = Nothing
            ' RECIPROCALCONSTITUENTTYPE follows the same missing/DBNull/String/cast rules as
            ' CONSTITUENTTYPE.
            If (dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", propValue)) Then
                If (propValue Is Nothing) Then
                Else
                    objValue = propValue.Value
                    If (objValue Is Nothing OrElse objValue Is System.DBNull.Value) Then
                    Else
                        If (TypeOf (objValue) Is String) Then
                            Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                        Else
                            Me.RECIPROCALCONSTITUENTTYPE = CType(objValue, Integer?)
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Writes twelve properties into a new item, using the same key names that SetValues looks
        ''' up.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim objValue As Object = Nothing


            ' Each nullable property is boxed into objValue first. A property that is Nothing
            ' boxes to Nothing, and that is what SetValueIfNotNull receives for unset fields.
            objValue = Me.RECIPROCALCONSTITUENTID
            dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", objValue)

            objValue = Me.RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", objValue)

            objValue = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", objValue)

            objValue = Me.STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", objValue)

            objValue = Me.ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", objValue)

            objValue = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", objValue)

            objValue = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", objValue)

            ' Unlike the nullable fields, a Decimal always boxes to a value. So, for example, 100
            ' is passed here when the factor was never loaded or changed.
            objValue = Me.PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", objValue)

            objValue = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", objValue)

            objValue = Me.RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", objValue)

            objValue = Me.PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", objValue)

            objValue = Me.RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", objValue)

            Return dfi
        End Function

        ''' <summary>
        ''' The public override sends base-class loading through the same SetValues the constructors
        ''' use, so every load path applies the same per-key rules.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
