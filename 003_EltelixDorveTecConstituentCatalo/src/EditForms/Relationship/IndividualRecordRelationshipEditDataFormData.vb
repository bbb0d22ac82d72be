Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec

Namespace EditForms.Relationship

	''' <summary>
	''' EditFormData data for <see cref="IndividualRecordRelationshipEditForm"/>.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class IndividualRecordRelationshipEditDataFormData
		Inherits EditFormData

		''' <summary>
		''' Initializes a new instance of IndividualRecordRelationshipEditDataFormData
		''' </summary>
		Public Sub New()
			' No record ID; every property starts as Nothing.
			MyBase.New(Nothing)
		End Sub

		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			' The record ID comes from the request, so request must not be Nothing. A missing
			' reply or item leaves all fields unset.
			MyBase.New(request.RecordID)

			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(dfi As DataFormItem)
			' Nothing leaves all fields unset.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			' The string overload is inherited from the base class.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _CONSTITUENTNAME As String

		Public Property CONSTITUENTNAME As String
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property


		Private _CONSTITUENTID As Guid?

		Public Property CONSTITUENTID As Guid?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _CONSTITUENTID
			End Get
			Set(value As Guid?)
				_CONSTITUENTID = value
			End Set
		End Property


		Private _RECIPROCALCONSTITUENTNAME As String

		Public Property RECIPROCALCONSTITUENTNAME As String
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _RECIPROCALCONSTITUENTNAME
			End Get
			Set(value As String)
				_RECIPROCALCONSTITUENTNAME = value
			End Set
		End Property


		Private _RECIPROCALCONSTITUENTID As Guid?

		Public Property RECIPROCALCONSTITUENTID As Guid?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set(value As Guid?)
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property


		Private _RECIPROCALTYPECODEID As Guid?

		Public Property RECIPROCALTYPECODEID As Guid?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(value As Guid?)
				_RECIPROCALTYPECODEID = value
			End Set
		End Property


		Private _RELATIONSHIPTYPECODEID As Guid?

		Public Property RELATIONSHIPTYPECODEID As Guid?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(value As Guid?)
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property


		Private _ISSPOUSE As Boolean?

		Public Property ISSPOUSE As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _ISSPOUSE
			End Get
			Set(value As Boolean?)
				_ISSPOUSE = value
			End Set
		End Property


		Private _COPYPRIMARYINFORMATION As Boolean?

		Public Property COPYPRIMARYINFORMATION As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _COPYPRIMARYINFORMATION
			End Get
			Set(value As Boolean?)
				_COPYPRIMARYINFORMATION = value
			End Set
		End Property


		Private _HASSPOUSE As Boolean?

		Public Property HASSPOUSE As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _HASSPOUSE
			End Get
			Set(value As Boolean?)
				_HASSPOUSE = value
			End Set
		End Property


		Private _RECIPROCALHASSPOUSE As Boolean?

		Public Property RECIPROCALHASSPOUSE As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _RECIPROCALHASSPOUSE
			End Get
			Set(value As Boolean?)
				_RECIPROCALHASSPOUSE = value
			End Set
		End Property


		Private _COMMENTS As String

		Public Property COMMENTS As String
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _COMMENTS
			End Get
			Set(value As String)
				_COMMENTS = value
			End Set
		End Property

		''' <summary>
		''' The two constituent types are read through a separate path in SetValues and are not sent
		''' on save.
		''' </summary>
		Private _CONSTITUENTTYPE As Integer?
		Public Property CONSTITUENTTYPE As Integer?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set(value As Integer?)
				_CONSTITUENTTYPE = value
			End Set
		End Property

		Private _RECIPROCALCONSTITUENTTYPE As Integer?
		Public Property RECIPROCALCONSTITUENTTYPE As Integer?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _RECIPROCALCONSTITUENTTYPE
			End Get
			Set(value As Integer?)
				_RECIPROCALCONSTITUENTTYPE = value
			End Set
		End Property
		Private _SKIP_ADDING_SECURITYGROUPS As Boolean?

		Public Property SKIP_ADDING_SECURITYGROUPS As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _SKIP_ADDING_SECURITYGROUPS
			End Get
			Set(value As Boolean?)
				_SKIP_ADDING_SECURITYGROUPS = value
			End Set
		End Property


		Private _SKIP_ADDING_SITES As Boolean?

		Public Property SKIP_ADDING_SITES As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _SKIP_ADDING_SITES
			End Get
			Set(value As Boolean?)
				_SKIP_ADDING_SITES = value
			End Set
		End Property


		Private _ISEMERGENCYCONTACT As Boolean?

		Public Property ISEMERGENCYCONTACT As Boolean?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _ISEMERGENCYCONTACT
			End Get
			Set(value As Boolean?)
				_ISEMERGENCYCONTACT = value
			End Set
		End Property


		''' <summary>
		''' The ID of the instance of <see cref="IndividualRecordRelationshipEditForm"/> with which
		''' this data is associated.
		''' </summary>
		''' <returns>The data form ID.</returns>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Ties this data to IndividualRecordRelationshipEditDataForm's spec ID, so load
				' and save target the same form.
				Return IndividualRecordRelationshipEditDataForm.SpecId
			End Get
		End Property


		''' <summary>
		''' Returns a data form item for all fields and properties in this data with no metadata.
		''' </summary>
		''' <returns>The data form item.</returns>
		Public Overrides Function ToDataFormItem() As DataFormItem
			' Returns only the fields written by BuildDataFormItemForSave, not everything that was
			' loaded.
			Return BuildDataFormItemForSave()
		End Function

		Friend Sub SetValues(dfi As DataFormItem)
			' The Boolean and Guid holders are non-nullable, so a successful read always gives the
			' nullable property a value, never Nothing.
			Dim ptrBool As Boolean = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim ptrGuid As Guid = Nothing
			Dim ptrString As String = Nothing

			Dim value As Object = Nothing

			dfv = Nothing
			ptrString = Nothing
			' A field is assigned only when the item holds it. Absent fields keep their current
			' value, so loading into a filled object merges rather than replaces.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", ptrString) Then
				CONSTITUENTNAME = ptrString
			End If

			ptrGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", ptrGuid) Then
				CONSTITUENTID = ptrGuid
			End If
			ptrString = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", ptrString) Then
				RECIPROCALCONSTITUENTNAME = ptrString
			End If

			ptrGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", ptrGuid) Then
				RECIPROCALCONSTITUENTID = ptrGuid
			End If
			ptrGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", ptrGuid) Then
				RECIPROCALTYPECODEID = ptrGuid
			End If
			ptrGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", ptrGuid) Then
				RELATIONSHIPTYPECODEID = ptrGuid
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", ptrBool) Then
				ISSPOUSE = ptrBool
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", ptrBool) Then
				COPYPRIMARYINFORMATION = ptrBool
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", ptrBool) Then
				HASSPOUSE = ptrBool
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALHASSPOUSE", ptrBool) Then
				RECIPROCALHASSPOUSE = ptrBool
			End If
			ptrString = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", ptrString) Then
				COMMENTS = ptrString
			End If
			value = Nothing
			dfv = Nothing
			' Read raw because the value can arrive as a string, which is converted through
			' DataListUtility, or already as a number.
			If dfi.TryGetValue("CONSTITUENTTYPE", dfv) Then
				If Not dfv Is Nothing Then
					value = dfv.Value
					' Nothing and DBNull leave the property unchanged rather than clearing it.
					If Not value Is Nothing AndAlso Not value Is System.DBNull.Value Then
						If TypeOf value Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(value))
						Else
							' DirectCast needs a boxed Integer here; another numeric type such as
							' a boxed Long throws InvalidCastException.
							Me.CONSTITUENTTYPE = DirectCast(value, Integer?)
						End If
					End If
				End If
			End If

			value = Nothing
			dfv = Nothing
			' Same rules as CONSTITUENTTYPE above.
			If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dfv) Then
				If Not dfv Is Nothing Then
					value = dfv.Value
					If Not value Is Nothing AndAlso Not value Is System.DBNull.Value Then
						If TypeOf value Is String Then
							Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(value))
						Else
							Me.RECIPROCALCONSTITUENTTYPE = DirectCast(value, Integer?)
						End If
					End If
				End If
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", ptrBool) Then
				SKIP_ADDING_SECURITYGROUPS = ptrBool
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", ptrBool) Then
				SKIP_ADDING_SITES = ptrBool
			End If
			ptrBool = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISEMERGENCYCONTACT", ptrBool) Then
				ISEMERGENCYCONTACT = ptrBool
			End If

		End Sub

		''' <summary>
		''' Only editable fields are sent. Both names, both constituent IDs, both has-spouse flags
		''' and both constituent types are loaded but left out, so changes to them on this object
		''' are not saved.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim retVal As New DataFormItem()
			Dim objectValue As Object = Nothing

			' Each value is boxed into Object first; a nullable with no value boxes to Nothing.
			objectValue = RECIPROCALTYPECODEID
			retVal.SetValueIfNotNull("RECIPROCALTYPECODEID", objectValue)
			objectValue = RELATIONSHIPTYPECODEID
			retVal.SetValueIfNotNull("RELATIONSHIPTYPECODEID", objectValue)
			objectValue = ISSPOUSE
			retVal.SetValueIfNotNull("ISSPOUSE", objectValue)
			objectValue = COPYPRIMARYINFORMATION
			retVal.SetValueIfNotNull("COPYPRIMARYINFORMATION", objectValue)
			objectValue = COMMENTS
			retVal.SetValueIfNotNull("COMMENTS", objectValue)
			objectValue = SKIP_ADDING_SECURITYGROUPS
			retVal.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", objectValue)
			objectValue = SKIP_ADDING_SITES
			retVal.SetValueIfNotNull("SKIP_ADDING_SITES", objectValue)
			objectValue = ISEMERGENCYCONTACT
			retVal.SetValueIfNotNull("ISEMERGENCYCONTACT", objectValue)


			Return retVal
		End Function


		''' <summary>
		''' Sets the values for this data object from the provided data form item.
		''' </summary>
		''' <param name="dataFormItem">The data form item.</param>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			' Both set paths end in SetValues, so absent fields keep their current values here
			' too.
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace
