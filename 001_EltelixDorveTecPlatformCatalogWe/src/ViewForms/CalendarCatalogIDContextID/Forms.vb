Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Configuration
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.CodeDom.Compiler


Namespace ViewForms.CalendarCatalogIDContextID
	''' <summary>
	''' <para>DataFormName: CalendarViewForm</para>
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CalendarViewFormData
		Inherits ViewFormData

		''' <summary>
		''' The backing fields are Nullable so that a value that was never loaded (Nothing) stays
		''' distinct from Guid.Empty.
		''' </summary>
		Private _CALENDARID As Nullable(Of Guid)

		Private _CALENDARCONTEXTID As Nullable(Of Guid)

		Private _CALENDARSPECXML As String

		''' <summary>
		''' DATASOURCES is a public field that only SetValues fills from a load. It stays Nothing
		''' until a load supplies it.
		''' </summary>
		Public DATASOURCES As CalendarViewFormData.DATASOURCES_DATAITEM()

		Public Property CALENDARID() As Nullable(Of Guid)
			Get
				Return _CALENDARID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_CALENDARID = value
			End Set
		End Property

		Public Property CALENDARCONTEXTID() As Nullable(Of Guid)
			Get
				Return _CALENDARCONTEXTID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_CALENDARCONTEXTID = value
			End Set
		End Property

		Public Property CALENDARSPECXML() As String
			Get
				Return _CALENDARSPECXML
			End Get
			Set(ByVal value As String)
				_CALENDARSPECXML = value
			End Set
		End Property

		''' <summary>
		''' Construct a Data Form Data object for use when saving data.
		''' </summary>
		Public Sub New()
			' Initialize a new instance of the class.
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a
		''' DataFormLoadReply.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' Initialize a new instance of the class.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				' A Nothing reply, or one without a DataFormItem, gives an object whose properties
				' are all Nothing. No exception is raised.
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a serialized
		''' DataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' The SetValuesFromDataFormItem overload that takes a string is declared on FormData.
			' The cast makes the call resolve to that overload instead of the DataFormItem
			' override in this class.
			DirectCast(Me, FormData).SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Get the unique DataFormID value for this form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' This returns the SpecId of CalendarViewForm, so this data class and that form
				' report one DataFormID.
				Return CalendarViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Only fields found in dfi are written. Calling this again on the same object overwrites
		''' those fields and keeps every other property from the earlier load.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim v_CALENDARID As Guid
			Dim v_CALENDARCONTEXTID As Guid
			Dim v_CALENDARSPECXML As String


			v_CALENDARID = Guid.Empty
			' The Guid.Empty seed is never copied by itself, because CALENDARID is assigned only
			' when the lookup succeeds. A missing field leaves the property Nothing on a new
			' instance rather than Guid.Empty.
			If dfi.TryGetValueForPropertyAssignment( _
				"CALENDARID", v_CALENDARID) Then
				CALENDARID = v_CALENDARID
			Else
				' Not setting value
			End If

			v_CALENDARCONTEXTID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment( _
				"CALENDARCONTEXTID", v_CALENDARCONTEXTID) Then
				CALENDARCONTEXTID = v_CALENDARCONTEXTID
			Else
				' Not setting value
			End If

			v_CALENDARSPECXML = Nothing
			If dfi.TryGetValueForPropertyAssignment( _
				"CALENDARSPECXML", v_CALENDARSPECXML) Then
				CALENDARSPECXML = v_CALENDARSPECXML
			Else
				' Not setting value
			End If

			val = Nothing
			fieldValue = Nothing
			' DATASOURCES is assigned only when the field is present, not Nothing, not DBNull and
			' has Items. In every other case it keeps its previous value, which is Nothing on a
			' new instance. An empty Items collection gives an empty array, not Nothing.
			If dfi.TryGetValue("DATASOURCES", fieldValue) Then
				If fieldValue IsNot Nothing Then
					val = fieldValue.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						' val is declared as Object, so Items is bound at run time. A field value
						' with no Items member throws MissingMemberException here instead of
						' failing at compile time.
						val = val.Items
						If val IsNot Nothing Then
							Dim listval As List(Of CalendarViewFormData.DATASOURCES_DATAITEM) = New List(Of CalendarViewFormData.DATASOURCES_DATAITEM)()
							' Each element is converted to DataFormItem as the loop runs. An
							' element of any other type throws InvalidCastException, and
							' DATASOURCES keeps its previous value even though the scalar fields
							' above are already set.
							For Each item As DataFormItem In val
								Dim listItem As CalendarViewFormData.DATASOURCES_DATAITEM = New CalendarViewFormData.DATASOURCES_DATAITEM()
								listItem.SetValues(item)
								listval.Add(listItem)
							Next
							' The list becomes an array because DATASOURCES is typed as an array,
							' so the DirectCast on the next line matches the actual type.
							val = listval.ToArray()
							Me.DATASOURCES = DirectCast(val, CalendarViewFormData.DATASOURCES_DATAITEM())
						End If
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' Set values in the object from a serialized DataFormItem.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' This is the public entry point for an already parsed item. It adds nothing to
			' SetValues, so both paths fill fields the same way.
			SetValues(dataFormItem)
		End Sub


		''' <summary>
		''' DATASOURCES dataitem.
		''' </summary>
		Public NotInheritable Class DATASOURCES_DATAITEM

			Private _ID As Nullable(Of Guid)

			Private _NAME As String

			''' <summary>
			''' COLORSTYLE holds the converted integer. It is Nothing when the field was absent,
			''' Nothing or DBNull.
			''' </summary>
			Private _COLORSTYLE As Nullable(Of Int32)

			Private _DRAGANDDROP As Nullable(Of Boolean)

			Private _HASFILTERS As Nullable(Of Boolean)

			Private _SHOWLEGEND As Nullable(Of Boolean)

			Private _ENABLED As Nullable(Of Boolean)

			''' <summary>
			''' EVENTACTIONS stays Nothing unless the item carried an EVENTACTIONS field with Items.
			''' </summary>
			Public EVENTACTIONS As CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM()

			Public Property ID() As Nullable(Of Guid)
				Get
					Return _ID
				End Get
				Set(ByVal value As Nullable(Of Guid))
					_ID = value
				End Set
			End Property

			Public Property NAME() As String
				Get
					Return _NAME
				End Get
				Set(ByVal value As String)
					_NAME = value
				End Set
			End Property

			Public Property COLORSTYLE() As Nullable(Of Int32)
				Get
					Return _COLORSTYLE
				End Get
				Set(ByVal value As Nullable(Of Int32))
					_COLORSTYLE = value
				End Set
			End Property

			Public Property DRAGANDDROP() As Nullable(Of Boolean)
				Get
					Return _DRAGANDDROP
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					_DRAGANDDROP = value
				End Set
			End Property

			Public Property HASFILTERS() As Nullable(Of Boolean)
				Get
					Return _HASFILTERS
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					_HASFILTERS = value
				End Set
			End Property

			Public Property SHOWLEGEND() As Nullable(Of Boolean)
				Get
					Return _SHOWLEGEND
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					_SHOWLEGEND = value
				End Set
			End Property

			Public Property ENABLED() As Nullable(Of Boolean)
				Get
					Return _ENABLED
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					_ENABLED = value
				End Set
			End Property

			''' <summary>
			''' The same rules apply as in the outer SetValues: only fields found in dfi are
			''' written. EVENTACTIONS is built one level deeper in the same way as DATASOURCES.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim val As Object = Nothing
				Dim fieldValue As DataFormFieldValue = Nothing
				Dim v_ID As Guid
				Dim v_NAME As String
				Dim v_DRAGANDDROP As Boolean
				Dim v_HASFILTERS As Boolean
				Dim v_SHOWLEGEND As Boolean
				Dim v_ENABLED As Boolean

				v_ID = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment( _
					"ID", v_ID) Then
					ID = v_ID
				Else
					' Not setting value
				End If

				v_NAME = Nothing
				If dfi.TryGetValueForPropertyAssignment( _
					"NAME", v_NAME) Then
					NAME = v_NAME
				Else
					' Not setting value
				End If

				' COLORSTYLE is read by hand, not through TryGetValueForPropertyAssignment, which
				' lets a string value be parsed. A missing, Nothing or DBNull value leaves the
				' property untouched.
				val = Nothing
				fieldValue = Nothing
				If dfi.TryGetValue("COLORSTYLE", fieldValue) Then
					If fieldValue IsNot Nothing Then
						val = fieldValue.Value
						If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
							' String values go through the data-list parser. Any other value is
							' converted directly to Nullable(Of Int32), and a value that cannot be
							' converted throws InvalidCastException.
							If TypeOf val Is String Then
								COLORSTYLE = DataListUtility.DataListStringValueToInt(CType(val, String))
							Else
								COLORSTYLE = CType(val, Nullable(Of Int32))
							End If
						End If
					End If
				End If

				' The flag is seeded False, but as with the Guid fields only a successful lookup
				' is copied. A missing flag therefore stays Nothing, and the property keeps three
				' states: True, False and not loaded.
				v_DRAGANDDROP = False
				If dfi.TryGetValueForPropertyAssignment( _
					"DRAGANDDROP", v_DRAGANDDROP) Then
					DRAGANDDROP = v_DRAGANDDROP
				Else
					' Not setting value
				End If

				v_HASFILTERS = False
				If dfi.TryGetValueForPropertyAssignment( _
					"HASFILTERS", v_HASFILTERS) Then
					HASFILTERS = v_HASFILTERS
				Else
					' Not setting value
				End If

				v_SHOWLEGEND = False
				If dfi.TryGetValueForPropertyAssignment( _
					"SHOWLEGEND", v_SHOWLEGEND) Then
					SHOWLEGEND = v_SHOWLEGEND
				Else
					' Not setting value
				End If

				v_ENABLED = False
				If dfi.TryGetValueForPropertyAssignment( _
					"ENABLED", v_ENABLED) Then
					ENABLED = v_ENABLED
				Else
					' Not setting value
				End If

				' This resets the temporaries that the COLORSTYLE block may have set, so the
				' EVENTACTIONS block starts from Nothing whatever was read above.
				val = Nothing
				fieldValue = Nothing
				If dfi.TryGetValue("EVENTACTIONS", fieldValue) Then
					If fieldValue IsNot Nothing Then
						val = fieldValue.Value
						If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
							val = val.Items
							If val IsNot Nothing Then
								Dim listval As List(Of CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM) = New List(Of CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM)()
								For Each item As DataFormItem In val
									Dim listItem As CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM = New CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM()
									listItem.SetValues(item)
									listval.Add(listItem)
								Next
								val = listval.ToArray()
								Me.EVENTACTIONS = DirectCast(val, CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM())
							End If
						End If
					End If
				End If

			End Sub

			''' <summary>
			''' This builds the save shape of one data source. Scalars are written first, then
			''' EVENTACTIONS is converted to nested DataFormItem objects, all under the same field
			''' names that SetValues reads.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim val As Object = Nothing
				Dim result As DataFormItem = New DataFormItem()

				val = Me.ID
				result.SetValueIfNotNull("ID", val)
				val = Me.NAME
				result.SetValueIfNotNull("NAME", val)
				val = Me.COLORSTYLE
				result.SetValueIfNotNull("COLORSTYLE", val)
				val = Me.DRAGANDDROP
				result.SetValueIfNotNull("DRAGANDDROP", val)
				val = Me.HASFILTERS
				result.SetValueIfNotNull("HASFILTERS", val)
				val = Me.SHOWLEGEND
				result.SetValueIfNotNull("SHOWLEGEND", val)
				val = Me.ENABLED
				result.SetValueIfNotNull("ENABLED", val)

				' When EVENTACTIONS is Nothing, val stays Nothing and is passed on unchanged. An
				' empty array becomes an empty DataFormItem array.
				val = Me.EVENTACTIONS
				If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
					Dim list As List(Of DataFormItem) = New List(Of DataFormItem)()

					' Each element is rebuilt with its own BuildDataFormItemForSave, so the saved
					' item holds DataFormItem objects rather than the typed ones. A Nothing
					' element throws NullReferenceException here.
					For Each item As CalendarViewFormData.DATASOURCES_DATAITEM.EVENTACTIONS_DATAITEM In val
						list.Add( item.BuildDataFormItemForSave() )
					Next
					val = list.ToArray()
				End If
				result.SetValueIfNotNull("EVENTACTIONS", val)

				Return result
			End Function

			''' <summary>
			''' This is the innermost item type. It has no nested collections, so reading and saving
			''' it touch only scalar fields.
			''' </summary>
			Public NotInheritable Class EVENTACTIONS_DATAITEM
				Private _ID As Nullable(Of Guid)

				Private _PARENTID As Nullable(Of Guid)

				Private _NAME As String

				Private _IMAGEURL As String

				Private _ACTIONGROUP As Nullable(Of Boolean)

				Public Property ID() As Nullable(Of Guid)
					Get
						Return _ID
					End Get
					Set(ByVal value As Nullable(Of Guid))
						_ID = value
					End Set
				End Property

				Public Property PARENTID() As Nullable(Of Guid)
					Get
						Return _PARENTID
					End Get
					Set(ByVal value As Nullable(Of Guid))
						_PARENTID = value
					End Set
				End Property

				Public Property NAME() As String
					Get
						Return _NAME
					End Get
					Set(ByVal value As String)
						_NAME = value
					End Set
				End Property

				Public Property IMAGEURL() As String
					Get
						Return _IMAGEURL
					End Get
					Set(ByVal value As String)
						_IMAGEURL = value
					End Set
				End Property

				Public Property ACTIONGROUP() As Nullable(Of Boolean)
					Get
						Return _ACTIONGROUP
					End Get
					Set(ByVal value As Nullable(Of Boolean))
						_ACTIONGROUP = value
					End Set
				End Property

				''' <summary>
				''' This is the leaf reader for five scalar fields, each assigned only when its
				''' lookup succeeds.
				''' </summary>
				Friend Sub SetValues(ByVal dfi As DataFormItem)
					Dim val As Object = Nothing
					Dim fieldValue As DataFormFieldValue = Nothing
					Dim v_ID As Guid
					Dim v_PARENTID As Guid
					Dim v_NAME As String
					Dim v_IMAGEURL As String
					Dim v_ACTIONGROUP As Boolean


					v_ID = Guid.Empty
					If dfi.TryGetValueForPropertyAssignment( _
						"ID", v_ID) Then
						ID = v_ID
					Else
						' Not setting value
					End If

					v_PARENTID = Guid.Empty
					If dfi.TryGetValueForPropertyAssignment( _
						"PARENTID", v_PARENTID) Then
						PARENTID = v_PARENTID
					Else
						' Not setting value
					End If

					v_NAME = Nothing
					If dfi.TryGetValueForPropertyAssignment( _
						"NAME", v_NAME) Then
						NAME = v_NAME
					Else
						' Not setting value
					End If

					v_IMAGEURL = Nothing
					If dfi.TryGetValueForPropertyAssignment( _
						"IMAGEURL", v_IMAGEURL) Then
						IMAGEURL = v_IMAGEURL
					Else
						' Not setting value
					End If

					v_ACTIONGROUP = False
					If dfi.TryGetValueForPropertyAssignment( _
						"ACTIONGROUP", v_ACTIONGROUP) Then
						ACTIONGROUP = v_ACTIONGROUP
					Else
						' Not setting value
					End If

				End Sub

				''' <summary>
				''' This is the leaf level. With no nested lists, only the five scalar fields are
				''' written.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As DataFormItem
					Dim val As Object = Nothing
					Dim result As DataFormItem = New DataFormItem()

					val = Me.ID
					result.SetValueIfNotNull("ID", val)
					val = Me.PARENTID
					result.SetValueIfNotNull("PARENTID", val)
					val = Me.NAME
					result.SetValueIfNotNull("NAME", val)
					val = Me.IMAGEURL
					result.SetValueIfNotNull("IMAGEURL", val)
					val = Me.ACTIONGROUP
					result.SetValueIfNotNull("ACTIONGROUP", val)


					Return result
				End Function
			End Class
		End Class
	End Class

