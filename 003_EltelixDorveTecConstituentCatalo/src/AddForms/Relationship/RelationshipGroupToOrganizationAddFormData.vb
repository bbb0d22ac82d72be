' Holds the values of a relationship add form and converts them to and from the keyed DataFormItem
' that the web service exchanges. Values come in through the constructors or
' SetValuesFromDataFormItem and reach SetValues, which copies each key it finds into a typed
' property and leaves the other properties as they were. Values go out through ToDataFormItem,
' which builds a new item from a subset of the properties for saving. A second class has shared
' helpers that build a load request for its form spec and fetch the typed data for a context
' record through DataFormServices.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace AddForms.Relationship
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToOrganizationAddFormData
		Inherits AddFormData
		''' <summary>
		''' CONSTITUENTNAME, CONSTITUENTTYPE, PRIMARYISCONSTITUENT and RECIPROCALCONSTITUENTTYPE are
		''' filled by SetValues but are not put into the item built for saving.
		''' </summary>
		Private _CONSTITUENTNAME As String
		Private _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
		Private _RECIPROCALTYPECODEID As Nullable(Of Guid)
		Private _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
		Private _STARTDATE As Nullable(Of DateTime)
		Private _ENDDATE As Nullable(Of DateTime)
		Private _COMMENTS As String
		Private _CONSTITUENTTYPE As Nullable(Of Integer)
		''' <summary>
		''' This flag and the two soft-credit-exists flags start as False rather than Nothing, so a
		''' new instance saves False for them even if they are never set.
		''' </summary>
		Private _ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean) = False
		Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
		''' <summary>
		''' Match factors are plain Decimal with a default of 100, so they can never be empty. A
		''' load that finds no usable value leaves 100, or the earlier value, in place.
		''' </summary>
		Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
		Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
		Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
		Private _PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
		Private _RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
		Private _PRIMARYISCONSTITUENT As Nullable(Of Boolean)
		Private _RECIPROCALCONSTITUENTTYPE As Nullable(Of Integer)
		
		''' <summary>
		''' Leaves every field at its declared default, ready for values to be set before
		''' ToDataFormItem.
		''' </summary>
		Public Sub New()
			
		End Sub
		
		''' <summary>
		''' The request argument is not read. A missing reply or reply item leaves the defaults
		''' untouched instead of throwing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' SetValues returns at once on Nothing, so a Nothing argument gives the same state as the
		''' parameterless constructor.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Hands the raw item XML to the base class's string overload of SetValuesFromDataFormItem
		''' instead of calling SetValues directly.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property CONSTITUENTNAME() As String
			Get
				Return Me._CONSTITUENTNAME
			End Get
			Set
				Me._CONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTID() As Nullable(Of Guid)
			Get
				Return Me._RECIPROCALCONSTITUENTID
			End Get
			Set
				Me._RECIPROCALCONSTITUENTID = value
			End Set
		End Property
		
		Public Property RECIPROCALTYPECODEID() As Nullable(Of Guid)
			Get
				Return Me._RECIPROCALTYPECODEID
			End Get
			Set
				Me._RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
			Get
				Return Me._RELATIONSHIPTYPECODEID
			End Get
			Set
				Me._RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Public Property STARTDATE() As Nullable(Of DateTime)
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = value
			End Set
		End Property
		
		Public Property ENDDATE() As Nullable(Of DateTime)
			Get
				Return Me._ENDDATE
			End Get
			Set
				Me._ENDDATE = value
			End Set
		End Property
		
		Public Property COMMENTS() As String
			Get
				Return Me._COMMENTS
			End Get
			Set
				Me._COMMENTS = value
			End Set
		End Property
		
		Public Property CONSTITUENTTYPE() As Nullable(Of Integer)
			Get
				Return Me._CONSTITUENTTYPE
			End Get
			Set
				Me._CONSTITUENTTYPE = value
			End Set
		End Property
		
		Public Property ISMATCHINGGIFTRELATIONSHIP() As Nullable(Of Boolean)
			Get
				Return Me._ISMATCHINGGIFTRELATIONSHIP
			End Get
			Set
				Me._ISMATCHINGGIFTRELATIONSHIP = value
			End Set
		End Property
		
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
			Get
				Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return Me._PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set
				Me._PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
			Get
				Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set
				Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		Public Property PRIMARYRECOGNITIONTYPECODEID() As Nullable(Of Guid)
			Get
				Return Me._PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set
				Me._PRIMARYRECOGNITIONTYPECODEID = value
			End Set
		End Property
		
		Public Property RECIPROCALRECOGNITIONTYPECODEID() As Nullable(Of Guid)
			Get
				Return Me._RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set
				Me._RECIPROCALRECOGNITIONTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYISCONSTITUENT() As Nullable(Of Boolean)
			Get
				Return Me._PRIMARYISCONSTITUENT
			End Get
			Set
				Me._PRIMARYISCONSTITUENT = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTTYPE() As Nullable(Of Integer)
			Get
				Return Me._RECIPROCALCONSTITUENTTYPE
			End Get
			Set
				Me._RECIPROCALCONSTITUENTTYPE = value
			End Set
		End Property
		
		''' <summary>
		''' The form spec id is read from RelationshipGroupToOrganizationAddForm.SpecId on each call
		''' rather than stored in this instance.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return RelationshipGroupToOrganizationAddForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Builds a fresh item on every call, so changing properties afterwards does not alter an
		''' item already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Each key is handled on its own. A property is overwritten only when its key is present
		''' and the read reports success, so missing keys keep whatever the instance already held,
		''' for example the default 100 match factors.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			If dfi Is Nothing Then
				Return
			End If
			Dim constituenttypeObj As Object = Nothing
			Dim tempReturnOut As DataFormFieldValue = Nothing
			Dim tempdateparse As Nullable(Of DateTime) = Nothing
			Dim tempguid As Guid
			
			Dim strproperty As String = Nothing
			
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strproperty)) Then
					Me.CONSTITUENTNAME = strproperty
			End If
			
			' The Guid holder is reset to Guid.Empty before each read, so each read starts from
			' the same blank holder and not from the previous key's Guid.
			tempguid = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tempguid)) Then
					Me.RECIPROCALCONSTITUENTID = tempguid
			End If
			
			tempguid = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", tempguid)) Then
					Me.RECIPROCALTYPECODEID = tempguid
			End If
			
			tempguid = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", tempguid)) Then
					Me.RELATIONSHIPTYPECODEID = tempguid
			End If
			
			' STARTDATE and ENDDATE share one Nullable(Of DateTime) holder. A date is stored only
			' when its read reports success.
			If (dfi.TryGetValueForPropertyAssignment("STARTDATE", tempdateparse)) Then
					Me.STARTDATE = tempdateparse
			End If
			
			If (dfi.TryGetValueForPropertyAssignment("ENDDATE", tempdateparse)) Then
					Me.ENDDATE = tempdateparse
			End If
			
			' Cleared so the COMMENTS read does not start from the CONSTITUENTNAME text still held
			' in the shared string holder.
			strproperty = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COMMENTS", strproperty)) Then
					Me.COMMENTS = strproperty
			End If

			constituenttypeObj = Nothing
			tempReturnOut = Nothing
			' CONSTITUENTTYPE is read as a raw field value so that both a string and a typed
			' number can be handled. An absent key, a Nothing field or a DBNull value leaves the
			' property unchanged.
			If (dfi.TryGetValue("CONSTITUENTTYPE", tempReturnOut)) Then
				'Try to set the value if it is not null
				If (tempReturnOut IsNot Nothing) Then
					constituenttypeObj = tempReturnOut.Value
					'Only set the value if it's not null
					If (constituenttypeObj IsNot Nothing AndAlso constituenttypeObj IsNot DBNull.Value) Then
						'If the value is a string, try to convert it to the correct type.
						If (TypeOf (constituenttypeObj) Is String) Then
							' A string form is converted by
							' DataListUtility.DataListStringValueToInt instead of being cast.
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(constituenttypeObj))
						Else
							' Any other object is cast, so a boxed Integer 3 becomes 3. A value
							' with no conversion to Integer makes the cast throw.
							Me.CONSTITUENTTYPE = CType(constituenttypeObj, Nullable(Of Integer))
						End If
					End If
				End If
			End If

			
			' Each Boolean read starts from False. A successful read stores the value found, and a
			' failed one keeps the field's current value, which is False on a new instance.
			Dim tempBool As Boolean = False
			If (dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", tempBool)) Then
					Me.ISMATCHINGGIFTRELATIONSHIP = tempBool
			End If
			tempBool = False
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempBool)) Then
					Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = tempBool
			End If

			constituenttypeObj = Nothing
			tempReturnOut = Nothing
			' Same raw-value pattern as CONSTITUENTTYPE, but into a Decimal. A string goes through
			' DataListStringValueToDec and other values are cast, so a boxed 50D stores 50. An
			' absent, Nothing or DBNull value leaves the current factor, which is 100 by default.
			If (dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", tempReturnOut)) Then
				'Try to set the value if it is not null
				If (tempReturnOut IsNot Nothing) Then
					constituenttypeObj = tempReturnOut.Value
					'Only set the value if it's not null
					If (constituenttypeObj IsNot Nothing AndAlso constituenttypeObj IsNot DBNull.Value) Then
						'If the value is a string, try to convert it to the correct type.
						If (TypeOf (constituenttypeObj) Is String) Then
							Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(constituenttypeObj))
						Else
							Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(constituenttypeObj, Decimal)
						End If
					End If
				End If
			End If

			tempBool = False
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempBool)) Then
					Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = tempBool
			End If

			constituenttypeObj = Nothing
			tempReturnOut = Nothing
			' The reciprocal factor follows the same rules as the primary one and is kept
			' separately, so the two can differ, for example 100 for the primary side and 50 for
			' the reciprocal side.
			If (dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", tempReturnOut)) Then
				'Try to set the value if it is not null
				If (tempReturnOut IsNot Nothing) Then
					constituenttypeObj = tempReturnOut.Value
					'Only set the value if it's not null
					If (constituenttypeObj IsNot Nothing AndAlso constituenttypeObj IsNot DBNull.Value) Then
						'If the value is a string, try to convert it to the correct type.
						If (TypeOf (constituenttypeObj) Is String) Then
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(constituenttypeObj))
						Else
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(constituenttypeObj, Decimal)
						End If
					End If
				End If
			End If

			tempguid = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", tempguid)) Then
					Me.PRIMARYRECOGNITIONTYPECODEID = tempguid
			End If
			
			tempguid = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", tempguid)) Then
					Me.RECIPROCALRECOGNITIONTYPECODEID = tempguid
			End If

			tempBool = False
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", tempBool)) Then
					Me.PRIMARYISCONSTITUENT = tempBool
			End If

			constituenttypeObj = Nothing
			tempReturnOut = Nothing
			' Mirrors CONSTITUENTTYPE: strings go through DataListStringValueToInt, other values
			' are cast to Nullable(Of Integer), and Nothing or DBNull keeps the current value.
			If (dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", tempReturnOut)) Then
				'Try to set the value if it is not null
				If (tempReturnOut IsNot Nothing) Then
					constituenttypeObj = tempReturnOut.Value
					'Only set the value if it's not null
					If (constituenttypeObj IsNot Nothing AndAlso constituenttypeObj IsNot DBNull.Value) Then
						'If the value is a string, try to convert it to the correct type.
						If (TypeOf (constituenttypeObj) Is String) Then
							Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(constituenttypeObj))
						Else
							Me.RECIPROCALCONSTITUENTTYPE = CType(constituenttypeObj, Nullable(Of Integer))
						End If
					End If
				End If
			End If

		End Sub
		
		''' <summary>
		''' Writes the save fields in a fixed order into a new item, each one through
		''' SetValueIfNotNull.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem
			Dim tempprop As Object = Nothing
			
				' Boxing a Nullable with no value yields Nothing, so an unset Guid, date or
				' Boolean is passed as Nothing, while a set one is passed as its plain value.
				tempprop = CType(Me.RECIPROCALCONSTITUENTID, Nullable(Of Guid))
				dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", tempprop)
			
				tempprop = CType(Me.RECIPROCALTYPECODEID, Nullable(Of Guid))
				dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", tempprop)
			
				tempprop = CType(Me.RELATIONSHIPTYPECODEID, Nullable(Of Guid))
				dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", tempprop)
			
				tempprop = CType(Me.STARTDATE, Nullable(Of DateTime))
				dfi.SetValueIfNotNull("STARTDATE", tempprop)
			
				tempprop = CType(Me.ENDDATE, Nullable(Of DateTime))
				dfi.SetValueIfNotNull("ENDDATE", tempprop)
			
				tempprop = CType(Me.COMMENTS, String)
				dfi.SetValueIfNotNull("COMMENTS", tempprop)
			
				tempprop = CType(Me.ISMATCHINGGIFTRELATIONSHIP, Nullable(Of Boolean))
				dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", tempprop)
			
				tempprop = CType(Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS, Nullable(Of Boolean))
				dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempprop)
			
				' A Decimal never boxes to Nothing, so both match factors are always passed with a
				' number, which is 100 if never changed.
				tempprop = CType(Me.PRIMARYSOFTCREDITMATCHFACTOR, Decimal)
				dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", tempprop)
			
				tempprop = CType(Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS, Nullable(Of Boolean))
				dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempprop)
			
				tempprop = CType(Me.RECIPROCALSOFTCREDITMATCHFACTOR, Decimal)
				dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", tempprop)
			
				tempprop = CType(Me.PRIMARYRECOGNITIONTYPECODEID, Nullable(Of Guid))
				dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", tempprop)
			
				tempprop = CType(Me.RECIPROCALRECOGNITIONTYPECODEID, Nullable(Of Guid))
				dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", tempprop)
			
			Return dfi
		End Function
		
		''' <summary>
		''' Override through which callers holding the base type refill this instance. It runs the
		''' same SetValues as the item constructors, so every entry point fills the fields the same
		''' way.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <summary>
	''' Shared entry point for loading RelationshipIndividualToGroupAddFormData from the web
	''' service. It cannot be instantiated and holds only the shared spec id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipIndividualToGroupAddForm
		''' <summary>
		''' Shared read-only id that identifies the form spec. CreateLoadRequest passes it to
		''' DataFormServices for every request this class builds.
		''' </summary>
		Private Shared ReadOnly _specId As Guid
		
		''' <summary>
		''' Private, so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
			
		End Sub
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Creates a load request bound to this form's spec id. Callers can set more request fields
		''' before passing it to LoadData.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Builds the request, fills ContextRecordID with the given record id, then delegates to
		''' the request overload, so both overloads fetch data the same way.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipIndividualToGroupAddFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return RelationshipIndividualToGroupAddForm.LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Sends the request through DataFormServices.GetFormData and returns the reply as typed
		''' RelationshipIndividualToGroupAddFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipIndividualToGroupAddFormData
			Return DataFormServices.GetFormData(Of RelationshipIndividualToGroupAddFormData)(provider, request)
		End Function
		
	End Class
	
End Namespace
