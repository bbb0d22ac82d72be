' Holds the field values of the batch row edit form, which include the address fields and the
' mailing and primary flags, and converts them to and from a DataFormItem. The constructors fill
' the properties through SetValues, from a load reply, a bare item or XML text. ToDataFormItem
' builds a fresh item through BuildDataFormItemForSave. All eleven properties are both read and
' written. DataFormInstanceID returns ConstituentAddressUpdateBatchRowEditForm.SpecId, which is
' the id that form class also uses to build its load request.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace EditForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' Every property is Nullable or a String, so a field that is missing from a loaded item stays
	''' Nothing and can be told apart from False or zero.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditFormData
		Inherits EditFormData

		Public Property ADDRESSID As System.Nullable(Of System.Guid)
		Public Property ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Public Property COUNTRYID As System.Nullable(Of System.Guid)
		Public Property ADDRESSBLOCK As System.String
		Public Property CITY As System.String
		Public Property STATEID As System.Nullable(Of System.Guid)
		Public Property POSTCODE As System.String
		Public Property ISPRIMARY As System.Nullable(Of System.Boolean)
		Public Property DONOTMAIL As System.Nullable(Of System.Boolean)
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of System.Boolean)
		Public Property SEQUENCE As System.Nullable(Of System.Int32)

		''' <summary>
		''' DirectCast(Nothing, String) gives the Nothing a type, so the String overload of the base
		''' constructor is picked and no record id is set.
		''' </summary>
		Public Sub New()
			MyBase.New(DirectCast(Nothing, String))
		End Sub

		''' <summary>
		''' The record id comes from the request, not from the reply. A Nothing request throws on
		''' the first line. A Nothing reply or item leaves every property Nothing.
		''' </summary>
		Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' This constructor sets no record id, and a Nothing item leaves every property Nothing.
		''' </summary>
		Public Sub New(dfi As DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituentAddressUpdateBatchRowEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Fields absent from the item are skipped, so properties that are already set keep their
		''' values. Each typed local is reset before its read so that every lookup starts from a
		''' default.
		''' </summary>
		Friend Sub SetValues(dfi As DataForms.DataFormItem)
			Dim val As Object = Nothing

			Dim dfv As DataForms.DataFormFieldValue = Nothing
			Dim fvString As System.String = Nothing
			Dim fvGuid As System.Guid = Nothing
			Dim fvBoolean As System.Boolean

			If dfi.TryGetValueForPropertyAssignment("ADDRESSID", fvGuid) Then
				Me.ADDRESSID = fvGuid
			End If

			fvGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", fvGuid) Then
				Me.ADDRESSTYPECODEID = fvGuid
			End If

			fvGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", fvGuid) Then
				Me.COUNTRYID = fvGuid
			End If

			fvString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", fvString) Then
				Me.ADDRESSBLOCK = fvString
			End If

			fvString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", fvString) Then
				Me.CITY = fvString
			End If

			fvGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEID", fvGuid) Then
				Me.STATEID = fvGuid
			End If

			fvString = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", fvString) Then
				Me.POSTCODE = fvString
			End If

			' ISPRIMARY is assigned only when the field exists, so a missing field leaves it
			' Nothing rather than False. The same holds for the two flags below.
			fvBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", fvBoolean) Then
				Me.ISPRIMARY = fvBoolean
			End If

			fvBoolean = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", fvBoolean) Then
				Me.DONOTMAIL = fvBoolean
			End If

			fvBoolean = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", fvBoolean) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = fvBoolean
			End If

			val = Nothing
			dfv = Nothing
			' SEQUENCE is read as a raw value because it may arrive either as text or as a boxed
			' number. A Nothing or DBNull value leaves SEQUENCE unchanged.
			If dfi.TryGetValue("SEQUENCE", dfv) Then
				If dfv IsNot Nothing Then
					val = dfv.Value
					If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
						If TypeOf val Is System.String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(val))
						Else
							' DirectCast unboxes only an Int32. A boxed 2 becomes 2, while a boxed
							' Long throws InvalidCastException.
							Me.SEQUENCE = If(val Is Nothing, Nothing, DirectCast(val, System.Nullable(Of System.Int32)))
						End If
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' A new item is built on each call. Assigning an empty Nullable to the Object val boxes it
		''' to Nothing, and that Nothing is what SetValueIfNotNull receives for an unset field.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim dfi As DataForms.DataFormItem = New DataForms.DataFormItem()
			Dim val As Object = Nothing

			val = Me.ADDRESSID
			dfi.SetValueIfNotNull("ADDRESSID", val)

			val = Me.ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", val)

			val = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", val)

			val = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", val)

			val = Me.CITY
			dfi.SetValueIfNotNull("CITY", val)

			val = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", val)

			val = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", val)

			val = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", val)

			val = Me.DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", val)

			val = Me.UPDATEMATCHINGSPOUSEADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", val)

			val = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", val)
			Return dfi
		End Function

		''' <summary>
		''' This override lets base-class code reuse SetValues, so values merge into the current
		''' object in the same way as in the constructors.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
