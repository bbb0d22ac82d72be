' Carries the field values of a group-to-individual relationship edit form between the Web API and
' client code, and gives shared entry points for loading a group-to-organization relationship edit
' form. A data object is filled by one of its constructors, which pass a load reply, a
' DataFormItem or item XML into SetValues; SetValues copies each named field it finds into a typed
' property. ToDataFormItem goes the other way, building a fresh DataFormItem from eleven of the
' seventeen properties for saving. The loader class builds a load request from its shared SpecId,
' sets the record ID, and hands the request to DataFormServices.GetFormData.
Namespace EditForms.Relationship

    ''' <summary>
    ''' Holds the data of a group-to-individual relationship edit form instance.
    ''' </summary>
    ''' <remarks>
    ''' A form is the user interface presented to users when they interact with a record.
    ''' Forms are defined by form specifications, which have a unique ID and a version
    ''' represented by a timestamp. Form specifications include data about layout and
    ''' references to other components that provide behavior.
    ''' </remarks>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipGroupToIndividualEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Each backing field stays Nothing (or 0 for the Decimal ones) until SetValues finds its
        ''' name in an item or a caller sets the property; the constructors set no defaults of their
        ''' own.
        ''' </summary>
        Private _CONSTITUENTNAME As String

        Private _RECIPROCALCONSTITUENTNAME As String

        Private _RELATIONSHIPCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)

        Private _RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)

        Private _RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)

        Private _RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)

        Private _STARTDATE As Global.System.Nullable(Of Date)

        Private _ENDDATE As Global.System.Nullable(Of Date)

        Private _COMMENTS As String

        Private _CONSTITUENTTYPE As Global.System.Nullable(Of Integer)

        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean)

        ''' <summary>
        ''' Unlike most fields this is a plain Decimal, so "not loaded" and "loaded as zero" both
        ''' read as 0 and cannot be told apart; the same holds for the reciprocal match factor.
        ''' </summary>
        Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal

        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean)

        Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal

        Private _PRIMARYRECOGNITIONTYPECODEID As Global.System.Nullable(Of Global.System.Guid)

        Private _RECIPROCALRECOGNITIONTYPECODEID As Global.System.Nullable(Of Global.System.Guid)

        Private _PRIMARYISCONSTITUENT As Global.System.Nullable(Of Boolean)

        ''' <summary>
        ''' Passes Nothing as the record ID; the CType to String picks the base constructor's String
        ''' overload, since a bare Nothing would not say which overload to bind.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Takes the record ID from the request, so request must not be Nothing, while a missing
        ''' reply or a reply without a DataFormItem leaves every property unset rather than failing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            ' Short-circuits with AndAlso so reply.DataFormItem is read only after reply itself is
            ' checked.
            If ((Not (reply) Is Nothing) _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Calls the base parameterless constructor implicitly, so no record ID is set; a Nothing
        ''' item yields an empty object.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If ((Not (dfi) Is Nothing)) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Hands the raw XML to the base class's String overload of SetValuesFromDataFormItem; this
        ''' class overrides only the DataFormItem overload, further down.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property CONSTITUENTNAME() As String
            Get
                Return Me._CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                Me._CONSTITUENTNAME = value
            End Set
        End Property

        Public Property RECIPROCALCONSTITUENTNAME() As String
            Get
                Return Me._RECIPROCALCONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                Me._RECIPROCALCONSTITUENTNAME = value
            End Set
        End Property

        Public Property RELATIONSHIPCONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RELATIONSHIPCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RELATIONSHIPCONSTITUENTID = value
            End Set
        End Property

        Public Property RECIPROCALCONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RECIPROCALCONSTITUENTID = value
            End Set
        End Property

        Public Property RECIPROCALTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RECIPROCALTYPECODEID = value
            End Set
        End Property

        Public Property RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property STARTDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._ENDDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                Me._ENDDATE = value
            End Set
        End Property

        Public Property COMMENTS() As String
            Get
                Return Me._COMMENTS
            End Get
            Set(ByVal value As String)
                Me._COMMENTS = value
            End Set
        End Property

        Public Property CONSTITUENTTYPE() As Global.System.Nullable(Of Integer)
            Get
                Return Me._CONSTITUENTTYPE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._CONSTITUENTTYPE = value
            End Set
        End Property

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return Me._PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                Me._PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property PRIMARYRECOGNITIONTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property RECIPROCALRECOGNITIONTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYISCONSTITUENT() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYISCONSTITUENT
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._PRIMARYISCONSTITUENT = value
            End Set
        End Property

        ''' <summary>
        ''' Reports the SpecId of RelationshipGroupToIndividualEditForm, so the base class can tie
        ''' this data to that form specification.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
            Get
                Return RelationshipGroupToIndividualEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Builds a new DataFormItem on every call, so changes made to a returned item do not flow
        ''' back into this object.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Copies field values found in dfi into the properties; a field that is absent, or that
        ''' the Try call rejects, leaves its property as it was, so calling this on a partly filled
        ''' object merges instead of clearing. dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim temp As Object = Nothing
            Dim tempfieldvalue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempDateTime As Global.System.Nullable(Of Date)
            Dim tempGuid As Global.System.Guid
            Dim tempBoolean As Boolean
            Dim tempstring As String = Nothing

            ' Each temporary is reset before its lookup so a value from the previous field can
            ' never be assigned to this one.
            tempstring = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tempstring) Then
                Me.CONSTITUENTNAME = tempstring
            End If

            tempstring = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", tempstring) Then
                Me.RECIPROCALCONSTITUENTNAME = tempstring
            End If

            ' The temporary is a non-nullable Guid, so a successful lookup always gives the
            ' property a value, even when that value is Guid.Empty.
            tempGuid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", tempGuid) Then
                Me.RELATIONSHIPCONSTITUENTID = tempGuid
            End If

            tempGuid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tempGuid) Then
                Me.RECIPROCALCONSTITUENTID = tempGuid
            End If

            tempGuid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", tempGuid) Then
                Me.RECIPROCALTYPECODEID = tempGuid
            End If

            tempGuid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", tempGuid) Then
                Me.RELATIONSHIPTYPECODEID = tempGuid
            End If

            ' Dates use a nullable temporary, so a successful lookup can still leave STARTDATE or
            ' ENDDATE without a value.
            tempDateTime = Nothing
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", tempDateTime) Then
                Me.STARTDATE = tempDateTime
            End If

            tempDateTime = Nothing
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", tempDateTime) Then
                Me.ENDDATE = tempDateTime
            End If

            tempstring = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", tempstring) Then
                Me.COMMENTS = tempstring
            End If

            ' CONSTITUENTTYPE is read by hand instead of through TryGetValueForPropertyAssignment,
            ' so a Nothing or DBNull value, or a missing field, leaves the property unchanged.
            temp = Nothing
            tempfieldvalue = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", tempfieldvalue) Then
                If ((Not (tempfieldvalue) Is Nothing) _
                            AndAlso (Not (tempfieldvalue.Value) Is Nothing)) Then
                    temp = tempfieldvalue.Value
                    If ((Not (temp) Is Nothing) _
                                AndAlso (Not (temp Is Global.System.DBNull.Value))) Then
                        ' A string value goes through DataListUtility.DataListStringValueToInt;
                        ' any other value is converted straight to a nullable Integer by CType.
                        If (TypeOf (temp) Is String) Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(temp, String))
                        Else
                            Me.CONSTITUENTTYPE = CType(temp, Global.System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            ' Booleans go through a non-nullable temporary, so a successful lookup sets True or
            ' False and never leaves the nullable property empty.
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempBoolean) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = tempBoolean
            End If

            ' The match factors follow the same hand-written path as CONSTITUENTTYPE: a missing,
            ' Nothing or DBNull value keeps the current Decimal, which is 0 on a new object.
            temp = Nothing
            tempfieldvalue = Nothing
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", tempfieldvalue) Then
                If ((Not (tempfieldvalue) Is Nothing) _
                            AndAlso (Not (tempfieldvalue.Value) Is Nothing)) Then
                    temp = tempfieldvalue.Value
                    If ((Not (temp) Is Nothing) _
                                AndAlso (Not (temp Is Global.System.DBNull.Value))) Then
                        ' String values are parsed by DataListUtility.DataListStringValueToDec,
                        ' and other values are converted with CType to Decimal.
                        If (TypeOf (temp) Is String) Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(temp, String))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(temp, Decimal)
                        End If
                    End If
                End If
            End If

            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempBoolean) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = tempBoolean
            End If

            temp = Nothing
            tempfieldvalue = Nothing
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", tempfieldvalue) Then
                If ((Not (tempfieldvalue) Is Nothing) _
                            AndAlso (Not (tempfieldvalue.Value) Is Nothing)) Then
                    temp = tempfieldvalue.Value
                    If ((Not (temp) Is Nothing) _
                                AndAlso (Not (temp Is Global.System.DBNull.Value))) Then
                        If (TypeOf (temp) Is String) Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(temp, String))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(temp, Decimal)
                        End If
                    End If
                End If
            End If

            tempGuid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", tempGuid) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = tempGuid
            End If

            tempGuid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", tempGuid) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = tempGuid
            End If

            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", tempBoolean) Then
                Me.PRIMARYISCONSTITUENT = tempBoolean
            End If
        End Sub

        ''' <summary>
        ''' Writes eleven properties; CONSTITUENTNAME, RECIPROCALCONSTITUENTNAME,
        ''' RELATIONSHIPCONSTITUENTID, RECIPROCALCONSTITUENTID, CONSTITUENTTYPE and
        ''' PRIMARYISCONSTITUENT are loaded by SetValues but never written back, so changing them
        ''' here has no effect on what is saved.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim DataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            ' Boxing a nullable with no value into Object gives Nothing, so each unset nullable
            ' property reaches SetValueIfNotNull as Nothing, for example an ENDDATE that was never
            ' loaded.
            Dim temp As Object = Nothing
            temp = Me.RECIPROCALTYPECODEID
            DataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", temp)

            temp = Me.RELATIONSHIPTYPECODEID
            DataFormItem.SetValueIfNotNull("RELATIONSHIPTYPECODEID", temp)

            temp = Me.STARTDATE
            DataFormItem.SetValueIfNotNull("STARTDATE", temp)

            temp = Me.ENDDATE
            DataFormItem.SetValueIfNotNull("ENDDATE", temp)

            temp = Me.COMMENTS
            DataFormItem.SetValueIfNotNull("COMMENTS", temp)

            temp = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            DataFormItem.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", temp)

            ' A boxed Decimal is never Nothing, so both match factors are always passed as values,
            ' and a factor of 0 is sent as 0 whether or not it was ever loaded.
            temp = Me.PRIMARYSOFTCREDITMATCHFACTOR
            DataFormItem.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", temp)

            temp = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            DataFormItem.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", temp)

            temp = Me.RECIPROCALSOFTCREDITMATCHFACTOR
            DataFormItem.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", temp)

            temp = Me.PRIMARYRECOGNITIONTYPECODEID
            DataFormItem.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", temp)

            temp = Me.RECIPROCALRECOGNITIONTYPECODEID
            DataFormItem.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", temp)

            Return DataFormItem
        End Function

        ''' <summary>
        ''' Routes item-based loading from the base class into SetValues, so every path that fills
        ''' this object from a DataFormItem uses the same field mapping.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class

    ''' <summary>
    ''' Provides a means to load record instances of the group-to-organization relationship edit form.
    ''' </summary>
    ''' <remarks>
    ''' A form is the user interface presented to users when they interact with a record.
    ''' Forms are defined by form specifications, which have a unique ID and a version
    ''' represented by a timestamp. Form specifications include data about layout and
    ''' references to other components that provide behavior.
    ''' </remarks>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipGroupToOrganizationEditForm

        ''' <summary>
        ''' The unique identifier of this form.
        ''' </summary>
        ''' <value>A System.Guid containing the form specification ID.</value>
        ''' <remarks>Use this property to specify the form when retrieving or submitting data.</remarks>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                ' Returns the shared field that CreateLoadRequest passes on, so this property and
                ' every load request name the same form.
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Shared and ReadOnly, so it can only be assigned in a shared constructor; nothing shown
        ''' assigns it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Private so the class cannot be created from outside; every member is Shared and is
        ''' called on the type itself.
        ''' </summary>
        Private Sub New()
            'Make initialization explicit; avoid accidental instantiation of this class.
        End Sub

        ''' <summary>
        ''' Creates a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> for the form and record instance.
        ''' </summary>
        ''' <remarks>Use this function as the starting point for a Web API data form load request from client code.</remarks>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Builds the request for this form only; the caller, or LoadData, must still set
            ' RecordID before sending it.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads the data for this form instance.
        ''' </summary>
        ''' <returns>Data for a form instance.</returns>
        ''' <remarks>
        ''' This public function provides a quick way to retrieve form data without having 
        ''' to manually construct the data form load request. If you have already built a
        ''' data form load request, you can use the <see cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/>
        ''' function instead.
        ''' </remarks>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData
            ' Sets RecordID on a newly built request and then calls the request-based overload, so
            ' both overloads end in the same GetFormData call.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads the data for this form instance, using the specified request.
        ''' </summary>
        ''' <returns>Data for a form instance.</returns>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData
            ' The type argument tells GetFormData which data class to build from the reply, so the
            ' result comes back already typed as group-to-organization form data.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData)(provider, request)
        End Function
    End Class

End Namespace
