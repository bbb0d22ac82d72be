' Holds the field values of an import-process edit form and converts them to and from a
' DataFormItem, the keyed value container carried by a DataFormLoadReply. Loading runs through
' SetValues, reached from the constructors or SetValuesFromDataFormItem, which copies each key it
' finds into the matching property. Saving runs through ToDataFormItem, which calls
' BuildDataFormItemForSave to write every property back under the same key. The COLUMNMAP array
' nests two levels deep, and each nested class has its own SetValues and BuildDataFormItemForSave
' pair, so load and save recurse through both levels. DataFormInstanceID ties this data to
' ImportProcessEditForm3.SpecId.
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ImportProcess

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessEditForm3Data
		Inherits EditFormData

		Private _NAME As String
		Private _DESCRIPTION As String
		Private _IMPORTFILECLIENT As String
		Private _FILENAME As String
		Private _IMPORTFILESERVER As String
		Private _ORIGINALFILENAME As String
		Private _BATCHTEMPLATEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' COLUMNMAP is a public field rather than a property. SetValues replaces the whole array
		''' only when the COLUMNMAP key carries a non-null Items collection; otherwise the earlier
		''' array stays.
		''' </summary>
		Public COLUMNMAP As COLUMNMAP_DATAITEM()
		Private _DATEFORMAT As String
		Private _FUZZYDATEFORMAT As String
		Private _MONTHDAYFORMAT As String
		Private _CODETABLEUSEID As System.Nullable(Of Boolean)
		Private _SIMPLEDATALISTUSEID As System.Nullable(Of Boolean)
		Private _USEDEFAULTVALUEWHENBLANK As System.Nullable(Of Boolean)
		Private _BATCHOWNERID As System.Nullable(Of System.Guid)
		''' <summary>
		''' These three flags start with values instead of Nothing. A new instance therefore saves
		''' False, False and True even if they are never set, and a load that lacks these keys keeps
		''' these defaults.
		''' </summary>
		Private _SEARCHLISTUSEQUICKFIND As System.Nullable(Of Boolean) = False
		Private _ADDNEWCODETABLEENTRIES As System.Nullable(Of Boolean) = False
		Private _TREATFIRSTROWASHEADER As System.Nullable(Of Boolean) = True
		Private _SITEID As System.Nullable(Of System.Guid)

		''' <summary>
		''' Passes Nothing as the record ID to the base. Every property stays at its field default
		''' until the setters or SetValuesFromDataFormItem fill it.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' The record ID always comes from request, so request must not be Nothing, or reading
		''' RecordID throws. A Nothing reply or DataFormItem leaves only the defaults and the record
		''' ID.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Passes no record ID to the base. A Nothing item leaves every property at its default
		''' instead of failing inside SetValues.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If (dfi IsNot Nothing) Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Hands the XML string to the base class's string overload of SetValuesFromDataFormItem,
		''' not to SetValues directly.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

		Public Property IMPORTFILECLIENT() As String
			Get
				Return _IMPORTFILECLIENT
			End Get
			Set(ByVal value As String)
				_IMPORTFILECLIENT = value
			End Set
		End Property

		Public Property FILENAME() As String
			Get
				Return _FILENAME
			End Get
			Set(ByVal value As String)
				_FILENAME = value
			End Set
		End Property

		Public Property IMPORTFILESERVER() As String
			Get
				Return _IMPORTFILESERVER
			End Get
			Set(ByVal value As String)
				_IMPORTFILESERVER = value
			End Set
		End Property

		Public Property ORIGINALFILENAME() As String
			Get
				Return _ORIGINALFILENAME
			End Get
			Set(ByVal value As String)
				_ORIGINALFILENAME = value
			End Set
		End Property

		Public Property BATCHTEMPLATEID() As System.Nullable(Of System.Guid)
			Get
				Return _BATCHTEMPLATEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_BATCHTEMPLATEID = value
			End Set
		End Property

		Public Property DATEFORMAT() As String
			Get
				Return _DATEFORMAT
			End Get
			Set(ByVal value As String)
				_DATEFORMAT = value
			End Set
		End Property

		Public Property FUZZYDATEFORMAT() As String
			Get
				Return _FUZZYDATEFORMAT
			End Get
			Set(ByVal value As String)
				_FUZZYDATEFORMAT = value
			End Set
		End Property

		Public Property MONTHDAYFORMAT() As String
			Get
				Return _MONTHDAYFORMAT
			End Get
			Set(ByVal value As String)
				_MONTHDAYFORMAT = value
			End Set
		End Property

		Public Property CODETABLEUSEID() As System.Nullable(Of Boolean)
			Get
				Return _CODETABLEUSEID
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_CODETABLEUSEID = value
			End Set
		End Property

		Public Property SIMPLEDATALISTUSEID() As System.Nullable(Of Boolean)
			Get
				Return _SIMPLEDATALISTUSEID
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_SIMPLEDATALISTUSEID = value
			End Set
		End Property

		Public Property USEDEFAULTVALUEWHENBLANK() As System.Nullable(Of Boolean)
			Get
				Return _USEDEFAULTVALUEWHENBLANK
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_USEDEFAULTVALUEWHENBLANK = value
			End Set
		End Property

		Public Property BATCHOWNERID() As System.Nullable(Of System.Guid)
			Get
				Return _BATCHOWNERID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_BATCHOWNERID = value
			End Set
		End Property

		Public Property SEARCHLISTUSEQUICKFIND() As System.Nullable(Of Boolean)
			Get
				Return _SEARCHLISTUSEQUICKFIND
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_SEARCHLISTUSEQUICKFIND = value
			End Set
		End Property

		Public Property ADDNEWCODETABLEENTRIES() As System.Nullable(Of Boolean)
			Get
				Return _ADDNEWCODETABLEENTRIES
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ADDNEWCODETABLEENTRIES = value
			End Set
		End Property

		Public Property TREATFIRSTROWASHEADER() As System.Nullable(Of Boolean)
			Get
				Return _TREATFIRSTROWASHEADER
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_TREATFIRSTROWASHEADER = value
			End Set
		End Property

		Public Property SITEID() As System.Nullable(Of System.Guid)
			Get
				Return _SITEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_SITEID = value
			End Set
		End Property

		''' <summary>
		''' Returns ImportProcessEditForm3's SpecId, so this data is always identified with that
		''' form spec, whatever its values are.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ImportProcessEditForm3.SpecId
			End Get
		End Property

		''' <summary>
		''' Saving goes through BuildDataFormItemForSave, which also serializes the nested COLUMNMAP
		''' rows recursively.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Only keys found in dfi are assigned. A property whose key is absent keeps its current
		''' value, so calling this on a filled instance merges rather than resets. dfi must not be
		''' Nothing: the constructors check this, but SetValuesFromDataFormItem passes its argument
		''' straight through. Each temporary is reset before its read so one field's value cannot
		''' carry into the next.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim tempBoolean As Boolean
			Dim dfFieldValue As DataFormFieldValue
			Dim tempId As System.Guid
			Dim sTempString As String
			Dim oValue As Object = Nothing
			dfFieldValue = Nothing
			sTempString = Nothing

			sTempString = Nothing
			' The boolean result of TryGetValueForPropertyAssignment alone decides whether the
			' property is touched, so a found key overwrites the property even if the value it
			' yields is Nothing.
			If dfi.TryGetValueForPropertyAssignment("NAME", sTempString) Then
				Me.NAME = sTempString
			End If

			sTempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", sTempString) Then
				Me.DESCRIPTION = sTempString
			End If

			oValue = Nothing
			dfFieldValue = Nothing
			' IMPORTFILECLIENT is read as a raw DataFormFieldValue. A missing key, a Nothing
			' field, a Nothing value or DBNull all leave the property unchanged. Any other value
			' is converted with CType to String; for example, a boxed 5 becomes "5".
			If dfi.TryGetValue("IMPORTFILECLIENT", dfFieldValue) Then
				If (dfFieldValue IsNot Nothing) Then
					oValue = dfFieldValue.Value
					If ((oValue IsNot Nothing) _
								AndAlso (oValue IsNot DBNull.Value)) Then
						If (TypeOf (oValue) Is String) Then
							Me.IMPORTFILECLIENT = CType(oValue, String)
						Else
							Me.IMPORTFILECLIENT = CType(oValue, String)
						End If
					End If
				End If
			End If

			sTempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FILENAME", sTempString) Then
				Me.FILENAME = sTempString
			End If

			oValue = Nothing
			dfFieldValue = Nothing
			' Uses the same raw read and the same Nothing and DBNull filtering as
			' IMPORTFILECLIENT.
			If dfi.TryGetValue("IMPORTFILESERVER", dfFieldValue) Then
				If (dfFieldValue IsNot Nothing) Then
					oValue = dfFieldValue.Value
					If ((oValue IsNot Nothing) _
								AndAlso (oValue IsNot DBNull.Value)) Then
						If (TypeOf (oValue) Is String) Then
							Me.IMPORTFILESERVER = CType(oValue, String)
						Else
							Me.IMPORTFILESERVER = CType(oValue, String)
						End If
					End If
				End If
			End If

			sTempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ORIGINALFILENAME", sTempString) Then
				Me.ORIGINALFILENAME = sTempString
			End If

			' tempId is reset to Guid.Empty before the read. On success the Nullable property gets
			' a value even when that value is Guid.Empty, so HasValue is True.
			tempId = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", tempId) Then
				Me.BATCHTEMPLATEID = tempId
			End If

			oValue = Nothing
			dfFieldValue = Nothing
			' The field's Value exposes Items, read late-bound. Each item must be a DataFormItem,
			' because the loop casts to that type. Each item becomes a new COLUMNMAP_DATAITEM
			' filled by its own SetValues, so three items give a three-element array in the same
			' order.
			If dfi.TryGetValue("COLUMNMAP", dfFieldValue) Then
				If (dfFieldValue IsNot Nothing) Then
					oValue = dfFieldValue.Value
					If ((oValue IsNot Nothing) _
								AndAlso (oValue IsNot DBNull.Value)) Then

						'Handle rendered array of the fields.
						oValue = oValue.Items
						' If Items is Nothing, COLUMNMAP keeps its earlier array. An empty Items
						' yields an empty array, not Nothing.
						If (oValue IsNot Nothing) Then
							Dim deserializedItems As New List(Of COLUMNMAP_DATAITEM)
							Dim deserializedItem As COLUMNMAP_DATAITEM
							For Each itemDFI As DataFormItem In CType(oValue, IEnumerable)
								deserializedItem = New COLUMNMAP_DATAITEM()
								deserializedItem.SetValues(itemDFI)
								deserializedItems.Add(deserializedItem)
							Next
							oValue = deserializedItems.ToArray()
							Me.COLUMNMAP = CType(oValue, COLUMNMAP_DATAITEM())
						End If
					End If
				End If
			End If

			sTempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEFORMAT", sTempString) Then
				Me.DATEFORMAT = sTempString
			End If

			sTempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FUZZYDATEFORMAT", sTempString) Then
				Me.FUZZYDATEFORMAT = sTempString
			End If

			sTempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("MONTHDAYFORMAT", sTempString) Then
				Me.MONTHDAYFORMAT = sTempString
			End If

			' tempBoolean is reset to False before each flag. On success the property takes the
			' read value, so a stored False yields False rather than Nothing.
			tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("CODETABLEUSEID", tempBoolean) Then
				Me.CODETABLEUSEID = tempBoolean
			End If

			tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("SIMPLEDATALISTUSEID", tempBoolean) Then
				Me.SIMPLEDATALISTUSEID = tempBoolean
			End If

			tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("USEDEFAULTVALUEWHENBLANK", tempBoolean) Then
				Me.USEDEFAULTVALUEWHENBLANK = tempBoolean
			End If

			tempId = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", tempId) Then
				Me.BATCHOWNERID = tempId
			End If

			tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("SEARCHLISTUSEQUICKFIND", tempBoolean) Then
				Me.SEARCHLISTUSEQUICKFIND = tempBoolean
			End If

			tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ADDNEWCODETABLEENTRIES", tempBoolean) Then
				Me.ADDNEWCODETABLEENTRIES = tempBoolean
			End If

			' If the key is absent, TREATFIRSTROWASHEADER keeps its True default.
			tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("TREATFIRSTROWASHEADER", tempBoolean) Then
				Me.TREATFIRSTROWASHEADER = tempBoolean
			End If

			tempId = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SITEID", tempId) Then
				Me.SITEID = tempId
			End If
		End Sub

		''' <summary>
		''' Passes every property to SetValueIfNotNull under the same key SetValues reads it from,
		''' so a load followed by a save writes back the same key names. A Nullable property with no
		''' value boxes to Nothing in oValue.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem()
			Dim oValue As Object = Nothing

			oValue = Me.NAME
			dfi.SetValueIfNotNull("NAME", oValue)

			oValue = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", oValue)

			oValue = Me.IMPORTFILECLIENT
			dfi.SetValueIfNotNull("IMPORTFILECLIENT", oValue)

			oValue = Me.FILENAME
			dfi.SetValueIfNotNull("FILENAME", oValue)

			oValue = Me.IMPORTFILESERVER
			dfi.SetValueIfNotNull("IMPORTFILESERVER", oValue)

			oValue = Me.ORIGINALFILENAME
			dfi.SetValueIfNotNull("ORIGINALFILENAME", oValue)

			oValue = Me.BATCHTEMPLATEID
			dfi.SetValueIfNotNull("BATCHTEMPLATEID", oValue)

			' COLUMNMAP is turned element by element into a DataFormItem array through each row's
			' own BuildDataFormItemForSave, which in turn serializes that row's
			' COLLECTIONFIELDCOLUMNMAP. A Nothing array is passed on as Nothing. A Nothing element
			' would throw on the method call.
			oValue = Me.COLUMNMAP
			If ((oValue IsNot Nothing) _
						AndAlso (oValue IsNot DBNull.Value)) Then
				Dim serializedItems As New List(Of DataFormItem)
				Dim serializedItem As DataFormItem
				For Each deserializedItem As COLUMNMAP_DATAITEM In CType(oValue, IEnumerable)
					serializedItem = deserializedItem.BuildDataFormItemForSave()
					serializedItems.Add(serializedItem)
				Next
				oValue = serializedItems.ToArray()
			End If
			dfi.SetValueIfNotNull("COLUMNMAP", oValue)

			oValue = Me.DATEFORMAT
			dfi.SetValueIfNotNull("DATEFORMAT", oValue)

			oValue = Me.FUZZYDATEFORMAT
			dfi.SetValueIfNotNull("FUZZYDATEFORMAT", oValue)

			oValue = Me.MONTHDAYFORMAT
			dfi.SetValueIfNotNull("MONTHDAYFORMAT", oValue)

			oValue = Me.CODETABLEUSEID
			dfi.SetValueIfNotNull("CODETABLEUSEID", oValue)

			oValue = Me.SIMPLEDATALISTUSEID
			dfi.SetValueIfNotNull("SIMPLEDATALISTUSEID", oValue)

			oValue = Me.USEDEFAULTVALUEWHENBLANK
			dfi.SetValueIfNotNull("USEDEFAULTVALUEWHENBLANK", oValue)

			oValue = Me.BATCHOWNERID
			dfi.SetValueIfNotNull("BATCHOWNERID", oValue)

			oValue = Me.SEARCHLISTUSEQUICKFIND
			dfi.SetValueIfNotNull("SEARCHLISTUSEQUICKFIND", oValue)

			oValue = Me.ADDNEWCODETABLEENTRIES
			dfi.SetValueIfNotNull("ADDNEWCODETABLEENTRIES", oValue)

			oValue = Me.TREATFIRSTROWASHEADER
			dfi.SetValueIfNotNull("TREATFIRSTROWASHEADER", oValue)

			oValue = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", oValue)

			Return dfi

		End Function

		''' <summary>
		''' Refills this instance in place through SetValues, with the merge behaviour described
		''' there and no Nothing check.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One row of the column map. It pairs an import-file column name with a batch-template
		''' column name and may carry its own COLLECTIONFIELDCOLUMNMAP array of indexed
		''' sub-mappings.
		''' </summary>
		Public NotInheritable Class COLUMNMAP_DATAITEM

			Private _IMPORTFILECOLUMN As String
			Private _BATCHTEMPLATECOLUMN As String
			Public COLLECTIONFIELDCOLUMNMAP As COLLECTIONFIELDCOLUMNMAP_DATAITEM()

			Public Property IMPORTFILECOLUMN() As String
				Get
					Return _IMPORTFILECOLUMN
				End Get
				Set(ByVal value As String)
					_IMPORTFILECOLUMN = value
				End Set
			End Property

			Public Property BATCHTEMPLATECOLUMN() As String
				Get
					Return _BATCHTEMPLATECOLUMN
				End Get
				Set(ByVal value As String)
					_BATCHTEMPLATECOLUMN = value
				End Set
			End Property

			''' <summary>
			''' Mirrors the outer SetValues: the strings are assigned only when their keys are
			''' found, and the nested array is replaced only when the field value has non-null
			''' Items.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim dfFieldValue As DataFormFieldValue
				Dim sTempString As String
				Dim oValue As Object = Nothing
				dfFieldValue = Nothing
				sTempString = Nothing

				sTempString = Nothing
				If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", sTempString) Then
					Me.IMPORTFILECOLUMN = sTempString
				End If

				sTempString = Nothing
				If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", sTempString) Then
					Me.BATCHTEMPLATECOLUMN = sTempString
				End If

				oValue = Nothing
				dfFieldValue = Nothing
				' Each nested item must be a DataFormItem. It becomes a
				' COLLECTIONFIELDCOLUMNMAP_DATAITEM in the same order, and an empty Items gives an
				' empty array.
				If dfi.TryGetValue("COLLECTIONFIELDCOLUMNMAP", dfFieldValue) Then
					If (dfFieldValue IsNot Nothing) Then
						oValue = dfFieldValue.Value
						If ((oValue IsNot Nothing) _
									AndAlso (oValue IsNot DBNull.Value)) Then

							'Handle rendered array of the fields.
							oValue = oValue.Items
							If (oValue IsNot Nothing) Then
								Dim deserializedItems As New List(Of COLLECTIONFIELDCOLUMNMAP_DATAITEM)
								Dim deserializedItem As COLLECTIONFIELDCOLUMNMAP_DATAITEM
								For Each itemDFI As DataFormItem In CType(oValue, IEnumerable)
									deserializedItem = New COLLECTIONFIELDCOLUMNMAP_DATAITEM()
									deserializedItem.SetValues(itemDFI)
									deserializedItems.Add(deserializedItem)
								Next
								oValue = deserializedItems.ToArray()
								Me.COLLECTIONFIELDCOLUMNMAP = CType(oValue, COLLECTIONFIELDCOLUMNMAP_DATAITEM())
							End If
						End If
					End If
				End If

			End Sub

			''' <summary>
			''' Called from the outer BuildDataFormItemForSave for each row. It uses the key names
			''' this row's SetValues reads, so nested data survives a load-and-save cycle.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem()
				Dim oValue As Object = Nothing

				oValue = Me.IMPORTFILECOLUMN
				dfi.SetValueIfNotNull("IMPORTFILECOLUMN", oValue)

				oValue = Me.BATCHTEMPLATECOLUMN
				dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", oValue)

				oValue = Me.COLLECTIONFIELDCOLUMNMAP
				' The nested array is serialized element by element, just like COLUMNMAP in the
				' outer class. A Nothing array is passed on as Nothing, and a Nothing element
				' would throw.
				If ((oValue IsNot Nothing) _
							AndAlso (oValue IsNot DBNull.Value)) Then
					Dim serializedItems As New List(Of DataFormItem)
					Dim serializedItem As DataFormItem
					For Each deserializedItem As COLLECTIONFIELDCOLUMNMAP_DATAITEM In CType(oValue, IEnumerable)
						serializedItem = deserializedItem.BuildDataFormItemForSave()
						serializedItems.Add(serializedItem)
					Next
					oValue = serializedItems.ToArray()
				End If
				dfi.SetValueIfNotNull("COLLECTIONFIELDCOLUMNMAP", oValue)

				Return dfi

			End Function

			''' <summary>
			''' The innermost level of the map. It adds INDEX to the same two column names and has
			''' no further nesting, so recursion stops here.
			''' </summary>
			Public NotInheritable Class COLLECTIONFIELDCOLUMNMAP_DATAITEM

				Private _IMPORTFILECOLUMN As String
				Private _BATCHTEMPLATECOLUMN As String
				Private _INDEX As System.Nullable(Of Integer)

				Public Property IMPORTFILECOLUMN() As String
					Get
						Return _IMPORTFILECOLUMN
					End Get
					Set(ByVal value As String)
						_IMPORTFILECOLUMN = value
					End Set
				End Property

				Public Property BATCHTEMPLATECOLUMN() As String
					Get
						Return _BATCHTEMPLATECOLUMN
					End Get
					Set(ByVal value As String)
						_BATCHTEMPLATECOLUMN = value
					End Set
				End Property

				Public Property INDEX() As System.Nullable(Of Integer)
					Get
						Return _INDEX
					End Get
					Set(ByVal value As System.Nullable(Of Integer))
						_INDEX = value
					End Set
				End Property

				Friend Sub SetValues(ByVal dfi As DataFormItem)
					Dim dfFieldValue As DataFormFieldValue
					Dim sTempString As String
					Dim oValue As Object = Nothing
					dfFieldValue = Nothing
					sTempString = Nothing

					sTempString = Nothing
					If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", sTempString) Then
						Me.IMPORTFILECOLUMN = sTempString
					End If

					sTempString = Nothing
					If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", sTempString) Then
						Me.BATCHTEMPLATECOLUMN = sTempString
					End If

					oValue = Nothing
					dfFieldValue = Nothing
					' INDEX accepts a string, converted through
					' DataListUtility.DataListStringValueToInt, or any other value cast straight
					' to Nullable(Of Integer). For example, a boxed Integer 2 gives INDEX = 2. A
					' missing key, Nothing or DBNull leaves INDEX unchanged.
					If dfi.TryGetValue("INDEX", dfFieldValue) Then
						If (dfFieldValue IsNot Nothing) Then
							oValue = dfFieldValue.Value
							If ((oValue IsNot Nothing) _
										AndAlso (oValue IsNot DBNull.Value)) Then
								If (TypeOf (oValue) Is String) Then
									Me.INDEX = DataListUtility.DataListStringValueToInt(CType(oValue, String))
								Else
									Me.INDEX = CType(oValue, System.Nullable(Of Integer))
								End If
							End If
						End If
					End If

				End Sub

				Friend Function BuildDataFormItemForSave() As DataFormItem
					Dim dfi As New DataFormItem()
					Dim oValue As Object = Nothing

					oValue = Me.IMPORTFILECOLUMN
					dfi.SetValueIfNotNull("IMPORTFILECOLUMN", oValue)

					oValue = Me.BATCHTEMPLATECOLUMN
					dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", oValue)

					' An INDEX with no value boxes to Nothing here, just like the outer Nullable
					' flags.
					oValue = Me.INDEX
					dfi.SetValueIfNotNull("INDEX", oValue)

					Return dfi

				End Function

			End Class

		End Class

	End Class

End Namespace
