' Loads four view forms that take no record id and maps each reply into a typed data object. Each
' form pairs a shared loader class with a data class. The loader builds a DataFormLoadRequest from
' its SpecId and passes it to DataFormServices.GetFormData. The data class reports that same
' SpecId as its DataFormInstanceID and fills its properties in SetValues. No record id is
' validated or set, so each request carries only what CreateRequest puts on it. The first data
' class expands two nested collections into row classes; the others hold boolean flags or a single
' nullable integer.
#Region "Namespaces"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace ViewForms.TopLevel

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class AddressLookupAndValidationCountriesViewDataForm

		''' <summary>
		''' The private constructor stops instantiation, because every member here is shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' The form identifier used by CreateRequest and returned by the data class's
		''' DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return AddressLookupAndValidationCountriesViewDataForm._specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' The request that CreateRequest builds goes straight to the request overload, with no
		''' record id set on it.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As AddressLookupAndValidationCountriesViewDataFormData

			Dim dfiRequest As DataFormLoadRequest = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.AddressLookupAndValidationCountriesViewDataForm.CreateRequest(provider)
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.AddressLookupAndValidationCountriesViewDataForm.LoadData(provider, dfiRequest)
		End Function

		''' <summary>
		''' Both LoadData overloads end here. GetFormData is asked for the data type directly, so
		''' the result needs no cast.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As AddressLookupAndValidationCountriesViewDataFormData

			Return DataFormServices.GetFormData(Of AddressLookupAndValidationCountriesViewDataFormData)(provider, request)
		End Function
	End Class

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class AddressLookupAndValidationCountriesViewDataFormData
		Inherits ViewFormData

		''' <summary>
		''' Both arrays are public fields. Each stays Nothing until SetValues finds its key with a
		''' value that is not null or DBNull and whose Items is not null. A present but empty Items
		''' gives a zero-length array instead.
		''' </summary>
		Public VALIDATIONCOUNTRIES As AddressLookupAndValidationCountriesViewDataFormData.VALIDATIONCOUNTRIES_DATAITEM()
		Public ZIPLOOKUPCOUNTRIES As AddressLookupAndValidationCountriesViewDataFormData.ZIPLOOKUPCOUNTRIES_DATAITEM()

		Public Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' If the reply is Nothing, or its DataFormItem is Nothing, the constructor returns early,
		''' leaving both arrays Nothing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
			MyBase.New
			If Object.ReferenceEquals(reply, Nothing) Then
				Return
			Else
				If Object.ReferenceEquals(reply.DataFormItem, Nothing) Then
					Return
				Else
					Me.SetValues(reply.DataFormItem)
					Return
				End If
			End If
		End Sub

		''' <summary>
		''' The string goes to the base ViewFormData overload, since the override in this class
		''' takes a DataFormItem.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return AddressLookupAndValidationCountriesViewDataForm.SpecId
			End Get
		End Property

		''' <summary>
		''' The two collections are read independently through the same guard chain. A missing or
		''' null VALIDATIONCOUNTRIES value does not keep ZIPLOOKUPCOUNTRIES from being read, and obj
		''' and f are cleared between them.
		''' </summary>
		Friend Overloads Sub SetValues(dfi As DataFormItem)

			Dim obj As Object = Nothing
			Dim f As DataFormFieldValue = Nothing

			obj = Nothing
			f = Nothing
			If dfi.TryGetValue("VALIDATIONCOUNTRIES", f) Then
				If Not Object.ReferenceEquals(f, Nothing) Then
					obj = f.Value
					If Not Object.ReferenceEquals(obj, Nothing) Then
						If Not Object.ReferenceEquals(obj, DBNull.Value) Then
							' Items is read by late binding, because obj is typed as Object at
							' this point.
							obj = obj.Items
							If Not Object.ReferenceEquals(obj, Nothing) Then
								Dim dataitemList As System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM) = New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
								' Each element is cast to DataFormItem as it is enumerated. An
								' element of another type raises InvalidCastException, and that
								' exception leaves the array unassigned.
								For Each dfiNested As DataFormItem In obj
									Dim dataitem As VALIDATIONCOUNTRIES_DATAITEM = New VALIDATIONCOUNTRIES_DATAITEM
									dataitem.SetValues(dfiNested)
									dataitemList.Add(dataitem)
								Next dfiNested
								' ToArray keeps enumeration order, so two nested items produce a
								' two-element array with the first item at index 0.
								obj = dataitemList.ToArray
								Me.VALIDATIONCOUNTRIES = CType(obj, VALIDATIONCOUNTRIES_DATAITEM())
							End If
						End If
					End If
				End If
			End If

			obj = Nothing
			f = Nothing
			If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", f) Then
				If Not Object.ReferenceEquals(f, Nothing) Then
					obj = f.Value
					If Not Object.ReferenceEquals(obj, Nothing) Then
						If Not Object.ReferenceEquals(obj, DBNull.Value) Then
							obj = obj.Items
							If Not Object.ReferenceEquals(obj, Nothing) Then
								Dim dataitemList As System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
								For Each dfiNested As DataFormItem In obj
									Dim dataitem As ZIPLOOKUPCOUNTRIES_DATAITEM = New ZIPLOOKUPCOUNTRIES_DATAITEM
									dataitem.SetValues(dfiNested)
									dataitemList.Add(dataitem)
								Next dfiNested
								obj = dataitemList.ToArray
								Me.ZIPLOOKUPCOUNTRIES = CType(obj, ZIPLOOKUPCOUNTRIES_DATAITEM())
							End If
						End If
					End If
				End If
			End If

		End Sub

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One row of VALIDATIONCOUNTRIES. SetValues reads it from a nested item, and
		''' BuildDataFormItemForSave writes it back with the same two keys.
		''' </summary>
		Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

			Private _COUNTRYID As Nullable(Of Guid)
			Private _BROWSABLE As Nullable(Of Boolean)

			Public Property COUNTRYID As Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(value As Nullable(Of Guid))
					_COUNTRYID = value
				End Set
			End Property

			Public Property BROWSABLE As Nullable(Of Boolean)
				Get
					Return _BROWSABLE
				End Get
				Set(value As Nullable(Of Boolean))
					_BROWSABLE = value
				End Set
			End Property

			Friend Overloads Sub SetValues(dfi As DataFormItem)
				Dim i As Object = Nothing
				Dim tmpInst As DataFormFieldValue = Nothing
				i = Nothing
				tmpInst = Nothing
				' The temporary is a non-nullable Guid. A successful lookup therefore always
				' leaves COUNTRYID with a value, while a failed one leaves it Nothing.
				Dim tmpGuid As Guid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
					Me.COUNTRYID = tmpGuid
				End If

				' The same holds for BROWSABLE: after a successful read it is True or False, and
				' without one it stays Nothing.
				Dim tmpBool As Boolean = False
				If dfi.TryGetValueForPropertyAssignment("BROWSABLE", tmpBool) Then
					Me.BROWSABLE = tmpBool
				End If

			End Sub

			''' <summary>
			''' Boxing a Nullable with no value gives Nothing. Unset properties are handed to
			''' SetValueIfNotNull as Nothing.
			''' </summary>
			Friend Overloads Function BuildDataFormItemForSave() As DataFormItem
				Dim di As DataFormItem = New DataFormItem
				Dim o As Object = Nothing
				o = Me.COUNTRYID
				di.SetValueIfNotNull("COUNTRYID", o)
				o = Me.BROWSABLE
				di.SetValueIfNotNull("BROWSABLE", o)
				Return di
			End Function
		End Class

		''' <summary>
		''' One row of ZIPLOOKUPCOUNTRIES. It pairs a country id with its name and uses the same
		''' read-then-save key pattern as the validation rows.
		''' </summary>
		Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

			Private _COUNTRYID As Nullable(Of Guid)
			Private _COUNTRYNAME As String

			Public Property COUNTRYID As Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(value As Nullable(Of Guid))
					_COUNTRYID = value
				End Set
			End Property

			Public Property COUNTRYNAME As String
				Get
					Return _COUNTRYNAME
				End Get
				Set(value As String)
					_COUNTRYNAME = value
				End Set
			End Property

			Friend Overloads Sub SetValues(dfi As DataFormItem)
				Dim i As Object = Nothing
				Dim tmpInst As DataFormFieldValue = Nothing
				i = Nothing
				tmpInst = Nothing
				Dim tmpGuid As Guid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
					Me.COUNTRYID = tmpGuid
				End If

				' The name is taken through the typed lookup, unlike the raw field reads used for
				' string columns in the other row types.
				Dim tmpString As String = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tmpString) Then
					Me.COUNTRYNAME = tmpString
				End If

			End Sub

			''' <summary>
			''' Writes COUNTRYID and COUNTRYNAME back under the keys SetValues reads, so a saved row
			''' reads back into the same values.
			''' </summary>
			Friend Overloads Function BuildDataFormItemForSave() As DataFormItem
				Dim di As DataFormItem = New DataFormItem
				Dim o As Object = Nothing
				o = Me.COUNTRYID
				di.SetValueIfNotNull("COUNTRYID", o)
				o = Me.COUNTRYNAME
				di.SetValueIfNotNull("COUNTRYNAME", o)
				Return di
			End Function
		End Class

	End Class

	#Region "ConstituencyCriteria"

	''' <summary>
	''' Loader for the page-expression form. It follows the same shared pattern: a request built
	''' from SpecId and no record id.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituencyCriteriaPageExpressionViewForm

		Private Sub New()
			MyBase.New
		End Sub

		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return ConstituencyCriteriaPageExpressionViewForm._specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituencyCriteriaPageExpressionViewFormData

			Dim dfiRequest As DataFormLoadRequest = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaPageExpressionViewForm.CreateRequest(provider)
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaPageExpressionViewForm.LoadData(provider, dfiRequest)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituencyCriteriaPageExpressionViewFormData

			Return DataFormServices.GetFormData(Of ConstituencyCriteriaPageExpressionViewFormData)(provider, request)
		End Function
	End Class

	''' <summary>
	''' Holds two nullable flags. Each stays Nothing unless its key is read successfully.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituencyCriteriaPageExpressionViewFormData
		Inherits ViewFormData

		Private _VSEMAPPINGMISSING As Nullable(Of Boolean)
		Private _VSETYPE As Nullable(Of Boolean)

		Public Property VSEMAPPINGMISSING As Nullable(Of Boolean)
			Get
				Return _VSEMAPPINGMISSING
			End Get
			Set(value As Nullable(Of Boolean))
				_VSEMAPPINGMISSING = value
			End Set
		End Property

		Public Property VSETYPE As Nullable(Of Boolean)
			Get
				Return _VSETYPE
			End Get
			Set(value As Nullable(Of Boolean))
				_VSETYPE = value
			End Set
		End Property

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(reply As DataFormLoadReply)
			MyBase.New
			If Object.ReferenceEquals(reply, Nothing) Then
				Return
			Else
				If Object.ReferenceEquals(reply.DataFormItem, Nothing) Then
					Return
				Else
					Me.SetValues(reply.DataFormItem)
					Return
				End If
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituencyCriteriaPageExpressionViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' tmpBool is reset to False between keys, so the VSETYPE lookup starts from the same state
		''' as the VSEMAPPINGMISSING lookup.
		''' </summary>
		Friend Overloads Sub SetValues(dfi As DataFormItem)
			Dim i As Object = Nothing
			Dim tmpInst As DataFormFieldValue = Nothing
			i = Nothing
			tmpInst = Nothing
			Dim tmpBool As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("VSEMAPPINGMISSING", tmpBool) Then
				Me.VSEMAPPINGMISSING = tmpBool
			End If

			tmpBool = False
			If dfi.TryGetValueForPropertyAssignment("VSETYPE", tmpBool) Then
				Me.VSETYPE = tmpBool
			End If

		End Sub

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	''' <summary>
	''' Loader for the spouse criteria form. It has the same request-building path as the other
	''' loaders in this file.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituencyCriteriaSpouse

		Private Sub New()
			MyBase.New
		End Sub

		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return ConstituencyCriteriaSpouse._specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituencyCriteriaSpouseData

			Dim dfiRequest As DataFormLoadRequest = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSpouse.CreateRequest(provider)
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSpouse.LoadData(provider, dfiRequest)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituencyCriteriaSpouseData

			Return DataFormServices.GetFormData(Of ConstituencyCriteriaSpouseData)(provider, request)
		End Function
	End Class

	''' <summary>
	''' Carries a single nullable flag. It is filled only when the reply's item holds that key.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituencyCriteriaSpouseData
		Inherits ViewFormData

		Private _SPOUSEISCONSTITUENT As Nullable(Of Boolean)

		Public Property SPOUSEISCONSTITUENT As Nullable(Of Boolean)
			Get
				Return _SPOUSEISCONSTITUENT
			End Get
			Set(value As Nullable(Of Boolean))
				_SPOUSEISCONSTITUENT = value
			End Set
		End Property

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(reply As DataFormLoadReply)
			MyBase.New
			If Object.ReferenceEquals(reply, Nothing) Then
				Return
			Else
				If Object.ReferenceEquals(reply.DataFormItem, Nothing) Then
					Return
				Else
					Me.SetValues(reply.DataFormItem)
					Return
				End If
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituencyCriteriaSpouse.SpecId
			End Get
		End Property

		''' <summary>
		''' SPOUSEISCONSTITUENT is assigned only when the typed lookup succeeds, so an absent key
		''' leaves it Nothing.
		''' </summary>
		Friend Overloads Sub SetValues(dfi As DataFormItem)
			Dim i As Object = Nothing
			Dim tmpInst As DataFormFieldValue = Nothing
			i = Nothing
			tmpInst = Nothing
			Dim tmpBool As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSEISCONSTITUENT", tmpBool) Then
				Me.SPOUSEISCONSTITUENT = tmpBool
			End If

		End Sub

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	''' <summary>
	''' Loader for the summary form. Its data class exposes only one numeric property.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituencyCriteriaSummaryViewForm

		Private Sub New()
			MyBase.New
		End Sub

		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return ConstituencyCriteriaSummaryViewForm._specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituencyCriteriaSummaryViewFormData

			Dim dfiRequest As DataFormLoadRequest = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSummaryViewForm.CreateRequest(provider)
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSummaryViewForm.LoadData(provider, dfiRequest)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituencyCriteriaSummaryViewFormData

			Return DataFormServices.GetFormData(Of ConstituencyCriteriaSummaryViewFormData)(provider, request)
		End Function
	End Class

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituencyCriteriaSummaryViewFormData
		Inherits ViewFormData

		''' <summary>
		''' Backing value for DUMMYFIELD. It stays Nothing unless SetValues finds a usable value.
		''' </summary>
		Private _DUMMYFIELD As Nullable(Of Integer)

		Public Property DUMMYFIELD As Nullable(Of Integer)
			Get
				Return _DUMMYFIELD
			End Get
			Set(value As Nullable(Of Integer))
				_DUMMYFIELD = value
			End Set
		End Property

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(reply As DataFormLoadReply)
			MyBase.New
			If Object.ReferenceEquals(reply, Nothing) Then
				Return
			Else
				If Object.ReferenceEquals(reply.DataFormItem, Nothing) Then
					Return
				Else
					Me.SetValues(reply.DataFormItem)
					Return
				End If
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituencyCriteriaSummaryViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' DUMMYFIELD is read raw rather than through the typed lookup. Nothing and DBNull leave it
		''' Nothing. A string goes through DataListUtility.DataListStringValueToInt, and any other
		''' value goes through CType, so a boxed Integer 5 becomes 5.
		''' </summary>
		Friend Overloads Sub SetValues(dfi As DataFormItem)

			Dim obj As Object = Nothing
			Dim f As DataFormFieldValue = Nothing

			obj = Nothing
			f = Nothing
			If dfi.TryGetValue("DUMMYFIELD", f) Then
				If Not Object.ReferenceEquals(f, Nothing) Then
					obj = f.Value
					If Not Object.ReferenceEquals(obj, Nothing) Then
						If Not Object.ReferenceEquals(obj, DBNull.Value) Then
							If TypeOf obj Is System.String Then
								Me.DUMMYFIELD = DataListUtility.DataListStringValueToInt(CType(obj, String))
							Else
								Me.DUMMYFIELD = CType(obj, Nullable(Of Integer))
							End If
						End If
					End If
				End If
			End If

		End Sub

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	#End Region

End Namespace
