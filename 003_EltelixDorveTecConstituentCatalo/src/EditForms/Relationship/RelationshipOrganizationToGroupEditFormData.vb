' Gives typed access to three relationship edit forms on a data-form web service: each loader
' class fixes one form spec ID and builds load requests for it, and each data class holds one
' form's field values. Loading runs from LoadData(recordID) through CreateLoadRequest, which
' stamps the spec ID, to DataFormServices.GetFormData, which returns the typed data object. Each
' data object's DataFormInstanceID returns its loader's SpecId, so both point at the same form.
' Values come in field by field through SetValues from a DataFormItem and go out through
' ToDataFormItem, which calls BuildDataFormItemForSave. The outgoing item carries only some of the
' loaded fields, so constituent IDs and names are read in but never written back.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Relationship
	
	''' <summary>
	''' Loader for the organization-to-group form; it holds no state beyond _specId and hands out
	''' requests and typed results for that one form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToGroupEditForm
			
		''' <summary>
		''' Identifies which form definition the service loads;
		''' RelationshipOrganizationToGroupEditFormData.DataFormInstanceID returns this same value,
		''' so changing it moves both the loader and the data class to another form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("7c4571ff-ee10-46cd-9663-4b54b7710f5c")
		
		''' <summary>
		''' A private constructor and only Shared members mean this class is never instantiated.
		''' </summary>
		Private Sub New
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Builds a bare request for this form. Callers that need more than a record ID can fill in
		''' the request and pass it to the request overload of LoadData.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Creates the request, sets RecordID and then delegates, so both overloads end in the same
		''' GetFormData call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipOrganizationToGroupEditFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipOrganizationToGroupEditFormData
			' The type argument decides which data class the reply is returned as; it must match
			' the form named by the request's spec ID.
			Return DataFormServices.GetFormData(Of RelationshipOrganizationToGroupEditFormData)(provider, request)
		End Function
	End Class
	
	''' <summary>
	''' Holds the organization-to-group form's values. Nullable fields keep "not supplied" apart
	''' from False, zero or Guid.Empty, while the two match factors are plain Decimal and so always
	''' hold a number.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToGroupEditFormData
		Inherits EditFormData
		
		Private _RELATIONSHIPCONSTITUENTID As Nullable(Of Guid)
		
		Private _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
		
		Private _RECIPROCALTYPECODEID As Nullable(Of Guid)
		
		Private _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
		
		Private _STARTDATE As Nullable(Of Date)
		
		Private _ENDDATE As Nullable(Of Date)
		
		Private _CONSTITUENTNAME As String
		
		Private _RECIPROCALCONSTITUENTNAME As String
		
		Private _COMMENTS As String
		
		Private _CONSTITUENTTYPE As Nullable(Of Integer)
		
		Private _ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean)
		
		Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
		
		''' <summary>
		''' Not nullable: starts at 0, and SetValues leaves it unchanged when the field is missing,
		''' Nothing or DBNull.
		''' </summary>
		Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal
		
		Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
		
		Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
		
		Private _PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
		
		Private _RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
		
		Private _PRIMARYISCONSTITUENT As Nullable(Of Boolean)
		
		''' <summary>
		''' Empty instance with no record ID. Fields stay unset until they are assigned or filled
		''' through SetValuesFromDataFormItem.
		''' </summary>
		Public Sub New
			MyBase.New((CType(Nothing,String)))
		End Sub
		
		''' <summary>
		''' request must not be Nothing, because its RecordID is read first. That record ID is kept
		''' even when the reply or its item is missing, and in that case every field stays unset.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' A Nothing item gives an object with all fields unset instead of an exception. The base
		''' is built through its parameterless constructor, so no record ID is passed.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If (Not (dfi) Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		''' <summary>
		''' Hands the string to the inherited string overload of SetValuesFromDataFormItem. Only the
		''' DataFormItem overload is overridden in this class, and that override calls SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property RELATIONSHIPCONSTITUENTID As Nullable(Of Guid)
			Get
				Return _RELATIONSHIPCONSTITUENTID
			End Get
			Set
				_RELATIONSHIPCONSTITUENTID = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTID As Nullable(Of Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property
		
		Public Property RECIPROCALTYPECODEID As Nullable(Of Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set
				_RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property RELATIONSHIPTYPECODEID As Nullable(Of Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Public Property STARTDATE As Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
		
		Public Property ENDDATE As Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
		
		Public Property CONSTITUENTNAME As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set
				_CONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTNAME As String
			Get
				Return _RECIPROCALCONSTITUENTNAME
			End Get
			Set
				_RECIPROCALCONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property COMMENTS As String
			Get
				Return _COMMENTS
			End Get
			Set
				_COMMENTS = value
			End Set
		End Property
		
		Public Property CONSTITUENTTYPE As Nullable(Of Integer)
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set
				_CONSTITUENTTYPE = value
			End Set
		End Property
		
		Public Property ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean)
			Get
				Return _ISMATCHINGGIFTRELATIONSHIP
			End Get
			Set
				_ISMATCHINGGIFTRELATIONSHIP = value
			End Set
		End Property
		
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
			Get
				Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal
			Get
				Return _PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set
				_PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
			Get
				Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
			Get
				Return _RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set
				_RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		Public Property PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
			Get
				Return _PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set
				_PRIMARYRECOGNITIONTYPECODEID = value
			End Set
		End Property
		
		Public Property RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
			Get
				Return _RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set
				_RECIPROCALRECOGNITIONTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYISCONSTITUENT As Nullable(Of Boolean)
			Get
				Return _PRIMARYISCONSTITUENT
			End Get
			Set
				_PRIMARYISCONSTITUENT = value
			End Set
		End Property
		
		''' <summary>
		''' Links this data object to its loader's spec ID, so the form it names is the one LoadData
		''' requests.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return RelationshipOrganizationToGroupEditForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Save path: each call returns a new item built from the current property values, not a
		''' cached one.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Copies each field found in dfi into the matching property. A field that is not found
		''' leaves its property as it was, so calling this on a filled object merges rather than
		''' replaces. Lookups are by exact field-name string, so a renamed form field silently stops
		''' loading.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim returnValue As Object = Nothing
            Dim returnField As DataFormFieldValue = Nothing
            Dim returnString As String = Nothing
            Dim returnGuid As Guid = Nothing
            Dim returnDate As Date?
            Dim returnBoolean As Boolean
            ' Resetting the shared out variable before each lookup makes every Guid field start
            ' from Guid.Empty, not from the value left by the previous field.
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", returnGuid) Then
                Me.RELATIONSHIPCONSTITUENTID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", returnGuid) Then
                Me.RECIPROCALCONSTITUENTID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", returnGuid) Then
                Me.RECIPROCALTYPECODEID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", returnGuid) Then
                Me.RELATIONSHIPTYPECODEID = returnGuid
            End If
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", returnDate) Then
                Me.STARTDATE = returnDate
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", returnDate) Then
                Me.ENDDATE = returnDate
            End If
            returnString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", returnString) Then
                Me.CONSTITUENTNAME = returnString
            End If
            returnString = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", returnString) Then
                Me.RECIPROCALCONSTITUENTNAME = returnString
            End If
            returnString = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", returnString) Then
                Me.COMMENTS = returnString
            End If
            ' CONSTITUENTTYPE is read as a raw field value instead of through
            ' TryGetValueForPropertyAssignment, so it can arrive either as a string or as a number
            ' and be handled in either case.
            returnValue = Nothing
            returnField = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", returnField) Then
                If Not (returnField) Is Nothing Then
                    returnValue = returnField.Value
                    ' Nothing and DBNull.Value both skip the assignment, so a database null does
                    ' not overwrite a value the object already holds.
                    If (Not (returnValue) Is Nothing _
                                AndAlso returnValue IsNot DBNull.Value) Then
                        ' Strings go through DataListUtility.DataListStringValueToInt. Any other
                        ' value is converted with CType; for example, a boxed Integer 2 gives
                        ' CONSTITUENTTYPE = 2.
                        If TypeOf returnValue Is String Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(returnValue, String))
                        Else
                            Me.CONSTITUENTTYPE = CType(returnValue, Integer?)
                        End If
                    End If
                End If
            End If
            ' returnBoolean is a plain Boolean, so a found field sets the nullable property to
            ' True or False, never back to Nothing.
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", returnBoolean) Then
                Me.ISMATCHINGGIFTRELATIONSHIP = returnBoolean
            End If
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", returnBoolean) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = returnBoolean
            End If
            ' Uses the same raw-field path as CONSTITUENTTYPE but produces a Decimal. A string
            ' goes through DataListStringValueToDec and any other value through CType; for
            ' example, a boxed Double 0.5 becomes 0.5D.
            returnValue = Nothing
            returnField = Nothing
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", returnField) Then
                If Not (returnField) Is Nothing Then
                    returnValue = returnField.Value
                    If (Not (returnValue) Is Nothing _
                                AndAlso returnValue IsNot DBNull.Value) Then
                        If TypeOf returnValue Is String Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(returnValue, String))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(returnValue, Decimal)
                        End If
                    End If
                End If
            End If
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", returnBoolean) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = returnBoolean
            End If
            ' Mirrors the primary factor. A missing or null field keeps the current value, which
            ' is 0 on a new object.
            returnValue = Nothing
            returnField = Nothing
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", returnField) Then
                If Not (returnField) Is Nothing Then
                    returnValue = returnField.Value
                    If (Not (returnValue) Is Nothing _
                                AndAlso returnValue IsNot DBNull.Value) Then
                        If TypeOf returnValue Is String Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(returnValue, String))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(returnValue, Decimal)
                        End If
                    End If
                End If
            End If
            ' Same Guid pattern as the four ID fields at the top.
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", returnGuid) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", returnGuid) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = returnGuid
            End If
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", returnBoolean) Then
                Me.PRIMARYISCONSTITUENT = returnBoolean
            End If
        End Sub
		
		''' <summary>
		''' Writes the editable fields into a fresh item. RELATIONSHIPCONSTITUENTID,
		''' RECIPROCALCONSTITUENTID, both names, CONSTITUENTTYPE and PRIMARYISCONSTITUENT are read
		''' by SetValues but are not written here, so changing them on this object does not affect
		''' the item produced.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dataFormItem As DataFormItem = New DataFormItem
			' b is Object, so each value is boxed on assignment. An empty Nullable boxes to
			' Nothing, and that Nothing is what SetValueIfNotNull receives for an unset field.
			Dim b As Object = Nothing
			b = Me.RECIPROCALTYPECODEID
			dataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", b)
			b = Me.RELATIONSHIPTYPECODEID
			dataFormItem.SetValueIfNotNull("RELATIONSHIPTYPECODEID", b)
			b = Me.STARTDATE
			dataFormItem.SetValueIfNotNull("STARTDATE", b)
			b = Me.ENDDATE
			dataFormItem.SetValueIfNotNull("ENDDATE", b)
			b = Me.COMMENTS
			dataFormItem.SetValueIfNotNull("COMMENTS", b)
			b = Me.ISMATCHINGGIFTRELATIONSHIP
			dataFormItem.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", b)
			b = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dataFormItem.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", b)
			' The match factors are non-nullable Decimal and never box to Nothing. A factor that
			' was never loaded or set is passed as 0.
			b = Me.PRIMARYSOFTCREDITMATCHFACTOR
			dataFormItem.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", b)
			b = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dataFormItem.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", b)
			b = Me.RECIPROCALSOFTCREDITMATCHFACTOR
			dataFormItem.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", b)
			b = Me.PRIMARYRECOGNITIONTYPECODEID
			dataFormItem.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", b)
			b = Me.RECIPROCALRECOGNITIONTYPECODEID
			dataFormItem.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", b)
			Return dataFormItem
		End Function
		
		''' <summary>
		''' Routes the DataFormItem entry point to SetValues, so it follows the same merge rules.
		''' dataFormItem must not be Nothing, because SetValues reads from it without a check.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <summary>
	''' Loader for the organization-to-individual form. It follows the group loader's pattern with
	''' its own spec ID and result type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualEditForm
			
		''' <summary>
		''' RelationshipOrganizationToIndividualEditFormData.DataFormInstanceID returns this value,
		''' linking that data class to this form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("b197983a-4cf3-40b2-92c8-dd999a40e204")
		
		Private Sub New
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Sets RecordID on a fresh request and delegates, so both overloads share the GetFormData
		''' call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipOrganizationToIndividualEditFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipOrganizationToIndividualEditFormData
			Return DataFormServices.GetFormData(Of RelationshipOrganizationToIndividualEditFormData)(provider, request)
		End Function
	End Class
	
	''' <summary>
	''' Has the same shape as the group data class. It carries contact fields (ISCONTACT,
	''' ISPRIMARYCONTACT, CONTACTTYPECODEID, POSITION) and ISPRIMARYBUSINESS in place of the
	''' soft-credit, recognition and constituent-type fields. Every field is nullable or a string,
	''' so each can be left unset.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualEditFormData
		Inherits EditFormData
		
		Private _RELATIONSHIPCONSTITUENTID As Nullable(Of Guid)
		
		Private _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
		
		Private _RECIPROCALTYPECODEID As Nullable(Of Guid)
		
		Private _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
		
		Private _STARTDATE As Nullable(Of Date)
		
		Private _ENDDATE As Nullable(Of Date)
		
		Private _ISCONTACT As Nullable(Of Boolean)
		
		Private _ISPRIMARYCONTACT As Nullable(Of Boolean)
		
		Private _CONTACTTYPECODEID As Nullable(Of Guid)
		
		Private _POSITION As String
		
		Private _CONSTITUENTNAME As String
		
		Private _RECIPROCALCONSTITUENTNAME As String
		
		Private _ISPRIMARYBUSINESS As Nullable(Of Boolean)
		
		Private _ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean)
		
		Public Sub New
			MyBase.New((CType(Nothing,String)))
		End Sub
		
		''' <summary>
		''' request must not be Nothing. Its RecordID becomes this object's record ID even when the
		''' reply carries no item.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' A Nothing item leaves every field unset and passes no record ID to the base.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If (Not (dfi) Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		''' <summary>
		''' Hands the string to the inherited string overload. The DataFormItem override below
		''' routes to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property RELATIONSHIPCONSTITUENTID As Nullable(Of Guid)
			Get
				Return _RELATIONSHIPCONSTITUENTID
			End Get
			Set
				_RELATIONSHIPCONSTITUENTID = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTID As Nullable(Of Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property
		
		Public Property RECIPROCALTYPECODEID As Nullable(Of Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set
				_RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property RELATIONSHIPTYPECODEID As Nullable(Of Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Public Property STARTDATE As Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
		
		Public Property ENDDATE As Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
		
		Public Property ISCONTACT As Nullable(Of Boolean)
			Get
				Return _ISCONTACT
			End Get
			Set
				_ISCONTACT = value
			End Set
		End Property
		
		Public Property ISPRIMARYCONTACT As Nullable(Of Boolean)
			Get
				Return _ISPRIMARYCONTACT
			End Get
			Set
				_ISPRIMARYCONTACT = value
			End Set
		End Property
		
		Public Property CONTACTTYPECODEID As Nullable(Of Guid)
			Get
				Return _CONTACTTYPECODEID
			End Get
			Set
				_CONTACTTYPECODEID = value
			End Set
		End Property
		
		Public Property POSITION As String
			Get
				Return _POSITION
			End Get
			Set
				_POSITION = value
			End Set
		End Property
		
		Public Property CONSTITUENTNAME As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set
				_CONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTNAME As String
			Get
				Return _RECIPROCALCONSTITUENTNAME
			End Get
			Set
				_RECIPROCALCONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property ISPRIMARYBUSINESS As Nullable(Of Boolean)
			Get
				Return _ISPRIMARYBUSINESS
			End Get
			Set
				_ISPRIMARYBUSINESS = value
			End Set
		End Property
		
		Public Property ISMATCHINGGIFTRELATIONSHIP As Nullable(Of Boolean)
			Get
				Return _ISMATCHINGGIFTRELATIONSHIP
			End Get
			Set
				_ISMATCHINGGIFTRELATIONSHIP = value
			End Set
		End Property
		
		''' <summary>
		''' Points back to the individual loader's SpecId, so loads and saves refer to the same
		''' form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return RelationshipOrganizationToIndividualEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Every field here goes through TryGetValueForPropertyAssignment, with no raw-field
		''' conversion, because none is an integer or decimal. Missing fields keep their current
		''' values.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim returnValue As Object = Nothing
            Dim returnField As DataFormFieldValue = Nothing
            Dim returnString As String = Nothing
            Dim returnGuid As Guid = Nothing
            Dim returnDate As Date?
            Dim returnBoolean As Boolean
            ' Reset before each Guid lookup so a field never starts from the previous field's
            ' value.
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", returnGuid) Then
                Me.RELATIONSHIPCONSTITUENTID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", returnGuid) Then
                Me.RECIPROCALCONSTITUENTID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", returnGuid) Then
                Me.RECIPROCALTYPECODEID = returnGuid
            End If
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", returnGuid) Then
                Me.RELATIONSHIPTYPECODEID = returnGuid
            End If
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", returnDate) Then
                Me.STARTDATE = returnDate
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", returnDate) Then
                Me.ENDDATE = returnDate
            End If
            ' A found boolean field always sets the property to True or False, never to Nothing.
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISCONTACT", returnBoolean) Then
                Me.ISCONTACT = returnBoolean
            End If
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", returnBoolean) Then
                Me.ISPRIMARYCONTACT = returnBoolean
            End If
            ' CONTACTTYPECODEID reuses the shared Guid variable, so it is reset first like the ID
            ' fields above.
            returnGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", returnGuid) Then
                Me.CONTACTTYPECODEID = returnGuid
            End If
            ' Strings start from Nothing before each lookup, so each string field starts from the
            ' same value.
            returnString = Nothing
            If dfi.TryGetValueForPropertyAssignment("POSITION", returnString) Then
                Me.POSITION = returnString
            End If
            returnString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", returnString) Then
                Me.CONSTITUENTNAME = returnString
            End If
            returnString = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", returnString) Then
                Me.RECIPROCALCONSTITUENTNAME = returnString
            End If
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", returnBoolean) Then
                Me.ISPRIMARYBUSINESS = returnBoolean
            End If
            returnBoolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", returnBoolean) Then
                Me.ISMATCHINGGIFTRELATIONSHIP = returnBoolean
            End If
        End Sub
		
		''' <summary>
		''' Saves the type codes, dates, contact fields, POSITION and both flags. The constituent
		''' IDs and names are load-only on this form, as on the group form.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dataFormItem As DataFormItem = New DataFormItem
			' Boxing through Object turns an unset Nullable into Nothing before it reaches
			' SetValueIfNotNull.
			Dim b As Object = Nothing
			b = Me.RECIPROCALTYPECODEID
			dataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", b)
			b = Me.RELATIONSHIPTYPECODEID
			dataFormItem.SetValueIfNotNull("RELATIONSHIPTYPECODEID", b)
			b = Me.STARTDATE
			dataFormItem.SetValueIfNotNull("STARTDATE", b)
			b = Me.ENDDATE
			dataFormItem.SetValueIfNotNull("ENDDATE", b)
			b = Me.ISCONTACT
			dataFormItem.SetValueIfNotNull("ISCONTACT", b)
			b = Me.ISPRIMARYCONTACT
			dataFormItem.SetValueIfNotNull("ISPRIMARYCONTACT", b)
			b = Me.CONTACTTYPECODEID
			dataFormItem.SetValueIfNotNull("CONTACTTYPECODEID", b)
			b = Me.POSITION
			dataFormItem.SetValueIfNotNull("POSITION", b)
			b = Me.ISPRIMARYBUSINESS
			dataFormItem.SetValueIfNotNull("ISPRIMARYBUSINESS", b)
			b = Me.ISMATCHINGGIFTRELATIONSHIP
			dataFormItem.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", b)
			Return dataFormItem
		End Function
		
		''' <summary>
		''' Applies SetValues' merge rules to the DataFormItem entry point. The item must not be
		''' Nothing.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <summary>
	''' Loader for a second organization-to-individual form spec. Its results are typed as
	''' RelationshipOrganizationToIndividualEditForm2Data, not as the individual data class above.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualEditForm2
			
		''' <summary>
		''' A different spec ID from the other individual loader, so the two load separate form
		''' definitions.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("515cdf0b-dcfd-44fc-9ee8-49cf903accf7")
		
		Private Sub New
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Sets RecordID on a fresh request and delegates to the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipOrganizationToIndividualEditForm2Data
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Returns the reply typed as RelationshipOrganizationToIndividualEditForm2Data; the
		''' request's spec ID must belong to this form.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipOrganizationToIndividualEditForm2Data
			Return DataFormServices.GetFormData(Of RelationshipOrganizationToIndividualEditForm2Data)(provider, request)
		End Function
	End Class
	
End Namespace
