' Holds the editable list of appeal responses and converts it to and from a DataFormItem.
' SetValues reads the RESPONSES field, turns each nested item into a RESPONSES_DATAITEM and stores
' the resulting array. BuildDataFormItemForSave walks that array the other way to produce the item
' sent on save. The reply and DataFormItem constructors feed SetValues, and DataFormInstanceID
' ties the data back to the form's spec id.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentAppeal
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAppealResponseEditFormData
		Inherits EditFormData

		''' <summary>
		''' Nothing until a load finds a RESPONSES field with items; SetValues replaces the whole
		''' array rather than merging into it.
		''' </summary>
		Public RESPONSES As RESPONSES_DATAITEM()

		Public Sub New()
			MyBase.New(DirectCast(Nothing, String))
		End Sub

		''' <summary>
		''' Used after a load: keeps the request's record id and skips SetValues when the reply or
		''' its item is Nothing, leaving RESPONSES unset.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			If reply IsNot Nothing Then
				If reply.DataFormItem IsNot Nothing Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub

		Public Sub New(ByVal dfi As DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentAppealResponseEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing

			val = Nothing
			dfv = Nothing
			dfv = Nothing
			If dfi.TryGetValue("RESPONSES", dfv) AndAlso dfv IsNot Nothing Then
				val = dfv.Value
				If val IsNot Nothing AndAlso Not val Is DBNull.Value Then
					' The field value is late-bound here, so its Items collection is read without
					' a cast; each element must be a DataFormItem, or the loop below fails on the
					' cast.
					val = val.Items
					If val IsNot Nothing Then
						Dim resultList As New List(Of RESPONSES_DATAITEM)
						For Each dataItem As DataFormItem In CType(val, IEnumerable)
							Dim dataItemObj As New RESPONSES_DATAITEM
							dataItemObj.SetValues(dataItem)
							resultList.Add(dataItemObj)
						Next
						val = resultList.ToArray()
						Me.RESPONSES = DirectCast(val, RESPONSES_DATAITEM())
					End If
				End If
			End If
		End Sub

		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			Dim val As Object = Nothing

			val = Me.RESPONSES
			' When RESPONSES is Nothing, val stays Nothing and is passed on as is; otherwise each
			' row is rebuilt, so two rows yield a two-element DataFormItem array.
			If val IsNot Nothing AndAlso Not val Is DBNull.Value Then
				Dim dataItemList As New List(Of DataFormItem)
				For Each dataItemObj As RESPONSES_DATAITEM In CType(val, IEnumerable)
					Dim dataItem As DataFormItem = dataItemObj.BuildDataFormItemForSave
					dataItemList.Add(dataItem)
				Next
				val = dataItemList.ToArray()
			End If
			dfi.SetValueIfNotNull("RESPONSES", val)
			Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One response row; each property stays Nothing unless the incoming item supplies a value
		''' for it.
		''' </summary>
		Public NotInheritable Class RESPONSES_DATAITEM
			Public Property [DATE] As System.Nullable(Of Date)

			Public Property RESPONSECATEGORY As System.Nullable(Of System.Guid)

			Public Property RESPONSEID As System.Nullable(Of System.Guid)

			Public Property CODE As String

			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim val As Object = Nothing
				Dim dfv As DataFormFieldValue = Nothing
				Dim dateDATE As System.Nullable(Of Date) = Nothing
				Dim guidRESPONSECATEGORY As System.Guid = Nothing
				Dim guidRESPONSEID As System.Guid = Nothing
				Dim strCODE As String = Nothing
				val = Nothing
				dfv = Nothing
				strCODE = Nothing
				If dfi.TryGetValueForPropertyAssignment("DATE", dateDATE) Then
					Me.[DATE] = dateDATE
				End If
				' The local is reset before each lookup and the property is written only when the
				' lookup succeeds, so a missing field leaves any earlier value in place.
				guidRESPONSECATEGORY = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("RESPONSECATEGORY", guidRESPONSECATEGORY) Then
					Me.RESPONSECATEGORY = guidRESPONSECATEGORY
				End If
				guidRESPONSEID = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("RESPONSEID", guidRESPONSEID) Then
					Me.RESPONSEID = guidRESPONSEID
				End If
				strCODE = Nothing
				If dfi.TryGetValueForPropertyAssignment("CODE", strCODE) Then
					Me.CODE = strCODE
				End If
end_function:
				Return
			End Sub

			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim val As Object = Nothing

				val = Me.[DATE]
				dfi.SetValueIfNotNull("DATE", val)
				val = Me.RESPONSECATEGORY
				dfi.SetValueIfNotNull("RESPONSECATEGORY", val)
				val = Me.RESPONSEID
				dfi.SetValueIfNotNull("RESPONSEID", val)
				val = Me.CODE
				dfi.SetValueIfNotNull("CODE", val)
				Return dfi
			End Function

		End Class

	End Class

End Namespace
