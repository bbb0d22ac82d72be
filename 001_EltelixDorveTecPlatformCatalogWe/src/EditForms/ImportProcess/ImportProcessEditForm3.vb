Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic
Imports Eltelix.DorveTec

Namespace EditForms.ImportProcess

	''' <summary>
	''' Shared entry point for loading this form by spec id. It holds no state and cannot be
	''' instantiated.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessEditForm3

		Private Shared ReadOnly _specId As Guid = New Guid("e98aecc1-2f98-4212-afb2-c1bc462ec007")

		''' <summary>
		''' Kept private so the class is used only through its Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Gets a Guid that represents this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Builds a load request for the record and delegates to the request overload. Callers
		''' needing other request settings should create the request with CreateLoadRequest and set
		''' them before calling LoadData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ImportProcessEditForm3Data
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ImportProcessEditForm3Data
			Return DataFormServices.GetFormData(Of ImportProcessEditForm3Data)(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessEditForm2Data
		Inherits EditFormData

		Public Sub New()
			' Types the Nothing as String so the call binds to the base constructor taking a
			' record id string. The new object starts with no record id.
			MyBase.New(DirectCast(Nothing, System.String))
		End Sub

		''' <summary>
		''' Takes the record id from the request even when the reply or its item is Nothing. In that
		''' case the object is returned with every field unset.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Does not set a record id. A Nothing item yields an object with every field unset.
		''' </summary>
		Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			If (dfi IsNot Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _NAME As System.String
		Public Property NAME() As System.String
			Get
				Return Me._NAME
			End Get
			Set
				Me._NAME = Value
			End Set
		End Property

		Private _DESCRIPTION As System.String
		Public Property DESCRIPTION() As System.String
			Get
				Return Me._DESCRIPTION
			End Get
			Set
				Me._DESCRIPTION = Value
			End Set
		End Property

		Private _IMPORTFILECLIENT As System.String
		Public Property IMPORTFILECLIENT() As System.String
			Get
				Return Me._IMPORTFILECLIENT
			End Get
			Set
				Me._IMPORTFILECLIENT = Value
			End Set
		End Property

		Private _IMPORTFILESERVER As System.String
		Public Property IMPORTFILESERVER() As System.String
			Get
				Return Me._IMPORTFILESERVER
			End Get
			Set
				Me._IMPORTFILESERVER = Value
			End Set
		End Property

		Private _ORIGINALFILENAME As System.String
		Public Property ORIGINALFILENAME() As System.String
			Get
				Return Me._ORIGINALFILENAME
			End Get
			Set
				Me._ORIGINALFILENAME = Value
			End Set
		End Property

		Private _BATCHTEMPLATEID As System.Nullable(Of System.Guid)
		Public Property BATCHTEMPLATEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._BATCHTEMPLATEID
			End Get
			Set
				Me._BATCHTEMPLATEID = Value
			End Set
		End Property

		''' <summary>
		''' One mapping from an import file column to a batch template column. It can carry nested
		''' mappings for collection fields.
		''' </summary>
		Public NotInheritable Class COLUMNMAP_DATAITEM

			Private _IMPORTFILECOLUMN As System.String
			Public Property IMPORTFILECOLUMN() As System.String
				Get
					Return Me._IMPORTFILECOLUMN
				End Get
				Set
					Me._IMPORTFILECOLUMN = Value
				End Set
			End Property

			Private _BATCHTEMPLATECOLUMN As System.String
			Public Property BATCHTEMPLATECOLUMN() As System.String
				Get
					Return Me._BATCHTEMPLATECOLUMN
				End Get
				Set
					Me._BATCHTEMPLATECOLUMN = Value
				End Set
			End Property

			''' <summary>
			''' A mapping inside a collection field. INDEX distinguishes the entries of that
			''' collection.
			''' </summary>
			Public NotInheritable Class COLLECTIONFIELDCOLUMNMAP_DATAITEM

				Private _IMPORTFILECOLUMN As System.String
				Public Property IMPORTFILECOLUMN() As System.String
					Get
						Return Me._IMPORTFILECOLUMN
					End Get
					Set
						Me._IMPORTFILECOLUMN = Value
					End Set
				End Property

				Private _BATCHTEMPLATECOLUMN As System.String
				Public Property BATCHTEMPLATECOLUMN() As System.String
					Get
						Return Me._BATCHTEMPLATECOLUMN
					End Get
					Set
						Me._BATCHTEMPLATECOLUMN = Value
					End Set
				End Property

				Private _INDEX As System.Nullable(Of System.Int32)
				Public Property INDEX() As System.Nullable(Of System.Int32)
					Get
						Return Me._INDEX
					End Get
					Set
						Me._INDEX = Value
					End Set
				End Property

				''' <summary>
				''' Fills this nested mapping from one item of the server's collection. A field that
				''' is absent, null or DBNull leaves its property unchanged.
				''' </summary>
				Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

					' Local variables
					Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
					Dim value As Object = Nothing

					Dim valueString As String = Nothing

					' Set the IMPORTFILECOLUMN property from the value returned from the server
					valueString = Nothing
					If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", valueString) Then
						Me.IMPORTFILECOLUMN = valueString
					End If

					' Set the BATCHTEMPLATECOLUMN property from the value returned from the server
					valueString = Nothing
					If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", valueString) Then
						Me.BATCHTEMPLATECOLUMN = valueString
					End If

					' Set the INDEX property from the value returned from the server
					value = Nothing
					dffv = Nothing
					If dfi.TryGetValue("INDEX", dffv) Then
						If (dffv IsNot Nothing) Then
							' Get the underlying field value.  This object will be nothing if it is not set.
							value = dffv.Value

							' If value isn't a type we expect, then there is a mismatch on the metadata between the client and the server
							If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then

								If (TypeOf (value) Is String) Then
									' A string value goes through DataListStringValueToInt. A
									' boxed Int32 unboxes through DirectCast, and any other type
									' throws InvalidCastException here.
									Me.INDEX = DataListUtility.DataListStringValueToInt(CStr(value))
								Else
									Me.INDEX = DirectCast(value, System.Nullable(Of System.Int32))
								End If

							End If
						End If
					End If

				End Sub

				''' <summary>
				''' Serialises one nested mapping. INDEX is omitted when it has no value.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

					' Local variables
					Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem()
					Dim value As Object = Nothing

					' Add the IMPORTFILECOLUMN to the item being saved back to the form
					value = IMPORTFILECOLUMN
					dfi.SetValueIfNotNull("IMPORTFILECOLUMN", value)

					' Add the BATCHTEMPLATECOLUMN to the item being saved back to the form
					value = BATCHTEMPLATECOLUMN
					dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", value)

					' Add the INDEX to the item being saved back to the form
					value = INDEX
					dfi.SetValueIfNotNull("INDEX", value)

					Return dfi
				End Function

			End Class

			''' <summary>
			''' Left as Nothing when the server sends no nested mappings. Callers must check for
			''' Nothing before iterating.
			''' </summary>
			Public COLLECTIONFIELDCOLUMNMAP As COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM()

			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

				' Local variables
				Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim value As Object = Nothing

				Dim valueString As String = Nothing

				' Set the IMPORTFILECOLUMN property from the value returned from the server
				valueString = Nothing
				If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", valueString) Then
					Me.IMPORTFILECOLUMN = valueString
				End If

				' Set the BATCHTEMPLATECOLUMN property from the value returned from the server
				valueString = Nothing
				If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", valueString) Then
					Me.BATCHTEMPLATECOLUMN = valueString
				End If

				' Set the COLLECTIONFIELDCOLUMNMAP property from the value returned from the server
				value = Nothing
				dffv = Nothing
				If dfi.TryGetValue("COLLECTIONFIELDCOLUMNMAP", dffv) Then
					If (dffv IsNot Nothing) Then
						' Get the underlying field value.  This object will be nothing if it is not set.
						value = dffv.Value

						' If ob isn't a type we expect, then there is a mismatch on the metadata between the client and the server
						If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then

							' Assign the array value from the dataformitem back to a strongly typed DTO
							value = value.Items
							If (value IsNot Nothing) Then

								Dim list As New List(Of COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM)
								' Each element must be a DataFormItem or the loop throws
								' InvalidCastException. The list keeps the server's order, so
								' nested mapping 0 stays first.
								For Each itemDfi As XmlTypes.DataForms.DataFormItem In value
									Dim item As New COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM
									item.SetValues(itemDfi)
									list.Add(item)
								Next
								value = list.ToArray()

								' Replaces any existing nested mappings wholesale rather than
								' merging with them. If Items is Nothing, the previous array is
								' kept.
								Me.COLLECTIONFIELDCOLUMNMAP = DirectCast(value, COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM())

							End If
						End If
					End If
				End If

			End Sub

			''' <summary>
			''' Serialises one column mapping together with its nested collection mappings. Property
			''' order here does not affect the keys, because each value is stored under its field
			''' name.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

				' Local variables
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing

				' Add the IMPORTFILECOLUMN to the item being saved back to the form
				value = IMPORTFILECOLUMN
				dfi.SetValueIfNotNull("IMPORTFILECOLUMN", value)

				' Add the BATCHTEMPLATECOLUMN to the item being saved back to the form
				value = BATCHTEMPLATECOLUMN
				dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", value)

				' Add the COLLECTIONFIELDCOLUMNMAP to the item being saved back to the form
				value = COLLECTIONFIELDCOLUMNMAP
				' A non-null empty array is still converted and sent as an empty collection. Only
				' Nothing is left out of the save.
				If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
					Dim list As New List(Of XmlTypes.DataForms.DataFormItem)
					For Each item As COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM In value
						Dim itemDfi As XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave()
						list.Add(itemDfi)
					Next
					value = list.ToArray()
				End If
				dfi.SetValueIfNotNull("COLLECTIONFIELDCOLUMNMAP", value)
				Return dfi
			End Function

		End Class

		''' <summary>
		''' Left as Nothing when the server sends no mappings. An empty array and Nothing are saved
		''' differently.
		''' </summary>
		Public COLUMNMAP As COLUMNMAP_DATAITEM()

		Private _DATEFORMAT As System.String
		Public Property DATEFORMAT() As System.String
			Get
				Return Me._DATEFORMAT
			End Get
			Set
				Me._DATEFORMAT = Value
			End Set
		End Property

		Private _FUZZYDATEFORMAT As System.String
		Public Property FUZZYDATEFORMAT() As System.String
			Get
				Return Me._FUZZYDATEFORMAT
			End Get
			Set
				Me._FUZZYDATEFORMAT = Value
			End Set
		End Property

		Private _MONTHDAYFORMAT As System.String
		Public Property MONTHDAYFORMAT() As System.String
			Get
				Return Me._MONTHDAYFORMAT
			End Get
			Set
				Me._MONTHDAYFORMAT = Value
			End Set
		End Property

		Private _CODETABLEUSEID As System.Nullable(Of System.Boolean)
		Public Property CODETABLEUSEID() As System.Nullable(Of System.Boolean)
			Get
				Return Me._CODETABLEUSEID
			End Get
			Set
				Me._CODETABLEUSEID = Value
			End Set
		End Property

		Private _SIMPLEDATALISTUSEID As System.Nullable(Of System.Boolean)
		Public Property SIMPLEDATALISTUSEID() As System.Nullable(Of System.Boolean)
			Get
				Return Me._SIMPLEDATALISTUSEID
			End Get
			Set
				Me._SIMPLEDATALISTUSEID = Value
			End Set
		End Property

		Private _USEDEFAULTVALUEWHENBLANK As System.Nullable(Of System.Boolean)
		Public Property USEDEFAULTVALUEWHENBLANK() As System.Nullable(Of System.Boolean)
			Get
				Return Me._USEDEFAULTVALUEWHENBLANK
			End Get
			Set
				Me._USEDEFAULTVALUEWHENBLANK = Value
			End Set
		End Property

		Private _BATCHOWNERID As System.String
		Public Property BATCHOWNERID() As System.String
			Get
				Return Me._BATCHOWNERID
			End Get
			Set
				Me._BATCHOWNERID = Value
			End Set
		End Property

		''' <summary>
		''' Starts as False rather than Nothing, so a save sends False for this flag even if it was
		''' never loaded or set. The other flags are left out of the save while they are Nothing.
		''' </summary>
		Private _SEARCHLISTUSEQUICKFIND As System.Nullable(Of System.Boolean) = False
		Public Property SEARCHLISTUSEQUICKFIND() As System.Nullable(Of System.Boolean)
			Get
				Return Me._SEARCHLISTUSEQUICKFIND
			End Get
			Set
				Me._SEARCHLISTUSEQUICKFIND = Value
			End Set
		End Property

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ImportProcessEditForm2.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies only the fields present in the item onto this object. A missing field, or one
		''' whose value is null or DBNull, keeps the current property value, so calling this twice
		''' merges rather than resets.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

			' Local variables
			Dim value As Object = Nothing

			Dim blnValue As Boolean
			Dim valueString As String = Nothing
			Dim valueGuid As Guid

			' Set the NAME property from the value returned from the server
			Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", valueString) Then
				Me.NAME = valueString
			End If

			' Set the DESCRIPTION property from the value returned from the server
			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", valueString) Then
				Me.DESCRIPTION = valueString
			End If

			' Set the IMPORTFILECLIENT property from the value returned from the server
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("IMPORTFILECLIENT", dffv) Then
				If (dffv IsNot Nothing) Then
					' Get the underlying field value.  This object will be nothing if it is not set.
					value = dffv.Value

					' If value isn't a type we expect, then there is a mismatch on the metadata between the client and the server
					If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then

						' Both branches convert with CStr. A value with no string conversion
						' throws InvalidCastException.
						If (TypeOf (value) Is String) Then
							Me.IMPORTFILECLIENT = CStr(value)
						Else
							Me.IMPORTFILECLIENT = CStr(value)
						End If

					End If
				End If
			End If

			' Set the IMPORTFILESERVER property from the value returned from the server
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("IMPORTFILESERVER", dffv) Then
				If (dffv IsNot Nothing) Then
					' Get the underlying field value.  This object will be nothing if it is not set.
					value = dffv.Value

					' If value isn't a type we expect, then there is a mismatch on the metadata between the client and the server
					If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then

						If (TypeOf (value) Is String) Then
							Me.IMPORTFILESERVER = CStr(value)
						Else
							Me.IMPORTFILESERVER = CStr(value)
						End If

					End If
				End If
			End If

			' Set the ORIGINALFILENAME property from the value returned from the server
			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ORIGINALFILENAME", valueString) Then
				Me.ORIGINALFILENAME = valueString
			End If

			' Set the BATCHTEMPLATEID property from the value returned from the server
			valueGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", valueGuid) Then
				Me.BATCHTEMPLATEID = valueGuid
			End If

			' Set the COLUMNMAP property from the value returned from the server
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("COLUMNMAP", dffv) Then
				If (dffv IsNot Nothing) Then
					' Get the underlying field value.  This object will be nothing if it is not set.
					value = dffv.Value

					' If ob isn't a type we expect, then there is a mismatch on the metadata between the client and the server
					If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then

						' Assign the array value from the dataformitem back to a strongly typed DTO
						value = value.Items
						If (value IsNot Nothing) Then

							Dim list As New List(Of COLUMNMAP_DATAITEM)
							For Each itemDfi As XmlTypes.DataForms.DataFormItem In value
								Dim item As New COLUMNMAP_DATAITEM
								item.SetValues(itemDfi)
								list.Add(item)
							Next
							value = list.ToArray()

							' The whole COLUMNMAP array is rebuilt from the server items, in their
							' order. For example, three returned items give a new array of length
							' 3, and earlier entries are discarded.
							Me.COLUMNMAP = DirectCast(value, COLUMNMAP_DATAITEM())

						End If
					End If
				End If
			End If

			' Set the DATEFORMAT property from the value returned from the server
			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEFORMAT", valueString) Then
				Me.DATEFORMAT = valueString
			End If

			' Set the FUZZYDATEFORMAT property from the value returned from the server
			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FUZZYDATEFORMAT", valueString) Then
				Me.FUZZYDATEFORMAT = valueString
			End If

			' Set the MONTHDAYFORMAT property from the value returned from the server
			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("MONTHDAYFORMAT", valueString) Then
				Me.MONTHDAYFORMAT = valueString
			End If

			' Set the CODETABLEUSEID property from the value returned from the server
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("CODETABLEUSEID", blnValue) Then
				Me.CODETABLEUSEID = blnValue
			End If

			' Set the SIMPLEDATALISTUSEID property from the value returned from the server
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SIMPLEDATALISTUSEID", blnValue) Then
				Me.SIMPLEDATALISTUSEID = blnValue
			End If

			' Set the USEDEFAULTVALUEWHENBLANK property from the value returned from the server
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("USEDEFAULTVALUEWHENBLANK", blnValue) Then
				Me.USEDEFAULTVALUEWHENBLANK = blnValue
			End If

			' Set the BATCHOWNERID property from the value returned from the server
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("BATCHOWNERID", dffv) Then
				If (dffv IsNot Nothing) Then
					' Get the underlying field value.  This object will be nothing if it is not set.
					value = dffv.Value

					' If value isn't a type we expect, then there is a mismatch on the metadata between the client and the server
					If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then

						If (TypeOf (value) Is String) Then
							Me.BATCHOWNERID = CStr(value)
						Else
							Me.BATCHOWNERID = CStr(value)
						End If

					End If
				End If
			End If

			' Set the SEARCHLISTUSEQUICKFIND property from the value returned from the server
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SEARCHLISTUSEQUICKFIND", blnValue) Then
				Me.SEARCHLISTUSEQUICKFIND = blnValue
			End If

		End Sub

		''' <summary>
		''' Builds the item sent on save. Every property that is Nothing is omitted through
		''' SetValueIfNotNull rather than sent as null, so a cleared property is simply not in the
		''' item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

			' Local variables
			Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing

			' Add the NAME to the item being saved back to the form
			value = NAME
			dfi.SetValueIfNotNull("NAME", value)

			' Add the DESCRIPTION to the item being saved back to the form
			value = DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", value)

			' Add the IMPORTFILECLIENT to the item being saved back to the form
			value = IMPORTFILECLIENT
			dfi.SetValueIfNotNull("IMPORTFILECLIENT", value)

			' Add the IMPORTFILESERVER to the item being saved back to the form
			value = IMPORTFILESERVER
			dfi.SetValueIfNotNull("IMPORTFILESERVER", value)

			' Add the ORIGINALFILENAME to the item being saved back to the form
			value = ORIGINALFILENAME
			dfi.SetValueIfNotNull("ORIGINALFILENAME", value)

			' Add the BATCHTEMPLATEID to the item being saved back to the form
			value = BATCHTEMPLATEID
			dfi.SetValueIfNotNull("BATCHTEMPLATEID", value)

			' Add the COLUMNMAP to the item being saved back to the form
			value = COLUMNMAP
			' Each mapping serialises its own nested COLLECTIONFIELDCOLUMNMAP recursively. An
			' element that is Nothing in COLUMNMAP throws NullReferenceException on
			' BuildDataFormItemForSave.
			If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
				Dim list As New List(Of XmlTypes.DataForms.DataFormItem)
				For Each item As COLUMNMAP_DATAITEM In value
					Dim itemDfi As XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave()
					list.Add(itemDfi)
				Next
				value = list.ToArray()
			End If
			dfi.SetValueIfNotNull("COLUMNMAP", value)

			' Add the DATEFORMAT to the item being saved back to the form
			value = DATEFORMAT
			dfi.SetValueIfNotNull("DATEFORMAT", value)

			' Add the FUZZYDATEFORMAT to the item being saved back to the form
			value = FUZZYDATEFORMAT
			dfi.SetValueIfNotNull("FUZZYDATEFORMAT", value)

			' Add the MONTHDAYFORMAT to the item being saved back to the form
			value = MONTHDAYFORMAT
			dfi.SetValueIfNotNull("MONTHDAYFORMAT", value)

			' Add the CODETABLEUSEID to the item being saved back to the form
			value = CODETABLEUSEID
			dfi.SetValueIfNotNull("CODETABLEUSEID", value)

			' Add the SIMPLEDATALISTUSEID to the item being saved back to the form
			value = SIMPLEDATALISTUSEID
			dfi.SetValueIfNotNull("SIMPLEDATALISTUSEID", value)

			' Add the USEDEFAULTVALUEWHENBLANK to the item being saved back to the form
			value = USEDEFAULTVALUEWHENBLANK
			dfi.SetValueIfNotNull("USEDEFAULTVALUEWHENBLANK", value)

			' Add the BATCHOWNERID to the item being saved back to the form
			value = BATCHOWNERID
			dfi.SetValueIfNotNull("BATCHOWNERID", value)

			' Add the SEARCHLISTUSEQUICKFIND to the item being saved back to the form
			value = SEARCHLISTUSEQUICKFIND
			dfi.SetValueIfNotNull("SEARCHLISTUSEQUICKFIND", value)

			Return dfi
		End Function

		''' <summary>
		''' Routes the base-class entry point to the same field-by-field copy used by the
		''' constructors.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class

End Namespace