End Namespace

Namespace ViewForms.CatalogItem
	''' <summary>
	''' <para>DataFormName: CatalogItemXmlViewForm</para>
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CatalogItemXmlViewForm


		''' <summary>
		''' Internal storage for the SpecId property.
		''' </summary>
		Private Shared ReadOnly _specId As Guid


		''' <summary>
		''' The class has only Shared members. The private constructor stops anyone from creating an
		''' instance.
		''' </summary>
		Private Sub New()
			' Suppress compiler-generated public constructor.
		End Sub

		''' <summary>
		''' The unique DataFormID value for this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property



		''' <summary>
		''' Create a DataFormLoadRequest for this form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request is tied to this form through _specId, the same value that SpecId and the
			' data class's DataFormInstanceID report.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function


		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="recordId">The data identifier of the record to load.</param>
		Public Shared Function LoadData( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordId As String _
			) As CatalogItemXmlViewFormData
			' Create the LoadRequest:
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CatalogItemXmlViewForm.CreateRequest(provider)
			' RecordID is the only request field set here. Everything else comes from
			' CreateRequest.
			request.RecordID = recordId
			' Both overloads end in the same GetFormData call, so loading by id and loading by a
			' prepared request give the same result type.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="request">The LoadRequest to send to the server.</param>
		Public Shared Function LoadData( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As ServiceProxy.DataFormLoadRequest _
			) As CatalogItemXmlViewFormData
			' Passing a caller-built request lets callers set other request fields before the
			' load. The generic argument fixes the type the reply is read into.
			Return DataFormServices.GetFormData(Of CatalogItemXmlViewFormData)(provider, request)
		End Function

	End Class

	''' <summary>
	''' <para>DataFormName: CatalogItemXmlViewForm</para>
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CatalogItemXmlViewFormData
		Inherits ViewFormData

		Private _ITEMNAME As String

		Private _ITEMXML As String

		Public Property ITEMNAME() As String
			Get
				Return _ITEMNAME
			End Get
			Set(ByVal value As String)
				_ITEMNAME = value
			End Set
		End Property

		Public Property ITEMXML() As String
			Get
				Return _ITEMXML
			End Get
			Set(ByVal value As String)
				_ITEMXML = value
			End Set
		End Property


		''' <summary>
		''' Construct a Data Form Data object for use when saving data.
		''' </summary>
		Public Sub New()
			' Initialize a new instance of the class.
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a
		''' DataFormLoadReply.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' Initialize a new instance of the class.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				' A Nothing reply, or one without a DataFormItem, leaves both properties Nothing.
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a serialized
		''' DataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' As in the calendar class, the cast selects the FormData overload that takes a
			' string.
			DirectCast(Me, FormData).SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Get the unique DataFormID value for this form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' This returns the same SpecId that CatalogItemXmlViewForm requests use, so loads
				' and data agree on the form.
				Return CatalogItemXmlViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' There are two string fields, and a missing field leaves its property Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim v_ITEMNAME As String
			Dim v_ITEMXML As String


			v_ITEMNAME = Nothing
			If dfi.TryGetValueForPropertyAssignment( _
				"ITEMNAME", v_ITEMNAME) Then
				ITEMNAME = v_ITEMNAME
			Else
				' Not setting value
			End If

			v_ITEMXML = Nothing
			If dfi.TryGetValueForPropertyAssignment( _
				"ITEMXML", v_ITEMXML) Then
				ITEMXML = v_ITEMXML
			Else
				' Not setting value
			End If

		End Sub

		''' <summary>
		''' Set values in the object from a serialized DataFormItem.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace

