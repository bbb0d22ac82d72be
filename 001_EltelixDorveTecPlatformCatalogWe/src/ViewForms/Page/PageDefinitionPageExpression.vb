Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Page
''' <summary>
''' A class used to load Page Definition Page Expression view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageDefinitionPageExpressionViewForm

	''' <summary>
	''' All members are Shared. This loader and PageDefinitionPageExpressionViewFormData are tied
	''' together: the data class's DataFormInstanceID reads SpecId here, so both always name the
	''' same view.
	''' </summary>
	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' The private constructor stops instances being created, since nothing here needs one.
	''' </summary>
	Private Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Returns the specification ID for the view that this class represents.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Creates a DataFormLoadRequest object with DataFormInstanceID already set correctly.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <returns>A ServiceProxy.DataFormLoadRequest object.</returns>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		' Every request built here carries this class's spec ID. The caller still has to set
		' RecordID before loading.
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Loads a PageDefinitionPageExpressionViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="recordId">String representing the ID of the record to be loaded.</param>
	''' <returns>A ViewFormData object containing the loaded record ID with Page Definition Page Expression field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As PageDefinitionPageExpressionViewFormData
		' The record ID is checked before a request is built. The request overload below does no
		' such check, so callers who build their own request must set a valid RecordID themselves.
		DataFormServices.ValidateRecordId(recordId)

		Dim r As DataFormLoadRequest = CreateRequest(provider)
		r.RecordID = recordId

		Return LoadData(provider, r)
	End Function

	''' <summary>
	''' Loads a PageDefinitionPageExpressionViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="request">An instance of ServiceProxy.DataFormLoadRequest.  This object should be initialized with the ID of the record to be loaded.</param>
	''' <returns>A PageDefinitionPageExpressionViewFormData object containing the loaded record ID with Page Definition Page Expression field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As PageDefinitionPageExpressionViewFormData
		' The type argument picks the class the reply is turned into. It matches the data class
		' whose DataFormInstanceID returns this loader's SpecId.
		Return DataFormServices.GetFormData(Of PageDefinitionPageExpressionViewFormData)(provider, request)
	End Function

End Class

