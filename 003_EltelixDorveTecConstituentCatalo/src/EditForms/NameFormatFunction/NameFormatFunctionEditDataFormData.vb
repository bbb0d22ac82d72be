' Carries the fields of a name-format-function edit form between the web service's DataFormItem
' shape and typed properties. Loading goes one way: each constructor that receives data hands it
' to SetValues. SetValues fills the scalar properties and turns the NAMEFORMATFIELDS and
' NAMEFORMATFUNCTIONDETAILS collections into arrays of nested item classes, each item filled by
' its own SetValues. Saving goes the other way: ToDataFormItem calls BuildDataFormItemForSave,
' which asks every detail item to build its own child DataFormItem. NAMEFORMATFIELDS and ISUK are
' only read, while the save item carries the details, NAMEEXAMPLE and ISJOINTFUNCTION.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.NameFormatFunction

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class NameFormatFunctionEditDataFormData
		Inherits EditFormData

		''' <summary>
		''' Stays Nothing until a load supplies the NAMEFORMATFIELDS field; SetValues replaces the
		''' whole array rather than merging into it.
		''' </summary>
		Public NAMEFORMATFIELDS As NAMEFORMATFIELDS_DATAITEM()
		''' <summary>
		''' Nullable, so Nothing marks a value that no load has supplied.
		''' </summary>
		Private _ISUK As Boolean?
		''' <summary>
		''' Array built by SetValues and sent back by BuildDataFormItemForSave in the same element
		''' order.
		''' </summary>
		Public NAMEFORMATFUNCTIONDETAILS As NAMEFORMATFUNCTIONDETAILS_DATAITEM()
		Private _NAMEEXAMPLE As String
		''' <summary>
		''' Nullable: Nothing means no load supplied it, and BuildDataFormItemForSave then passes
		''' Nothing for ISJOINTFUNCTION.
		''' </summary>
		Private _ISJOINTFUNCTION As Boolean?

		Public Sub New()
			' Starts with no record ID and no field values; callers set the properties directly.
			MyBase.New(CType(Nothing, String))
		End Sub

		#Region "Additional Load Constructors"

		''' <summary>
		''' Create a new NameFormatFunctionEditDataFormData from the result of the data form Load service method.
		''' </summary>
		''' <param name="reply">The reply returned by the web service.</param>
		''' <param name="request">The request that was sent to the web service.</param>
		''' <remarks>This constructor is useful when a subclass needs to call a non-standard load service.</remarks>
		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			' The record ID comes from the request, not the reply, so it is set even when the
			' reply carries no data.
			MyBase.New(request.RecordID)

			' A missing reply or item leaves every property Nothing instead of throwing; only the
			' record ID is kept.
			If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then
				Return
			End If

			SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' Builds the object straight from an item already in hand; passing Nothing yields an
		''' instance with all properties unset.
		''' </summary>
		Public Sub New(dfi As DataFormItem)
			If dfi Is Nothing Then
				Return
			End If

			SetValues(dfi)
		End Sub

		''' <summary>
		''' Create a new instance of the NameFormatFunctionEditDataFormData from the XML representation of a data form item.
		''' </summary>
		''' <param name="dataFormItemXml">The DataFormItem XML element as a string.</param>
		''' <exception cref="System.ArgumentException">Thrown if <paramref name="dataFormItemXml"/>
		'''  is null or empty.</exception>
		Public Sub New(dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		#End Region


		Public Property ISUK As Boolean?
			Get
				Return Me._ISUK
			End Get
			Set
				Me._ISUK = Value
			End Set
		End Property

		Public Property NAMEEXAMPLE As String
			Get
				Return Me._NAMEEXAMPLE
			End Get
			Set
				Me._NAMEEXAMPLE = Value
			End Set
		End Property

		Public Property ISJOINTFUNCTION As Boolean?
			Get
				Return Me._ISJOINTFUNCTION
			End Get
			Set
				Me._ISJOINTFUNCTION = Value
			End Set
		End Property

		''' <summary>
		''' Returns the spec ID held by NameFormatFunctionEditDataForm, the same value for every
		''' instance.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return NameFormatFunctionEditDataForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Saving goes through BuildDataFormItemForSave, so its field list decides what is sent.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		#Region "DataFormData Functions"

		''' <summary>
		''' Copies each known field from dfi into the matching property. A field the item lacks
		''' leaves its property as it was, so calling this on a filled instance overwrites only the
		''' fields present. dfi must not be Nothing, since its methods are called directly.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim sValue As String = Nothing
			Dim objValue As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim dataItems As System.Collections.Generic.List(Of NAMEFORMATFIELDS_DATAITEM)
			Dim dataItemDfi As DataFormItem
			Dim dataItem As NAMEFORMATFIELDS_DATAITEM
			Dim dataItems2 As System.Collections.Generic.List(Of NAMEFORMATFUNCTIONDETAILS_DATAITEM)
			Dim dataItemDfi2 As DataFormItem
			Dim dataItem2 As NAMEFORMATFUNCTIONDETAILS_DATAITEM

			objValue = Nothing
			dfv = Nothing

			' The collection arrives as a field whose value holds an Items list of child
			' DataFormItems, each converted by NAMEFORMATFIELDS_DATAITEM.SetValues.
			If dfi.TryGetValue("NAMEFORMATFIELDS", dfv) Then
				If (dfv IsNot Nothing) Then
					objValue = dfv.Value

					' A DBNull or absent value leaves NAMEFORMATFIELDS untouched; an Items list
					' with no entries yields a zero-length array, not Nothing.
					If (objValue IsNot Nothing) AndAlso (Not objValue Is DBNull.Value) Then
						' Late-bound: Items is looked up at run time on whatever type the field
						' value holds.
						objValue = objValue.Items

						If (objValue IsNot Nothing) Then
							dataItems = New System.Collections.Generic.List(Of NAMEFORMATFIELDS_DATAITEM)()
							' Order is kept: the first child item becomes element 0, the next
							' element 1, and so on.
							For Each dataItemDfi In CType(objValue, System.Collections.IEnumerable)
								dataItem = New NAMEFORMATFIELDS_DATAITEM()
								dataItem.SetValues(dataItemDfi)
								dataItems.Add(dataItem)
							Next

							objValue = dataItems.ToArray()
							Me.NAMEFORMATFIELDS = CType(objValue, NAMEFORMATFIELDS_DATAITEM())
						End If
					End If
				End If
			End If

			' A Boolean initialised with Nothing is False. The property is set only when the try
			' call returns True, so a missing ISUK stays Nothing rather than becoming False.
			Dim bValue As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISUK", bValue) Then
				Me.ISUK = bValue
			End If

			objValue = Nothing
			dfv = Nothing

			' Same shape as NAMEFORMATFIELDS above: for example, a field holding two child items
			' ends as a two-element array, each element filled by
			' NAMEFORMATFUNCTIONDETAILS_DATAITEM.SetValues.
			If dfi.TryGetValue("NAMEFORMATFUNCTIONDETAILS", dfv) Then
				If (dfv IsNot Nothing) Then
					objValue = dfv.Value

					If (objValue IsNot Nothing) AndAlso (Not objValue Is DBNull.Value) Then
						objValue = objValue.Items

						If (objValue IsNot Nothing) Then
							dataItems2 = New System.Collections.Generic.List(Of NAMEFORMATFUNCTIONDETAILS_DATAITEM)()
							For Each dataItemDfi2 In CType(objValue, System.Collections.IEnumerable)
								dataItem2 = New NAMEFORMATFUNCTIONDETAILS_DATAITEM()
								dataItem2.SetValues(dataItemDfi2)
								dataItems2.Add(dataItem2)
							Next

							objValue = dataItems2.ToArray()
							Me.NAMEFORMATFUNCTIONDETAILS = CType(objValue, NAMEFORMATFUNCTIONDETAILS_DATAITEM())
						End If
					End If
				End If
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAMEEXAMPLE", sValue) Then
				Me.NAMEEXAMPLE = sValue
			End If

			' Reset before reuse so the ISUK result is not the starting value of this call.
			bValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISJOINTFUNCTION", bValue) Then
				Me.ISJOINTFUNCTION = bValue
			End If
		End Sub

		''' <summary>
		''' Builds a fresh item on each call, so later property changes never alter one already
		''' returned.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem()
			Dim objValue As Object = Nothing
			Dim intDfi As DataFormItem
			Dim dfiList As System.Collections.Generic.List(Of DataFormItem)
			Dim dataItem As NAMEFORMATFUNCTIONDETAILS_DATAITEM

			' When the array is Nothing, objValue stays Nothing and is handed to SetValueIfNotNull
			' as is. Otherwise each detail becomes a child DataFormItem in array order; for
			' example, three details give a three-element DataFormItem array.
			objValue = NAMEFORMATFUNCTIONDETAILS
			If (Not objValue Is Nothing AndAlso Not objValue Is DBNull.Value) Then
				dfiList = New System.Collections.Generic.List(Of DataFormItem)()
				For Each dataItem In CType(objValue, System.Collections.IEnumerable)
					intDfi = dataItem.BuildDataFormItemForSave()
					dfiList.Add(intDfi)
				Next

				objValue = dfiList.ToArray()
			End If

			dfi.SetValueIfNotNull("NAMEFORMATFUNCTIONDETAILS", objValue)

			objValue = NAMEEXAMPLE
			dfi.SetValueIfNotNull("NAMEEXAMPLE", objValue)

			objValue = ISJOINTFUNCTION
			dfi.SetValueIfNotNull("ISJOINTFUNCTION", objValue)
			Return dfi
		End Function

		''' <summary>
		''' Overrides the base hook so that loading through the base class ends in the same
		''' SetValues as the constructors.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		#End Region

		''' <summary>
		''' One row of the NAMEFORMATFIELDS collection; it is filled by SetValues and can build a
		''' child item, though the outer save does not call it.
		''' </summary>
		Public NotInheritable Class NAMEFORMATFIELDS_DATAITEM
			Private _ID As Guid?
			Private _FIELDCODE As Int64?
			Private _EXAMPLE As String
			Private _SEQUENCE As Int64?

			''' <summary>
			''' This property can be used to specify an ID in an add/update operation.
			''' </summary>
			Public Property ID As Guid?
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property


			Public Property FIELDCODE As Int64?
				Get
					Return Me._FIELDCODE
				End Get
				Set
					Me._FIELDCODE = value
				End Set
			End Property


			Public Property EXAMPLE As String
				Get
					Return Me._EXAMPLE
				End Get
				Set
					Me._EXAMPLE = value
				End Set
			End Property


			Public Property SEQUENCE As Int64?
				Get
					Return Me._SEQUENCE
				End Get
				Set
					Me._SEQUENCE = value
				End Set
			End Property


			#Region "DataListData Functions"


			''' <summary>
			''' Same try-then-assign pattern as the outer class: a field absent from dfi leaves its
			''' property Nothing.
			''' </summary>
			Friend Sub SetValues(dfi As DataFormItem)
				Dim objValue As Object = Nothing
				Dim dfv As DataFormFieldValue = Nothing
				Dim sValue As String = Nothing
				Dim guidValue As Guid = Nothing

				objValue = Nothing
				' Reset before the try call so the lookup starts from Guid.Empty.
				guidValue = Guid.Empty

				If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
					Me.ID = guidValue
				End If

				objValue = Nothing
				dfv = Nothing

				If dfi.TryGetValue("FIELDCODE", dfv) Then
					If (dfv IsNot Nothing) Then
						objValue = dfv.Value

						If (objValue IsNot Nothing) AndAlso (Not objValue Is DBNull.Value) Then
							' Numeric fields may arrive as text, which
							' DataListUtility.DataListStringValueToLong converts; any other type
							' is cast straight to Int64?.
							If (TypeOf objValue Is String) Then
								Me.FIELDCODE = DataListUtility.DataListStringValueToLong(CType(objValue, String))
							Else
								Me.FIELDCODE = CType(objValue, Int64?)
							End If
						End If
					End If
				End If

				sValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("EXAMPLE", sValue)) Then
					Me.EXAMPLE = sValue
				End If

				objValue = Nothing
				dfv = Nothing

				If dfi.TryGetValue("SEQUENCE", dfv) Then
					If (dfv IsNot Nothing) Then
						objValue = dfv.Value

						If (objValue IsNot Nothing) AndAlso (Not objValue Is DBNull.Value) Then
							If (TypeOf objValue Is String) Then
								Me.SEQUENCE = DataListUtility.DataListStringValueToLong(CType(objValue, String))
							Else
								Me.SEQUENCE = CType(objValue, Int64?)
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Writes the four properties into a new child item under the same field names that
			''' SetValues reads.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem()

				Dim objValue As Object = Nothing

				objValue = ID
				dfi.SetValueIfNotNull("ID", objValue)

				objValue = FIELDCODE
				dfi.SetValueIfNotNull("FIELDCODE", objValue)

				objValue = EXAMPLE
				dfi.SetValueIfNotNull("EXAMPLE", objValue)

				objValue = SEQUENCE
				dfi.SetValueIfNotNull("SEQUENCE", objValue)
				Return dfi
			End Function


			#End Region
		End Class

		''' <summary>
		''' One row of the NAMEFORMATFUNCTIONDETAILS collection, read by the outer SetValues and
		''' written back through the outer BuildDataFormItemForSave.
		''' </summary>
		Public NotInheritable Class NAMEFORMATFUNCTIONDETAILS_DATAITEM
			Private _ID As Guid?
			Private _NAMEFORMATFIELDID As Guid?
			Private _SEQUENCE As Int64?
			Private _INITIAL As Boolean?
			Private _REMOVETRAILINGSPACE As Boolean?
			Private _SMARTREMOVE As Boolean?

			''' <summary>
			''' This property can be used to specify an ID in an add/update operation.
			''' </summary>
			Public Property ID As Guid?
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property

			''' <summary>
			''' This property can be used to specify an ID in an add/update operation.
			''' </summary>
			Public Property NAMEFORMATFIELDID As Guid?
				Get
					Return Me._NAMEFORMATFIELDID
				End Get
				Set
					Me._NAMEFORMATFIELDID = value
				End Set
			End Property


			Public Property SEQUENCE As Int64?
				Get
					Return Me._SEQUENCE
				End Get
				Set
					Me._SEQUENCE = value
				End Set
			End Property


			Public Property INITIAL As Boolean?
				Get
					Return Me._INITIAL
				End Get
				Set
					Me._INITIAL = value
				End Set
			End Property


			Public Property REMOVETRAILINGSPACE As Boolean?
				Get
					Return Me._REMOVETRAILINGSPACE
				End Get
				Set
					Me._REMOVETRAILINGSPACE = value
				End Set
			End Property


			Public Property SMARTREMOVE As Boolean?
				Get
					Return Me._SMARTREMOVE
				End Get
				Set
					Me._SMARTREMOVE = value
				End Set
			End Property


			#Region "DataListData Functions"


			Friend Sub SetValues(dfi As DataFormItem)
				Dim objValue As Object = Nothing
				Dim dfv As DataFormFieldValue = Nothing
				Dim bValue As Boolean = Nothing
				Dim guidValue As Guid = Nothing

				objValue = Nothing
				guidValue = Guid.Empty

				If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
					Me.ID = guidValue
				End If

				' Reset so the NAMEFORMATFIELDID lookup does not start from the ID just read.
				guidValue = Guid.Empty

				If (dfi.TryGetValueForPropertyAssignment("NAMEFORMATFIELDID", guidValue)) Then
					Me.NAMEFORMATFIELDID = guidValue
				End If

				objValue = Nothing
				dfv = Nothing

				' SEQUENCE accepts either text, converted by
				' DataListUtility.DataListStringValueToLong, or a value cast directly to Int64?.
				If dfi.TryGetValue("SEQUENCE", dfv) Then
					If (dfv IsNot Nothing) Then
						objValue = dfv.Value

						If (objValue IsNot Nothing) AndAlso (Not objValue Is DBNull.Value) Then
							If (TypeOf objValue Is String) Then
								Me.SEQUENCE = DataListUtility.DataListStringValueToLong(CType(objValue, String))
							Else
								Me.SEQUENCE = CType(objValue, Int64?)
							End If
						End If
					End If
				End If

				' Each flag resets bValue to False first; a missing flag keeps its property
				' Nothing.
				bValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("INITIAL", bValue)) Then
					Me.INITIAL = bValue
				End If

				bValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("REMOVETRAILINGSPACE", bValue)) Then
					Me.REMOVETRAILINGSPACE = bValue
				End If

				bValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("SMARTREMOVE", bValue)) Then
					Me.SMARTREMOVE = bValue
				End If
			End Sub

			''' <summary>
			''' Called once per row by the outer BuildDataFormItemForSave; properties still Nothing
			''' are passed as Nothing to SetValueIfNotNull.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem()

				Dim objValue As Object = Nothing

				objValue = ID
				dfi.SetValueIfNotNull("ID", objValue)

				objValue = NAMEFORMATFIELDID
				dfi.SetValueIfNotNull("NAMEFORMATFIELDID", objValue)

				objValue = SEQUENCE
				dfi.SetValueIfNotNull("SEQUENCE", objValue)

				objValue = INITIAL
				dfi.SetValueIfNotNull("INITIAL", objValue)

				objValue = REMOVETRAILINGSPACE
				dfi.SetValueIfNotNull("REMOVETRAILINGSPACE", objValue)

				objValue = SMARTREMOVE
				dfi.SetValueIfNotNull("SMARTREMOVE", objValue)
				Return dfi
			End Function


			#End Region
		End Class

	End Class

End Namespace
