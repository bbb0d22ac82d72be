' Holds the field values of the address validation edit form for one batch row and converts them
' to and from a DataFormItem, the name/value bag exchanged with the web service. Every constructor
' except the parameterless one fills the properties through SetValues, whether from a load reply,
' a bare item, or XML text passed to the inherited SetValuesFromDataFormItem overload.
' ToDataFormItem goes the other way through BuildDataFormItemForSave and builds a fresh item from
' the current properties. DataFormInstanceID ties the object to the spec id of
' ConstituentAddressUpdateBatchAddressValidationEditDataForm.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace EditForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' Every property is Nullable or a String, so a field that is missing from a loaded item stays
	''' Nothing and can be told apart from False, zero or an empty Guid.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentAddressUpdateBatchAddressValidationEditDataFormData
		Inherits EditFormData

		Public Property COUNTRYID As System.Nullable(Of System.Guid)
		Public Property ADDRESSBLOCK As System.String
		Public Property CITY As System.String
		Public Property STATEID As System.Nullable(Of System.Guid)
		Public Property POSTCODE As System.String
		Public Property CART As System.String
		Public Property DPC As System.String
		Public Property LOT As System.String
		Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
		Public Property CERTIFICATIONDATA As System.Nullable(Of System.Int32)
		Public Property COUNTYCODEID As System.Nullable(Of System.Guid)
		Public Property OMITFROMVALIDATION As System.Nullable(Of System.Boolean)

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

		''' <summary>
		''' The spec id is read from the companion form class, so both classes agree on which form
		''' this data belongs to.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituentAddressUpdateBatchAddressValidationEditDataForm.SpecId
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

			' fvGuid is a plain Guid, so a found value is stored as a real Guid wrapped in the
			' Nullable.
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

			fvString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", fvString) Then
				Me.CART = fvString
			End If

			fvString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", fvString) Then
				Me.DPC = fvString
			End If

			fvString = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", fvString) Then
				Me.LOT = fvString
			End If

			fvGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", fvGuid) Then
				Me.CONGRESSIONALDISTRICTCODEID = fvGuid
			End If

			val = Nothing
			dfv = Nothing
			' This field is read as a raw value because it may arrive either as text or as a boxed
			' number. A Nothing or DBNull value leaves CERTIFICATIONDATA unchanged.
			If dfi.TryGetValue("CERTIFICATIONDATA", dfv) Then
				If dfv IsNot Nothing Then
					val = dfv.Value
					If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
						If TypeOf val Is System.String Then
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(val))
						Else
							' DirectCast unboxes only an Int32. A boxed 3 becomes 3, while a boxed
							' Long or Decimal throws InvalidCastException.
							Me.CERTIFICATIONDATA = If(val Is Nothing, Nothing, DirectCast(val, System.Nullable(Of System.Int32)))
						End If
					End If
				End If
			End If

			fvGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", fvGuid) Then
				Me.COUNTYCODEID = fvGuid
			End If

			' fvBoolean is assigned only when the field exists, so a missing field leaves
			' OMITFROMVALIDATION Nothing rather than False.
			fvBoolean = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", fvBoolean) Then
				Me.OMITFROMVALIDATION = fvBoolean
			End If

		End Sub

		''' <summary>
		''' A new item is built on each call. Assigning an empty Nullable to the Object val boxes it
		''' to Nothing, and that Nothing is what SetValueIfNotNull receives for an unset field.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim dfi As DataForms.DataFormItem = New DataForms.DataFormItem()
			Dim val As Object = Nothing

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

			val = Me.CART
			dfi.SetValueIfNotNull("CART", val)

			val = Me.DPC
			dfi.SetValueIfNotNull("DPC", val)

			val = Me.LOT
			dfi.SetValueIfNotNull("LOT", val)

			val = Me.CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", val)

			' A set value is boxed as Int32. For example, 7 is passed as a boxed 7, whatever form
			' it arrived in.
			val = Me.CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", val)

			val = Me.COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", val)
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