''' <summary>
''' A class which represents the Page Definition Page Expression and is used to transfer Page Definition Page Expression data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageDefinitionPageExpressionViewFormData
	Inherits ViewFormData

	''' <summary>
	''' Each field is nullable or a reference type, so a property stays Nothing until SetValues
	''' assigns it.
	''' </summary>
	Private _NAME As String
	Private _HASEXPRESSIONFORMS As Nullable(Of Boolean)
	Private _INSTALLED As Nullable(Of Boolean)

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property NAME() As String
		Get
			Return Me._NAME
		End Get
		Set(ByVal Value As String)
			Me._NAME = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property HASEXPRESSIONFORMS() As Nullable(Of Boolean)
		Get
			Return Me._HASEXPRESSIONFORMS
		End Get
		Set(ByVal Value As Nullable(Of Boolean))
			Me._HASEXPRESSIONFORMS = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property INSTALLED() As Nullable(Of Boolean)
		Get
			Return Me._INSTALLED
		End Get
		Set(ByVal Value As Nullable(Of Boolean))
			Me._INSTALLED = Value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the PageDefinitionPageExpressionViewFormData class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Initializes a new instance of the PageDefinitionPageExpressionViewFormData class based on the specified DataFormLoadReply.
	''' </summary>
	''' <param name="reply">Supplies DataFormItem contents to initialize the new object.</param>
	Public Sub New(reply As DataFormLoadReply)
		MyBase.New()
		' A reply of Nothing, or one without a DataFormItem, gives an object with every property
		' at Nothing instead of an exception.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If

	End Sub

	''' <summary>
	''' Initializes a new instance of the PageDefinitionPageExpressionViewFormData class based on the specified DataFormItem xml.
	''' </summary>
	''' <param name="dataFormItemXml">Supplies DataFormItem xml to initialize the new object.</param>
	Public Sub New(dataFormItemXml As String)
		' Unlike the reply constructor, this one does no Nothing check; the XML string goes
		' straight to the base class.
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' Returns the unique ID for the related view.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' Returning the loader's SpecId keeps this object and
			' PageDefinitionPageExpressionViewForm bound to one view.
			Return PageDefinitionPageExpressionViewForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Sets property values as appropriate based on the contents of the specified DataFormItem.
	''' </summary>
	''' <param name="dfi">Supplies DataFormItem to set values from.</param>
	Friend Sub SetValues(dfi As DataFormItem)

		Dim obj As Object = Nothing
		Dim fv As DataFormFieldValue = Nothing
		Dim tmpName As String
		Dim tmpHasExpressionForms As Boolean
		Dim tmpInstalled As Boolean

		' Each field follows one pattern: reset the temporary, try the lookup, and assign only on
		' success. A field missing from the item keeps whatever the property held before.
		tmpName = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", tmpName) Then
			NAME = tmpName
		End If

		' Nothing resets the plain Boolean to False. The property is set only after a successful
		' lookup, so a missing field leaves HASEXPRESSIONFORMS at Nothing on a new object, not
		' False.
		tmpHasExpressionForms = Nothing
		If dfi.TryGetValueForPropertyAssignment("HASEXPRESSIONFORMS", tmpHasExpressionForms) Then
			HASEXPRESSIONFORMS = tmpHasExpressionForms
		End If

		tmpInstalled = Nothing
		If dfi.TryGetValueForPropertyAssignment("INSTALLED", tmpInstalled) Then
			INSTALLED = tmpInstalled
		End If

	End Sub

	''' <summary>
	''' Copies values from the DataFormItem into this class.
	''' </summary>
	''' <param name="dataFormItem">The DataFormItem to copy values from.</param>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		' Delegates to SetValues so the field-name mapping exists once, shared with the reply
		' constructor.
		SetValues(dataFormItem)
	End Sub

End Class

''' <summary>
''' A class used to load Page Permissions view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PagePermissions

	''' <summary>
	''' Loader for the page permissions view. It follows the same pattern as
	''' PageDefinitionPageExpressionViewForm, with SpecId shared with PagePermissionsData.
	''' </summary>
	Private Shared ReadOnly _specId As Guid

	Private Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Returns the specification ID for the view that this class represents.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Creates a DataFormLoadRequest object with DataFormInstanceID already set correctly.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <returns>A ServiceProxy.DataFormLoadRequest object.</returns>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Loads a PagePermissionsData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="recordId">String representing the ID of the page definition.</param>
	''' <returns>A PagePermissionsData object containing the XML version of the PageSpec.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As PagePermissionsData
		' The ID is validated here only. The request overload relies on the caller to have set
		' RecordID.
		DataFormServices.ValidateRecordId(recordId)

		Dim r As DataFormLoadRequest = CreateRequest(provider)
		r.RecordID = recordId

		Return LoadData(provider, r)
	End Function

	''' <summary>
	''' Loads a PagePermissionsData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="request">An instance of ServiceProxy.DataFormLoadRequest.  This object should be initialized with the ID of the record to be loaded.</param>
	''' <returns>A PagePermissionsData object containing the XML version of the PageSpec.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As PagePermissionsData
		' The reply is turned into PagePermissionsData, whose DataFormInstanceID returns this
		' class's SpecId.
		Return DataFormServices.GetFormData(Of PagePermissionsData)(provider, request)
	End Function

End Class