Namespace ViewForms.CodeTable
	''' <summary>
	''' <para>DataFormName: CodeTableEntryListPageExpressionViewForm</para>
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CodeTableEntryListPageExpressionViewForm


		''' <summary>
		''' Internal storage for the SpecId property.
		''' </summary>
		Private Shared ReadOnly _specId As Guid


		''' <summary>
		''' The class has only Shared members, so no instance is ever needed.
		''' </summary>
		Private Sub New()
			' Suppress compiler-generated public constructor.
		End Sub

		''' <summary>
		''' The unique DataFormID value for this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property



		''' <summary>
		''' Create a DataFormLoadRequest for this form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function


		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="recordId">The data identifier of the record to load.</param>
		Public Shared Function LoadData( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordId As String _
			) As CodeTableEntryListPageExpressionViewFormData
			' Create the LoadRequest:
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CodeTableEntryListPageExpressionViewForm.CreateRequest(provider)
			' RecordID is the only request field set here. Everything else comes from
			' CreateRequest.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="request">The LoadRequest to send to the server.</param>
		Public Shared Function LoadData( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As ServiceProxy.DataFormLoadRequest _
			) As CodeTableEntryListPageExpressionViewFormData
			' The generic argument fixes the type the reply is read into. The request may have
			' been prepared by the caller.
			Return DataFormServices.GetFormData(Of CodeTableEntryListPageExpressionViewFormData)(provider, request)
		End Function

	End Class

	''' <summary>
	''' <para>DataFormName: CodeTableEntryListPageExpressionViewForm</para>
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CodeTableEntryListPageExpressionViewFormData
		Inherits ViewFormData

		Private _CODETABLENAME As String

		Private _DBTABLENAME As String

		Private _ALLOWADD As Nullable(Of Boolean)

		Private _ALLOWUPDATE As Nullable(Of Boolean)

		Private _ALLOWDELETE As Nullable(Of Boolean)

		Public Property CODETABLENAME() As String
			Get
				Return _CODETABLENAME
			End Get
			Set(ByVal value As String)
				_CODETABLENAME = value
			End Set
		End Property

		Public Property DBTABLENAME() As String
			Get
				Return _DBTABLENAME
			End Get
			Set(ByVal value As String)
				_DBTABLENAME = value
			End Set
		End Property

		Public Property ALLOWADD() As Nullable(Of Boolean)
			Get
				Return _ALLOWADD
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ALLOWADD = value
			End Set
		End Property

		Public Property ALLOWUPDATE() As Nullable(Of Boolean)
			Get
				Return _ALLOWUPDATE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ALLOWUPDATE = value
			End Set
		End Property

		Public Property ALLOWDELETE() As Nullable(Of Boolean)
			Get
				Return _ALLOWDELETE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ALLOWDELETE = value
			End Set
		End Property


		''' <summary>
		''' Construct a Data Form Data object for use when saving data.
		''' </summary>
		Public Sub New()
			' Initialize a new instance of the class.
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a
		''' DataFormLoadReply.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' Initialize a new instance of the class.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				' A Nothing reply, or one without a DataFormItem, leaves every property Nothing.
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a serialized
		''' DataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' As in the calendar class, the cast selects the FormData overload that takes a
			' string.
			DirectCast(Me, FormData).SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Get the unique DataFormID value for this form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return CodeTableEntryListPageExpressionViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Two strings and three flags are read, each assigned only when its lookup succeeds.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim v_CODETABLENAME As String
			Dim v_DBTABLENAME As String
			Dim v_ALLOWADD As Boolean
			Dim v_ALLOWUPDATE As Boolean
			Dim v_ALLOWDELETE As Boolean


			v_CODETABLENAME = Nothing
			If dfi.TryGetValueForPropertyAssignment( _
				"CODETABLENAME", v_CODETABLENAME) Then
				CODETABLENAME = v_CODETABLENAME
			Else
				' Not setting value
			End If

			v_DBTABLENAME = Nothing
			If dfi.TryGetValueForPropertyAssignment( _
				"DBTABLENAME", v_DBTABLENAME) Then
				DBTABLENAME = v_DBTABLENAME
			Else
				' Not setting value
			End If

			' The flags use the same seed-then-copy pattern, so a missing flag stays Nothing
			' rather than False.
			v_ALLOWADD = False
			If dfi.TryGetValueForPropertyAssignment( _
				"ALLOWADD", v_ALLOWADD) Then
				ALLOWADD = v_ALLOWADD
			Else
				' Not setting value
			End If

			v_ALLOWUPDATE = False
			If dfi.TryGetValueForPropertyAssignment( _
				"ALLOWUPDATE", v_ALLOWUPDATE) Then
				ALLOWUPDATE = v_ALLOWUPDATE
			Else
				' Not setting value
			End If

			v_ALLOWDELETE = False
			If dfi.TryGetValueForPropertyAssignment( _
				"ALLOWDELETE", v_ALLOWDELETE) Then
				ALLOWDELETE = v_ALLOWDELETE
			Else
				' Not setting value
			End If

		End Sub

		''' <summary>
		''' Set values in the object from a serialized DataFormItem.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class

	''' <summary>
	''' This is the loader for CodeTablePageExpressionViewForm. It follows the same pattern as the
	''' classes above: SpecId, CreateRequest and two LoadData overloads.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CodeTablePageExpressionViewForm


		''' <summary>
		''' Internal storage for the SpecId property.
		''' </summary>
		Private Shared ReadOnly _specId As Guid


		''' <summary>
		''' The class has only Shared members, so no instance is ever needed.
		''' </summary>
		Private Sub New()
			' Suppress compiler-generated public constructor.
		End Sub

		''' <summary>
		''' The unique DataFormID value for this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Create a DataFormLoadRequest for this form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="recordId">The data identifier of the record to load.</param>
		Public Shared Function LoadData( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordId As String _
			) As CodeTablePageExpressionViewFormData
			' Create the LoadRequest:
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CodeTablePageExpressionViewForm.CreateRequest(provider)
			' RecordID is the only request field set here. Everything else comes from
			' CreateRequest.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="request">The LoadRequest to send to the server.</param>
		Public Shared Function LoadData( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As ServiceProxy.DataFormLoadRequest _
			) As CodeTablePageExpressionViewFormData
			' The generic argument fixes the type the reply is read into.
			Return DataFormServices.GetFormData(Of CodeTablePageExpressionViewFormData)(provider, request)
		End Function
	End Class

	''' <summary>
	''' This is the data for CodeTablePageExpressionViewForm and holds a single NAME field.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CodeTablePageExpressionViewFormData
		Inherits ViewFormData

		Private _NAME As String

		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		''' <summary>
		''' Construct a Data Form Data object for use when saving data.
		''' </summary>
		Public Sub New()
			' Initialize a new instance of the class.
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a
		''' DataFormLoadReply.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' Initialize a new instance of the class.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				' A Nothing reply, or one without a DataFormItem, leaves NAME Nothing.
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Construct a Data Form Data object with data returned from a serialized
		''' DataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' As in the calendar class, the cast selects the FormData overload that takes a
			' string.
			DirectCast(Me, FormData).SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Get the unique DataFormID value for this form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return CodeTablePageExpressionViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Only NAME is read, and any other field in dfi is ignored.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing
			' Temporary variable for typesafely setting properties:
			Dim v_NAME As String

			v_NAME = Nothing
			If dfi.TryGetValueForPropertyAssignment( _
				"NAME", v_NAME) Then
				NAME = v_NAME
			Else
				' Not setting value
			End If

		End Sub

		''' <summary>
		''' Set values in the object from a serialized DataFormItem.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class

	''' <summary>
	''' This is the loader for CodeTableViewForm, and its LoadData overloads return
	''' CodeTableViewFormData.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CodeTableViewForm


		''' <summary>
		''' Internal storage for the SpecId property.
		''' </summary>
		Private Shared ReadOnly _specId As Guid


		''' <summary>
		''' The class has only Shared members, so no instance is ever needed.
		''' </summary>
		Private Sub New()
			' Suppress compiler-generated public constructor.
		End Sub

		''' <summary>
		''' The unique DataFormID value for this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Create a DataFormLoadRequest for this form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="recordId">The data identifier of the record to load.</param>
		Public Shared Function LoadData( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordId As String _
			) As CodeTableViewFormData
			' Create the LoadRequest:
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CodeTableViewForm.CreateRequest(provider)
			' RecordID is the only request field set here. Everything else comes from
			' CreateRequest.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Load data for a View Form.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to use to communicate with the server.</param>
		''' <param name="request">The LoadRequest to send to the server.</param>
		Public Shared Function LoadData( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As ServiceProxy.DataFormLoadRequest _
			) As CodeTableViewFormData
			' The generic argument fixes the type the reply is read into.
			Return DataFormServices.GetFormData(Of CodeTableViewFormData)(provider, request)
		End Function
	End Class

End Namespace
