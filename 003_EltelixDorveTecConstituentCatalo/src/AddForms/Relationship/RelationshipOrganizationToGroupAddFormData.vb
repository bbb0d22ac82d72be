Option Strict Off

Namespace AddForms.Relationship

	''' <summary>
	''' Static entry point for the organization-to-group add form. It only builds load requests and
	''' returns the data class; save values come from RelationshipOrganizationToGroupAddFormData.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class RelationshipOrganizationToGroupAddForm

		''' <summary>
		''' The server uses this ID to pick the form. Both the load calls here and
		''' DataFormInstanceID on the data class read it, so changing it moves loading and saving
		''' together to a different form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("3ed4ea0c-0fad-46d7-9cd5-a8a448970ece") ' Relationship Organization To Group Add Form

		''' <summary>
		''' Private so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		'''   The Data Form ID of the Add Form.
		''' </summary>
		''' <value>The Data Form ID of the Add Form.</value>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		'''   Performs any initial setup for the Add Form and gets the inputs for the Add Form data load operation.
		''' </summary>
		''' <param name="provider"><see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> reference that is used to access the web service reference.</param>
		''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> that represents the Add Form inputs.</returns>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		'''   Loads the Add Form.
		''' </summary>
		''' <param name="provider"><see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> reference that is used to access the web service reference.</param>
		''' <param name="contextRecordId">The identifier of the record that is calling the Add Form. Typically populated in the ContextRecordID property of the current entity instance for the client.</param>
		''' <returns>An instance of the <see cref="RelationshipOrganizationToGroupAddFormData"/>.</returns>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipOrganizationToGroupAddFormData
			' The request is built first so it already carries the form ID before the context
			' record is added.
			Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' The server takes the record the new relationship hangs off from this value.
			req.ContextRecordID = contextRecordId

			' Both LoadData overloads end in the same call, so a request built by hand behaves
			' like one built from a context ID.
			Return LoadData(provider, req)
		End Function

		''' <summary>
		'''   Loads the Add Form.
		''' </summary>
		''' <param name="provider"><see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> reference that is used to access the web service reference.</param>
		''' <param name="request">The inputs for the Add Form data load operation.</param>
		''' <returns>An instance of the <see cref="RelationshipOrganizationToGroupAddFormData"/>.</returns>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToGroupAddFormData
			' The reply is turned into the data class named by the type argument, so the form ID
			' and the result type must belong to the same form.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipOrganizationToGroupAddFormData)(provider, request)
		End Function

	End Class

	''' <summary>
	''' Holds the form's field values between load and save. Every property is a plain field with no
	''' checks, so ranges and required values are left to the server.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class RelationshipOrganizationToGroupAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData

		''' <summary>
		''' Initializes a new instance of the <see cref="RelationshipOrganizationToGroupAddFormData"/> class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="RelationshipOrganizationToGroupAddFormData"/> class.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' Runs the parameterless constructor first, so the False and 100 defaults below are in
			' place before any reply value is applied.
			Me.New()
			' With no reply or no DataFormItem, the instance keeps its defaults and nothing is
			' thrown.
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				SetValues(reply.DataFormItem)
			End If

		End Sub

		''' <summary>
		'''   Creates a new instance of the <see cref="RelationshipOrganizationToGroupAddFormData"/> class using values from the specified <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/>.
		''' </summary>
		''' <param name="dfi">The data form item from which to get values.</param>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.New()
			' A Nothing item is ignored by SetValues, so this constructor then yields a default
			' instance.
			SetValues(dfi)
		End Sub

		''' <summary>
		'''   Creates a new instance of the <see cref="RelationshipOrganizationToGroupAddFormData"/> class from values deserialized from the underlying <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/>.
		''' </summary>
		''' <param name="dataFormItemXml">An XML representation of an instance of the <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/>.</param>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.New()
			' Parsing the XML is handed to the base class.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _CONSTITUENTNAME As String
		''' <summary>
		'''   Gets or sets the value of the CONSTITUENTNAME field.
		''' </summary>
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal Value As String)
				_CONSTITUENTNAME = Value
			End Set
		End Property

		Private _RECIPROCALCONSTITUENTID As Guid?
		''' <summary>
		'''   Gets or sets the value of the RECIPROCALCONSTITUENTID field.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID() As Guid?
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set(ByVal Value As Guid?)
				_RECIPROCALCONSTITUENTID = Value
			End Set
		End Property

		Private _RECIPROCALTYPECODEID As Guid?
		''' <summary>
		'''   Gets or sets the value of the RECIPROCALTYPECODEID field.
		''' </summary>
		Public Property RECIPROCALTYPECODEID() As Guid?
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(ByVal Value As Guid?)
				_RECIPROCALTYPECODEID = Value
			End Set
		End Property

		Private _RELATIONSHIPTYPECODEID As Guid?
		''' <summary>
		'''   Gets or sets the value of the RELATIONSHIPTYPECODEID field.
		''' </summary>
		Public Property RELATIONSHIPTYPECODEID() As Guid?
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(ByVal Value As Guid?)
				_RELATIONSHIPTYPECODEID = Value
			End Set
		End Property

		Private _STARTDATE As DateTime?
		''' <summary>
		'''   Gets or sets the value of the STARTDATE field.
		''' </summary>
		Public Property STARTDATE() As DateTime?
			Get
				Return _STARTDATE
			End Get
			Set(ByVal Value As DateTime?)
				_STARTDATE = Value
			End Set
		End Property

		Private _ENDDATE As DateTime?
		''' <summary>
		'''   Gets or sets the value of the ENDDATE field.
		''' </summary>
		Public Property ENDDATE() As DateTime?
			Get
				Return _ENDDATE
			End Get
			Set(ByVal Value As DateTime?)
				_ENDDATE = Value
			End Set
		End Property

		Private _COMMENTS As String
		''' <summary>
		'''   Gets or sets the value of the COMMENTS field.
		''' </summary>
		Public Property COMMENTS() As String
			Get
				Return _COMMENTS
			End Get
			Set(ByVal Value As String)
				_COMMENTS = Value
			End Set
		End Property

		Private _CONSTITUENTTYPE As Integer?
		''' <summary>
		'''   Gets or sets the value of the CONSTITUENTTYPE field.
		''' </summary>
		Public Property CONSTITUENTTYPE() As Integer?
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set(ByVal Value As Integer?)
				_CONSTITUENTTYPE = Value
			End Set
		End Property

		''' <summary>
		''' Defaults to False rather than Nothing, so a new form has a value here before anything is
		''' loaded.
		''' </summary>
		Private _ISMATCHINGGIFTRELATIONSHIP As Boolean? = False
		''' <summary>
		'''   Gets or sets the value of the ISMATCHINGGIFTRELATIONSHIP field.
		''' </summary>
		Public Property ISMATCHINGGIFTRELATIONSHIP() As Boolean?
			Get
				Return _ISMATCHINGGIFTRELATIONSHIP
			End Get
			Set(ByVal Value As Boolean?)
				_ISMATCHINGGIFTRELATIONSHIP = Value
			End Set
		End Property

		Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
		''' <summary>
		'''   Gets or sets the value of the PRIMARYSOFTCREDITRELATIONSHIPEXISTS field.
		''' </summary>
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Boolean?
			Get
				Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal Value As Boolean?)
				_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Value
			End Set
		End Property

		''' <summary>
		''' Not nullable and defaults to 100, so this factor always holds a number even when the
		''' reply leaves it out.
		''' </summary>
		Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = CType(100, Decimal)
		''' <summary>
		'''   Gets or sets the value of the PRIMARYSOFTCREDITMATCHFACTOR field.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return _PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal Value As Decimal)
				_PRIMARYSOFTCREDITMATCHFACTOR = Value
			End Set
		End Property

		Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
		''' <summary>
		'''   Gets or sets the value of the RECIPROCALSOFTCREDITRELATIONSHIPEXISTS field.
		''' </summary>
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Boolean?
			Get
				Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal Value As Boolean?)
				_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Value
			End Set
		End Property

		''' <summary>
		''' Same rule as the primary factor: a plain Decimal starting at 100, never Nothing.
		''' </summary>
		Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = CType(100, Decimal)
		''' <summary>
		'''   Gets or sets the value of the RECIPROCALSOFTCREDITMATCHFACTOR field.
		''' </summary>
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return _RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal Value As Decimal)
				_RECIPROCALSOFTCREDITMATCHFACTOR = Value
			End Set
		End Property

		Private _PRIMARYRECOGNITIONTYPECODEID As Guid?
		''' <summary>
		'''   Gets or sets the value of the PRIMARYRECOGNITIONTYPECODEID field.
		''' </summary>
		Public Property PRIMARYRECOGNITIONTYPECODEID() As Guid?
			Get
				Return _PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set(ByVal Value As Guid?)
				_PRIMARYRECOGNITIONTYPECODEID = Value
			End Set
		End Property

		Private _RECIPROCALRECOGNITIONTYPECODEID As Guid?
		''' <summary>
		'''   Gets or sets the value of the RECIPROCALRECOGNITIONTYPECODEID field.
		''' </summary>
		Public Property RECIPROCALRECOGNITIONTYPECODEID() As Guid?
			Get
				Return _RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set(ByVal Value As Guid?)
				_RECIPROCALRECOGNITIONTYPECODEID = Value
			End Set
		End Property

		Private _PRIMARYISCONSTITUENT As Boolean?
		''' <summary>
		'''   Gets or sets the value of the PRIMARYISCONSTITUENT field.
		''' </summary>
		Public Property PRIMARYISCONSTITUENT() As Boolean?
			Get
				Return _PRIMARYISCONSTITUENT
			End Get
			Set(ByVal Value As Boolean?)
				_PRIMARYISCONSTITUENT = Value
			End Set
		End Property

		Private _RECIPROCALCONSTITUENTTYPE As Integer?
		''' <summary>
		'''   Gets or sets the value of the RECIPROCALCONSTITUENTTYPE field.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTTYPE() As Integer?
			Get
				Return _RECIPROCALCONSTITUENTTYPE
			End Get
			Set(ByVal Value As Integer?)
				_RECIPROCALCONSTITUENTTYPE = Value
			End Set
		End Property

		''' <summary>
		'''   Gets the form's unique identifier.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Returns the same ID the loader class uses, so a save goes to the form the data
				' came from.
				Return RelationshipOrganizationToGroupAddForm.SpecId
			End Get
		End Property

		''' <summary>
		'''   Gets the current values in the form and returns them in a form ready to be used with web service calls.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies reply values onto this instance. A field that is missing, or not accepted by the
		''' helper, leaves its property unchanged, so values set before the call survive.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			' A Nothing item leaves every property as it was.
			If dfi Is Nothing Then Return

			Dim obj As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim val As String = Nothing


			' "CONSTITUENTNAME"
            Dim val_CONSTITUENTNAME As String = Nothing
			val_CONSTITUENTNAME = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", val_CONSTITUENTNAME) Then
				Me.CONSTITUENTNAME = val_CONSTITUENTNAME
			End If

			' "RECIPROCALCONSTITUENTID"
            Dim val_RECIPROCALCONSTITUENTID As Guid = Guid.Empty
			val_RECIPROCALCONSTITUENTID = Guid.Empty
			' The local is a plain Guid, so when the call succeeds the property always gets a
			' value and never Nothing through this path.
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", val_RECIPROCALCONSTITUENTID) Then
				Me.RECIPROCALCONSTITUENTID = val_RECIPROCALCONSTITUENTID
			End If

			' "RECIPROCALTYPECODEID"
            Dim val_RECIPROCALTYPECODEID As Guid = Guid.Empty
			val_RECIPROCALTYPECODEID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", val_RECIPROCALTYPECODEID) Then
				Me.RECIPROCALTYPECODEID = val_RECIPROCALTYPECODEID
			End If

			' "RELATIONSHIPTYPECODEID"
            Dim val_RELATIONSHIPTYPECODEID As Guid = Guid.Empty
			val_RELATIONSHIPTYPECODEID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", val_RELATIONSHIPTYPECODEID) Then
				Me.RELATIONSHIPTYPECODEID = val_RELATIONSHIPTYPECODEID
			End If

			' "STARTDATE"
            Dim val_STARTDATE As DateTime? = Nothing
			' Unlike the Guid locals, this local is nullable, so the date can come through with no
			' value.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", val_STARTDATE) Then
				Me.STARTDATE = val_STARTDATE
			End If

			' "ENDDATE"
            Dim val_ENDDATE As DateTime? = Nothing
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", val_ENDDATE) Then
				Me.ENDDATE = val_ENDDATE
			End If

			' "COMMENTS"
            Dim val_COMMENTS As String = Nothing
			val_COMMENTS = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", val_COMMENTS) Then
				Me.COMMENTS = val_COMMENTS
			End If

			' "CONSTITUENTTYPE"
            Dim obj_CONSTITUENTTYPE As Object = Nothing
			Dim dffv_CONSTITUENTTYPE As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			obj_CONSTITUENTTYPE = Nothing
			dffv_CONSTITUENTTYPE = Nothing
			' Read as a raw field value rather than through the typed helper, because the value
			' may arrive either as text or as a number.
			If dfi.TryGetValue("CONSTITUENTTYPE", dffv_CONSTITUENTTYPE) Then
				If dffv_CONSTITUENTTYPE IsNot Nothing Then
					obj_CONSTITUENTTYPE = dffv_CONSTITUENTTYPE.Value
					' A Nothing or DBNull value leaves the property unchanged instead of clearing
					' it.
					If (obj_CONSTITUENTTYPE IsNot Nothing) AndAlso (obj_CONSTITUENTTYPE IsNot DBNull.Value) Then
						' Text values go through the data-list parser; any other value is
						' converted directly.
						If TypeOf obj_CONSTITUENTTYPE Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(obj_CONSTITUENTTYPE)
						Else
							Me.CONSTITUENTTYPE = CType(obj_CONSTITUENTTYPE, Integer?)
						End If
					End If
				End If
			End If

			' "ISMATCHINGGIFTRELATIONSHIP"
            Dim val_ISMATCHINGGIFTRELATIONSHIP As Boolean = Nothing
			val_ISMATCHINGGIFTRELATIONSHIP = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", val_ISMATCHINGGIFTRELATIONSHIP) Then
				Me.ISMATCHINGGIFTRELATIONSHIP = val_ISMATCHINGGIFTRELATIONSHIP
			End If

			' "PRIMARYSOFTCREDITRELATIONSHIPEXISTS"
            Dim val_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean = Nothing
			val_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", val_PRIMARYSOFTCREDITRELATIONSHIPEXISTS) Then
				Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = val_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End If

			' "PRIMARYSOFTCREDITMATCHFACTOR"
            Dim obj_PRIMARYSOFTCREDITMATCHFACTOR As Object = Nothing
			Dim dffv_PRIMARYSOFTCREDITMATCHFACTOR As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			obj_PRIMARYSOFTCREDITMATCHFACTOR = Nothing
			dffv_PRIMARYSOFTCREDITMATCHFACTOR = Nothing
			' Raw read for the same reason as CONSTITUENTTYPE; the value may be text or a number.
			If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffv_PRIMARYSOFTCREDITMATCHFACTOR) Then
				If dffv_PRIMARYSOFTCREDITMATCHFACTOR IsNot Nothing Then
					obj_PRIMARYSOFTCREDITMATCHFACTOR = dffv_PRIMARYSOFTCREDITMATCHFACTOR.Value
					' A missing or DBNull factor keeps the current value, which is 100 on a fresh
					' instance.
					If (obj_PRIMARYSOFTCREDITMATCHFACTOR IsNot Nothing) AndAlso (obj_PRIMARYSOFTCREDITMATCHFACTOR IsNot DBNull.Value) Then
						If TypeOf obj_PRIMARYSOFTCREDITMATCHFACTOR Is String Then
							Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(obj_PRIMARYSOFTCREDITMATCHFACTOR)
						Else
							Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(obj_PRIMARYSOFTCREDITMATCHFACTOR, Decimal)
						End If
					End If
				End If
			End If

			' "RECIPROCALSOFTCREDITRELATIONSHIPEXISTS"
            Dim val_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean = Nothing
			val_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", val_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS) Then
				Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = val_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End If

			' "RECIPROCALSOFTCREDITMATCHFACTOR"
            Dim obj_RECIPROCALSOFTCREDITMATCHFACTOR As Object = Nothing
			Dim dffv_RECIPROCALSOFTCREDITMATCHFACTOR As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			obj_RECIPROCALSOFTCREDITMATCHFACTOR = Nothing
			dffv_RECIPROCALSOFTCREDITMATCHFACTOR = Nothing
			' Handled the same way as the primary factor.
			If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffv_RECIPROCALSOFTCREDITMATCHFACTOR) Then
				If dffv_RECIPROCALSOFTCREDITMATCHFACTOR IsNot Nothing Then
					obj_RECIPROCALSOFTCREDITMATCHFACTOR = dffv_RECIPROCALSOFTCREDITMATCHFACTOR.Value
					If (obj_RECIPROCALSOFTCREDITMATCHFACTOR IsNot Nothing) AndAlso (obj_RECIPROCALSOFTCREDITMATCHFACTOR IsNot DBNull.Value) Then
						If TypeOf obj_RECIPROCALSOFTCREDITMATCHFACTOR Is String Then
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(obj_RECIPROCALSOFTCREDITMATCHFACTOR)
						Else
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(obj_RECIPROCALSOFTCREDITMATCHFACTOR, Decimal)
						End If
					End If
				End If
			End If

			' "PRIMARYRECOGNITIONTYPECODEID"
            Dim val_PRIMARYRECOGNITIONTYPECODEID As Guid = Guid.Empty
			val_PRIMARYRECOGNITIONTYPECODEID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", val_PRIMARYRECOGNITIONTYPECODEID) Then
				Me.PRIMARYRECOGNITIONTYPECODEID = val_PRIMARYRECOGNITIONTYPECODEID
			End If

			' "RECIPROCALRECOGNITIONTYPECODEID"
            Dim val_RECIPROCALRECOGNITIONTYPECODEID As Guid = Guid.Empty
			val_RECIPROCALRECOGNITIONTYPECODEID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", val_RECIPROCALRECOGNITIONTYPECODEID) Then
				Me.RECIPROCALRECOGNITIONTYPECODEID = val_RECIPROCALRECOGNITIONTYPECODEID
			End If

			' "PRIMARYISCONSTITUENT"
            Dim val_PRIMARYISCONSTITUENT As Boolean = Nothing
			' Nothing here is False, so a successful read never leaves this property empty.
			val_PRIMARYISCONSTITUENT = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", val_PRIMARYISCONSTITUENT) Then
				Me.PRIMARYISCONSTITUENT = val_PRIMARYISCONSTITUENT
			End If

			' "RECIPROCALCONSTITUENTTYPE"
            Dim obj_RECIPROCALCONSTITUENTTYPE As Object = Nothing
			Dim dffv_RECIPROCALCONSTITUENTTYPE As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			obj_RECIPROCALCONSTITUENTTYPE = Nothing
			dffv_RECIPROCALCONSTITUENTTYPE = Nothing
			' Handled the same way as CONSTITUENTTYPE.
			If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv_RECIPROCALCONSTITUENTTYPE) Then
				If dffv_RECIPROCALCONSTITUENTTYPE IsNot Nothing Then
					obj_RECIPROCALCONSTITUENTTYPE = dffv_RECIPROCALCONSTITUENTTYPE.Value
					If (obj_RECIPROCALCONSTITUENTTYPE IsNot Nothing) AndAlso (obj_RECIPROCALCONSTITUENTTYPE IsNot DBNull.Value) Then
						If TypeOf obj_RECIPROCALCONSTITUENTTYPE Is String Then
							Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(obj_RECIPROCALCONSTITUENTTYPE)
						Else
							Me.RECIPROCALCONSTITUENTTYPE = CType(obj_RECIPROCALCONSTITUENTTYPE, Integer?)
						End If
					End If
				End If
			End If

		End Sub


		''' <summary>
		''' Builds the item sent on save. CONSTITUENTNAME, CONSTITUENTTYPE, PRIMARYISCONSTITUENT and
		''' RECIPROCALCONSTITUENTTYPE are loaded but never written here, so changing them does not
		''' reach the save.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

			Dim o As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim obj As Object = Nothing

			' "RECIPROCALCONSTITUENTID"
			obj = Me.RECIPROCALCONSTITUENTID
			' Boxing a nullable with no value gives Nothing, so obj is Nothing for an unset Guid.
			' Every nullable field below behaves the same way.
			o.SetValueIfNotNull("RECIPROCALCONSTITUENTID", obj)

			' "RECIPROCALTYPECODEID"
			obj = Me.RECIPROCALTYPECODEID
			o.SetValueIfNotNull("RECIPROCALTYPECODEID", obj)

			' "RELATIONSHIPTYPECODEID"
			obj = Me.RELATIONSHIPTYPECODEID
			o.SetValueIfNotNull("RELATIONSHIPTYPECODEID", obj)

			' "STARTDATE"
			obj = Me.STARTDATE
			o.SetValueIfNotNull("STARTDATE", obj)

			' "ENDDATE"
			obj = Me.ENDDATE
			o.SetValueIfNotNull("ENDDATE", obj)

			' "COMMENTS"
			obj = Me.COMMENTS
			o.SetValueIfNotNull("COMMENTS", obj)

			' "ISMATCHINGGIFTRELATIONSHIP"
			obj = Me.ISMATCHINGGIFTRELATIONSHIP
			o.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", obj)

			' "PRIMARYSOFTCREDITRELATIONSHIPEXISTS"
			obj = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			o.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)

			' "PRIMARYSOFTCREDITMATCHFACTOR"
			obj = Me.PRIMARYSOFTCREDITMATCHFACTOR
			' A Decimal always boxes to an object, so obj is never Nothing here. With no other
			' change the value is 100.
			o.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)

			' "RECIPROCALSOFTCREDITRELATIONSHIPEXISTS"
			obj = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			o.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)

			' "RECIPROCALSOFTCREDITMATCHFACTOR"
			obj = Me.RECIPROCALSOFTCREDITMATCHFACTOR
			' As with the primary factor, obj always holds a number.
			o.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)

			' "PRIMARYRECOGNITIONTYPECODEID"
			obj = Me.PRIMARYRECOGNITIONTYPECODEID
			o.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", obj)

			' "RECIPROCALRECOGNITIONTYPECODEID"
			obj = Me.RECIPROCALRECOGNITIONTYPECODEID
			o.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", obj)

			Return o
		End Function

		''' <summary>
		'''   Sets the data in this form from the corresponding <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/>.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' The base-class hook goes through the same path as the constructors, so null handling
			' and skipped fields stay the same.
			Me.SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