''' <summary>
''' A class which represents the Page Permission and is used to send back the translations.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PagePermissionsData
	Inherits ViewFormData

	''' <summary>
	''' PAGESPECXML holds the page spec as XML text. TRANSLATIONS is a public array field, not a
	''' property, and stays Nothing until a reply supplies a TRANSLATIONS collection.
	''' </summary>
	Private _PAGESPECXML As String
	Public TRANSLATIONS() As TRANSLATIONS_DATAITEM

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property PAGESPECXML() As String
		Get
			Return Me._PAGESPECXML
		End Get
		Set(ByVal Value As String)
			Me._PAGESPECXML = Value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the PagePermissionsData class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Initializes a new instance of the PagePermissionsData class based on the specified DataFormLoadReply.
	''' </summary>
	''' <param name="reply">Supplies DataFormItem contents to initialize the new object.</param>
	Public Sub New(reply As DataFormLoadReply)
		MyBase.New()
		' With no reply or no DataFormItem, both PAGESPECXML and TRANSLATIONS stay Nothing.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If

	End Sub

	''' <summary>
	''' Initializes a new instance of the PagePermissionsData class based on the specified DataFormItem xml.
	''' </summary>
	''' <param name="dataFormItemXml">Supplies DataFormItem xml to initialize the new object.</param>
	Public Sub New(dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' Returns the unique ID for the related view.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return PagePermissions.SpecId
		End Get
	End Property

	''' <summary>
	''' Sets Page Permissions property values as appropriate based on the contents of the specified DataFormItem.
	''' </summary>
	''' <param name="dfi">Supplies DataFormItem to set values from.</param>
	Friend Sub SetValues(dfi As DataFormItem)

		Dim obj As Object = Nothing
		Dim fv As DataFormFieldValue = Nothing
		Dim tmpPAGESPECXML As String

		' A missing PAGESPECXML leaves the property unchanged.
		tmpPAGESPECXML = Nothing
		If dfi.TryGetValueForPropertyAssignment("PAGESPECXML", tmpPAGESPECXML) Then
			PAGESPECXML = tmpPAGESPECXML
		End If

		obj = Nothing
		fv = Nothing
		' The collection is read with TryGetValue instead of the assignment helper, since its
		' entries are nested DataFormItems that each need TRANSLATIONS_DATAITEM.SetValues.
		If dfi.TryGetValue("TRANSLATIONS", fv) AndAlso fv IsNot Nothing Then
			obj = fv.Value
			' Nothing and DBNull both count as no collection. TRANSLATIONS then keeps its previous
			' value.
			If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
				' obj is typed Object, so Items is looked up at run time. A value with no Items
				' member raises an exception here.
				obj = obj.Items
				If obj IsNot Nothing Then
					' Entries are copied in reply order. For example, two nested items give
					' TRANSLATIONS(0) and TRANSLATIONS(1) in that order. An empty Items gives an
					' empty array, not Nothing.
					Dim tempList = New List(Of TRANSLATIONS_DATAITEM)()
					' Each element is cast to DataFormItem. An element of another type raises
					' InvalidCastException before TRANSLATIONS is touched.
					For Each i As DataFormItem In CType(obj, IEnumerable)
						Dim item As TRANSLATIONS_DATAITEM = New TRANSLATIONS_DATAITEM()
						item.SetValues(i)
						tempList.Add(item)
					Next
					obj = tempList.ToArray()
					' The new array replaces any earlier TRANSLATIONS whole; old and new entries
					' are never merged.
					TRANSLATIONS = CType(obj, TRANSLATIONS_DATAITEM())
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Copies values from the DataFormItem into this class.
	''' </summary>
	''' <param name="dataFormItem">The DataFormItem to copy values from.</param>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		SetValues(dataFormItem)
	End Sub

	''' <summary>
	''' One TRANSLATIONS entry, filled by SetValues from a single nested DataFormItem.
	''' </summary>
	Public NotInheritable Class TRANSLATIONS_DATAITEM

		Private _KEYVALUE As String
		Private _DESCRIPTION As String

		''' <summary>
		''' Gets or sets the view field value.
		''' </summary>
		Public Property KEYVALUE() As String
			Get
				Return Me._KEYVALUE
			End Get
			Set(ByVal Value As String)
				Me._KEYVALUE = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the view field value.
		''' </summary>
		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(ByVal Value As String)
				Me._DESCRIPTION = Value
			End Set
		End Property

		''' <summary>
		''' Sets property values as appropriate based on the contents of the specified DataFormItem.
		''' </summary>
		''' <param name="dfi">Supplies DataFormItem to set values from.</param>
		Friend Sub SetValues(dfi As DataFormItem)

			Dim obj As Object = Nothing
			Dim fv As DataFormFieldValue = Nothing
			Dim tmpKEYVALUE As String
			Dim tmpDESCRIPTION As String

			' As in the outer class, a field missing from the item leaves the property unchanged.
			tmpKEYVALUE = Nothing
			If dfi.TryGetValueForPropertyAssignment("KEYVALUE", tmpKEYVALUE) Then
				KEYVALUE = tmpKEYVALUE
			End If

			tmpDESCRIPTION = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tmpDESCRIPTION) Then
				DESCRIPTION = tmpDESCRIPTION
			End If

		End Sub

		''' <summary>
		''' Copies property values to a new DataFormItem.
		''' </summary>
		''' <returns>A new DataFormItem with all field values populated.</returns>
		Friend Function BuildDataFormItemForSave() As DataFormItem
			' Fields are written under the same keys SetValues reads, KEYVALUE then DESCRIPTION,
			' so an item built here maps back onto the same properties.
			Dim dfi As New DataFormItem()
			Dim obj As Object = Nothing

			obj = KEYVALUE
			dfi.SetValueIfNotNull("KEYVALUE", obj)

			obj = DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", obj)

			Return dfi
		End Function

	End Class

End Class

''' <summary>
''' A class used to load Page view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageViewForm

	''' <summary>
	''' Loader for the page view. SpecId is shared with PageViewFormData through its
	''' DataFormInstanceID.
	''' </summary>
	Private Shared ReadOnly _specId As Guid

	Private Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Returns the specification ID for the view that this class represents.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Creates a DataFormLoadRequest object with DataFormInstanceID already set correctly.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <returns>A ServiceProxy.DataFormLoadRequest object.</returns>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Loads a PageViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="recordId">String representing the ID of the record to be loaded.</param>
	''' <returns>A ViewFormData object containing the loaded record ID with Page field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As PageViewFormData
		' Validation happens on this path only. The request overload expects RecordID already set.
		DataFormServices.ValidateRecordId(recordId)

		Dim r As DataFormLoadRequest = CreateRequest(provider)
		r.RecordID = recordId

		Return LoadData(provider, r)
	End Function

	''' <summary>
	''' Loads a PageViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="request">An instance of ServiceProxy.DataFormLoadRequest.  This object should be initialized with the ID of the record to be loaded.</param>
	''' <returns>A PageViewFormData object containing the loaded record ID with view field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As PageViewFormData
		' The reply is turned into PageViewFormData.
		Return DataFormServices.GetFormData(Of PageViewFormData)(provider, request)
	End Function

End Class

''' <summary>
''' A class which represents the Page and is used to transfer Page data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageViewFormData
	Inherits ViewFormData

	''' <summary>
	''' Value-type fields are Nullable, so Nothing can stand for a value the reply never supplied.
	''' String fields use Nothing the same way.
	''' </summary>
	Private _SYSTEMRECORDID As Nullable(Of Guid)
	Private _DESCRIPTION As String
	Private _AUTHOR As String
	Private _DATEADDED As Nullable(Of DateTime)
	Private _DATECHANGED As Nullable(Of DateTime)
	Private _CONTEXTRECORDTYPENAME As String
	Private _EXPRESSIONDATAFORMNAME As String
	Private _EXPRESSIONDATAFORMINSTANCEID As Nullable(Of Guid)
	Private _INSTALLEDPRODUCTLIST As String
	Private _INSTALLED As Nullable(Of Boolean)
	Private _NAME As String
	Private _SPECUINAME As String
	Private _UINAME As String

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property SYSTEMRECORDID() As Nullable(Of Guid)
		Get
			Return Me._SYSTEMRECORDID
		End Get
		Set(ByVal Value As Nullable(Of Guid))
			Me._SYSTEMRECORDID = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property DESCRIPTION() As String
		Get
			Return Me._DESCRIPTION
		End Get
		Set(ByVal Value As String)
			Me._DESCRIPTION = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property AUTHOR() As String
		Get
			Return Me._AUTHOR
		End Get
		Set(ByVal Value As String)
			Me._AUTHOR = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property DATEADDED() As Nullable(Of DateTime)
		Get
			Return Me._DATEADDED
		End Get
		Set(ByVal Value As Nullable(Of DateTime))
			Me._DATEADDED = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property DATECHANGED() As Nullable(Of DateTime)
		Get
			Return Me._DATECHANGED
		End Get
		Set(ByVal Value As Nullable(Of DateTime))
			Me._DATECHANGED = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property CONTEXTRECORDTYPENAME() As String
		Get
			Return Me._CONTEXTRECORDTYPENAME
		End Get
		Set(ByVal Value As String)
			Me._CONTEXTRECORDTYPENAME = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property EXPRESSIONDATAFORMNAME() As String
		Get
			Return Me._EXPRESSIONDATAFORMNAME
		End Get
		Set(ByVal Value As String)
			Me._EXPRESSIONDATAFORMNAME = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property EXPRESSIONDATAFORMINSTANCEID() As Nullable(Of Guid)
		Get
			Return Me._EXPRESSIONDATAFORMINSTANCEID
		End Get
		Set(ByVal Value As Nullable(Of Guid))
			Me._EXPRESSIONDATAFORMINSTANCEID = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property INSTALLEDPRODUCTLIST() As String
		Get
			Return Me._INSTALLEDPRODUCTLIST
		End Get
		Set(ByVal Value As String)
			Me._INSTALLEDPRODUCTLIST = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property INSTALLED() As Nullable(Of Boolean)
		Get
			Return Me._INSTALLED
		End Get
		Set(ByVal Value As Nullable(Of Boolean))
			Me._INSTALLED = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property NAME() As String
		Get
			Return Me._NAME
		End Get
		Set(ByVal Value As String)
			Me._NAME = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property SPECUINAME() As String
		Get
			Return Me._SPECUINAME
		End Get
		Set(ByVal Value As String)
			Me._SPECUINAME = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property UINAME() As String
		Get
			Return Me._UINAME
		End Get
		Set(ByVal Value As String)
			Me._UINAME = Value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the PageViewFormData class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Initializes a new instance of the PageViewFormData class based on the specified DataFormLoadReply.
	''' </summary>
	''' <param name="reply">Supplies DataFormItem contents to initialize the new object.</param>
	Public Sub New(reply As DataFormLoadReply)
		MyBase.New()
		' With no reply or no DataFormItem, every property stays Nothing.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If

	End Sub

	''' <summary>
	''' Initializes a new instance of the PageViewFormData class based on the specified DataFormItem xml.
	''' </summary>
	''' <param name="dataFormItemXml">Supplies DataFormItem xml to initialize the new object.</param>
	Public Sub New(dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' Returns the unique ID for the related view.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' Ties this object to PageViewForm's view.
			Return PageViewForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Sets property values as appropriate based on the contents of the specified DataFormItem.
	''' </summary>
	''' <param name="dfi">Supplies DataFormItem to set values from.</param>
	Friend Sub SetValues(dfi As DataFormItem)

		Dim obj As Object = Nothing
		Dim fv As DataFormFieldValue = Nothing
		Dim tmpSYSTEMRECORDID As Guid
		Dim tmpDESCRIPTION As String
		Dim tmpAUTHOR As String
		' The date temporaries are Nullable, unlike the Guid and Boolean ones. A successful lookup
		' can therefore pass Nothing through to DATEADDED or DATECHANGED, while the Guid and
		' Boolean temporaries can only hand over a concrete value.
		Dim tmpDATEADDED As Nullable(Of DateTime)
		Dim tmpDATECHANGED As Nullable(Of DateTime)
		Dim tmpEXPRESSIONDATAFORMINSTANCEID As Guid
		Dim tmpINSTALLEDPRODUCTLIST As String
		Dim tmpINSTALLED As Boolean
		Dim tmpNAME As String
		Dim tmpSPECUINAME As String
		Dim tmpUINAME As String

		' As elsewhere, the property is assigned only when the lookup succeeds, so a missing
		' SYSTEMRECORDID leaves it as it was.
		tmpSYSTEMRECORDID = Nothing
		If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", tmpSYSTEMRECORDID) Then
			SYSTEMRECORDID = tmpSYSTEMRECORDID
		End If

		tmpDESCRIPTION = Nothing
		If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tmpDESCRIPTION) Then
			DESCRIPTION = tmpDESCRIPTION
		End If

		tmpAUTHOR = Nothing
		If dfi.TryGetValueForPropertyAssignment("AUTHOR", tmpAUTHOR) Then
			AUTHOR = tmpAUTHOR
		End If

		tmpDATEADDED = Nothing
		If dfi.TryGetValueForPropertyAssignment("DATEADDED", tmpDATEADDED) Then
			DATEADDED = tmpDATEADDED
		End If

		tmpDATECHANGED = Nothing
		If dfi.TryGetValueForPropertyAssignment("DATECHANGED", tmpDATECHANGED) Then
			DATECHANGED = tmpDATECHANGED
		End If

		obj = Nothing
		fv = Nothing
		' CONTEXTRECORDTYPENAME is read through TryGetValue directly. A missing field, a Nothing
		' field value, a Nothing value or DBNull all leave the property unchanged.
		If dfi.TryGetValue("CONTEXTRECORDTYPENAME", fv) AndAlso fv IsNot Nothing Then
			obj = fv.Value
			If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
				' CType follows Visual Basic conversion rules: a non-string value is converted to
				' its string form, and a value with no conversion to String throws
				' InvalidCastException.
				If TypeOf obj Is String Then
					CONTEXTRECORDTYPENAME = CType(obj, String)
				Else
					CONTEXTRECORDTYPENAME = CType(obj, String)
				End If
			End If
		End If

		obj = Nothing
		fv = Nothing
		' EXPRESSIONDATAFORMNAME follows the same rules as CONTEXTRECORDTYPENAME above.
		If dfi.TryGetValue("EXPRESSIONDATAFORMNAME", fv) AndAlso fv IsNot Nothing Then
			obj = fv.Value
			If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
				If TypeOf obj Is String Then
					EXPRESSIONDATAFORMNAME = CType(obj, String)
				Else
					EXPRESSIONDATAFORMNAME = CType(obj, String)
				End If
			End If
		End If

		tmpEXPRESSIONDATAFORMINSTANCEID = Nothing
		If dfi.TryGetValueForPropertyAssignment("EXPRESSIONDATAFORMINSTANCEID", tmpEXPRESSIONDATAFORMINSTANCEID) Then
			EXPRESSIONDATAFORMINSTANCEID = tmpEXPRESSIONDATAFORMINSTANCEID
		End If

		tmpINSTALLEDPRODUCTLIST = Nothing
		If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", tmpINSTALLEDPRODUCTLIST) Then
			INSTALLEDPRODUCTLIST = tmpINSTALLEDPRODUCTLIST
		End If

		tmpINSTALLED = Nothing
		If dfi.TryGetValueForPropertyAssignment("INSTALLED", tmpINSTALLED) Then
			INSTALLED = tmpINSTALLED
		End If

		tmpNAME = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
			NAME = tmpNAME
		End If

		tmpSPECUINAME = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPECUINAME", tmpSPECUINAME) Then
			SPECUINAME = tmpSPECUINAME
		End If

		tmpUINAME = Nothing
		If dfi.TryGetValueForPropertyAssignment("UINAME", tmpUINAME) Then
			UINAME = tmpUINAME
		End If

	End Sub

	''' <summary>
	''' Copies values from the DataFormItem into this class.
	''' </summary>
	''' <param name="dataFormItem">The DataFormItem to copy values from.</param>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		' Delegates to SetValues so the field mapping exists once, shared with the reply
		' constructor.
		SetValues(dataFormItem)
	End Sub

End Class

End Namespace
