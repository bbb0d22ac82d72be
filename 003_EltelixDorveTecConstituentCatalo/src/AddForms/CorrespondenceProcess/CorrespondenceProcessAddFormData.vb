' Carries the field values of a correspondence process add form and converts them to and from the
' platform's DataFormItem. Loading goes from any constructor (or from the
' SetValuesFromDataFormItem override) into SetValues, which reads each field by name and assigns
' the matching property only when the lookup succeeds. Saving goes from ToDataFormItem into
' BuildDataFormItemForSave, which writes properties whose boxed value is not Nothing. The nested
' DATALISTIDS_DATAITEM class reads and writes single rows of the DATALISTIDS collection. Two enums
' give names to the byte codes stored in the salutation option fields.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.CorrespondenceProcess
	''' <summary>
	''' Sealed data holder for one add form; it holds no reference to a live form and works only on
	''' the DataFormItem passed to it.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CorrespondenceProcessAddFormData
		Inherits AddFormData

		''' <summary>
		''' The instance keeps the property initializer defaults: UPDATECONSTITUENTRECORD True, the
		''' other Boolean options False, both enum codes Use_OrganizationS_Name, and everything else
		''' Nothing.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Builds the instance from a service load reply. When the reply or its DataFormItem is
		''' Nothing, no exception is raised and the initializer defaults stay in place.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New()

			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' SetValues returns at once on Nothing, so passing Nothing gives a default instance rather
		''' than an error.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			SetValues(dfi)
		End Sub

		''' <summary>
		''' XML input is handed to the base class overload that takes a string, rather than being
		''' parsed here or passed directly to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property NAME As String
		Public Property DESCRIPTION As String
		Public Property IDSETREGISTERID As System.Nullable(Of Guid)
		Public Property LETTERFILE As Byte()
		Public Property LETTERFILENAME As String
		Public Property LABELFILE As Byte()
		Public Property LABELFILENAME As String
		Public Property QUERYVIEWID As System.Nullable(Of Guid)
		''' <summary>
		''' SetValues overwrites this only when the loaded item contains the field, so a form loaded
		''' without it still reports True. The Boolean options below default to False in the same
		''' way.
		''' </summary>
		Public Property UPDATECONSTITUENTRECORD As System.Nullable(Of Boolean) = True
		Public Property CORRESPONDENCECODEID As System.Nullable(Of Guid)
		Public Property COMMENTS As String
		Public Property CREATEOUTPUTIDSET As System.Nullable(Of Boolean) = False
		Public Property OUTPUTIDSETNAME As String
		Public Property OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean) = False
		Public Property CONSTITUENTRECORDTYPEID As System.Nullable(Of Guid)
		Public Property CONSTITUENTID As System.Nullable(Of Guid)
		''' <summary>
		''' A public field rather than a property, filled only by SetValues from a collection field.
		''' It stays Nothing when that field is absent or null.
		''' </summary>
		Public DATALISTIDS() As CorrespondenceProcessAddFormData.DATALISTIDS_DATAITEM
		Public Property EXCLUDEMAIL As System.Nullable(Of Boolean) = False
		Public Property EXCLUDEPHONE As System.Nullable(Of Boolean) = False
		Public Property EXCLUDEEMAIL As System.Nullable(Of Boolean) = False
		Public Property HASNAMEFORMATS As System.Nullable(Of Boolean) = False
		Public Property ADDRESSEEFORMATID As System.Nullable(Of Guid)
		Public Property ALTADDRESSEEFORMATID As System.Nullable(Of Guid)
		Public Property ADDRESSEEFUNCTIONID As System.Nullable(Of Guid)
		Public Property SALUTATIONFORMATID As System.Nullable(Of Guid)
		Public Property ALTSALUTATIONFORMATID As System.Nullable(Of Guid)
		Public Property SALUTATIONFUNCTIONID As System.Nullable(Of Guid)
		Public Property CONTACTADDRESSEEFORMATID As System.Nullable(Of Guid)
		Public Property ALTCONTACTADDRESSEEFORMATID As System.Nullable(Of Guid)
		Public Property CONTACTADDRESSEEFUNCTIONID As System.Nullable(Of Guid)
		''' <summary>
		''' Initialized to the zero member so an instance always has a defined code even when no
		''' byte value is loaded.
		''' </summary>
		Public Property ORGSALUTATIONCODE As CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES = CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Name
		Public Property CONTACTSALUTATIONFORMATID As System.Nullable(Of Guid)
		Public Property ALTCONTACTSALUTATIONFORMATID As System.Nullable(Of Guid)
		Public Property CONTACTSALUTATIONFUNCTIONID As System.Nullable(Of Guid)
		Public Property CONTACTSALUTATIONOPTIONCODE As CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES = CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES.Use_OrganizationS_Name
		Public Property CUSTOMNAME As String
		Public Property USEADDRESSEEFORMAT As System.Nullable(Of Boolean) = False
		Public Property USEADDRESSEESYSTEMFUNCTION As System.Nullable(Of Boolean) = False
		Public Property USESALUTATIONFORMAT As System.Nullable(Of Boolean) = False
		Public Property USESALUTATIONSYSTEMFUNCTION As System.Nullable(Of Boolean) = False
		Public Property USECONTACTADDRESSEEFORMAT As System.Nullable(Of Boolean) = False
		Public Property USECONTACTADDRESSEESYSTEMFUNCTION As System.Nullable(Of Boolean) = False
		Public Property USECONTACTSALUTATIONFORMAT As System.Nullable(Of Boolean) = False
		Public Property USECONTACTSALUTATIONSYSTEMFUNCTION As System.Nullable(Of Boolean) = False

		''' <summary>
		''' Ties this data to the add form's spec ID, so the base class can match saved items to the
		''' correct form definition.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return CorrespondenceProcessAddForm.SpecId
			End Get
		End Property

		''' <summary>
		''' The public save entry point; the field-by-field work is kept in the private builder
		''' below.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Each property is assigned only when its field is found, and missing fields leave current
		''' values untouched. Calling this on an already populated instance therefore merges the
		''' item into it rather than resetting it. On Nothing it returns without changing anything.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then
				Return
			End If

			Dim objValue As Object = Nothing
			Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim guidValue As Guid = Nothing

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
				Me.NAME = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
				Me.DESCRIPTION = stringValue
			End If

			' The scratch Guid is reset before each lookup, but the property is set only on a
			' successful lookup, so a failed read never writes Guid.Empty into it.
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", guidValue) Then
				Me.IDSETREGISTERID = guidValue
			End If

			objValue = Nothing
			value = Nothing
			' Binary fields are read as raw values because they may arrive either as a string,
			' which DataListUtility converts to bytes, or as a byte array already. Nothing and
			' DBNull are both skipped, so the property keeps its prior value.
			If dfi.TryGetValue("LETTERFILE", value) Then
				If value IsNot Nothing Then
					objValue = value.Value
					If objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(CType(objValue, String))
						Else
							Me.LETTERFILE = CType(objValue, Byte())
						End If
					End If
				End If
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", stringValue) Then
				Me.LETTERFILENAME = stringValue
			End If

			objValue = Nothing
			value = Nothing
			' Uses the same string-or-bytes handling as LETTERFILE, including skipping Nothing and
			' DBNull.
			If dfi.TryGetValue("LABELFILE", value) Then
				If value IsNot Nothing Then
					objValue = value.Value
					If objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.LABELFILE = DataListUtility.DataListStringValueToByteArray(CType(objValue, String))
						Else
							Me.LABELFILE = CType(objValue, Byte())
						End If
					End If
				End If
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", stringValue) Then
				Me.LABELFILENAME = stringValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", guidValue) Then
				Me.QUERYVIEWID = guidValue
			End If

			' A single Boolean scratch variable is declared here and reset to False before every
			' later flag lookup.
			Dim boolvalue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", boolvalue) Then
				Me.UPDATECONSTITUENTRECORD = boolvalue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", guidValue) Then
				Me.CORRESPONDENCECODEID = guidValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", stringValue) Then
				Me.COMMENTS = stringValue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", boolvalue) Then
				Me.CREATEOUTPUTIDSET = boolvalue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", stringValue) Then
				Me.OUTPUTIDSETNAME = stringValue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", boolvalue) Then
				Me.OVERWRITEOUTPUTIDSET = boolvalue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", guidValue) Then
				Me.CONSTITUENTRECORDTYPEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
				Me.CONSTITUENTID = guidValue
			End If

			objValue = Nothing
			value = Nothing
			' The collection field's value is reached late-bound through its Items member. Each
			' element becomes a DATALISTIDS_DATAITEM through the row's own SetValues, and the rows
			' keep their order in the result. For example, two incoming rows give an array of
			' length 2, and an empty Items collection gives a zero-length array instead of
			' Nothing.
			If dfi.TryGetValue("DATALISTIDS", value) Then
				If value IsNot Nothing Then
					objValue = value.Value
					If objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim list As List(Of CorrespondenceProcessAddFormData.DATALISTIDS_DATAITEM) = New List(Of CorrespondenceProcessAddFormData.DATALISTIDS_DATAITEM)()
							Dim listItemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							Dim listItem As CorrespondenceProcessAddFormData.DATALISTIDS_DATAITEM
							' The typed loop variable makes VB convert each element to
							' DataFormItem, so an element of another type throws
							' InvalidCastException and stops the load partway through.
							For Each listItemDfi In CType(objValue, IEnumerable)
								listItem = New CorrespondenceProcessAddFormData.DATALISTIDS_DATAITEM()
								listItem.SetValues(listItemDfi)
								list.Add(listItem)
							Next
							objValue = list.ToArray()
							Me.DATALISTIDS = CType(objValue, CorrespondenceProcessAddFormData.DATALISTIDS_DATAITEM())
						End If
					End If
				End If
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEMAIL", boolvalue) Then
				Me.EXCLUDEMAIL = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEPHONE", boolvalue) Then
				Me.EXCLUDEPHONE = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEEMAIL", boolvalue) Then
				Me.EXCLUDEEMAIL = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("HASNAMEFORMATS", boolvalue) Then
				Me.HASNAMEFORMATS = boolvalue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSEEFORMATID", guidValue) Then
				Me.ADDRESSEEFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTADDRESSEEFORMATID", guidValue) Then
				Me.ALTADDRESSEEFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSEEFUNCTIONID", guidValue) Then
				Me.ADDRESSEEFUNCTIONID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SALUTATIONFORMATID", guidValue) Then
				Me.SALUTATIONFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTSALUTATIONFORMATID", guidValue) Then
				Me.ALTSALUTATIONFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SALUTATIONFUNCTIONID", guidValue) Then
				Me.SALUTATIONFUNCTIONID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONTACTADDRESSEEFORMATID", guidValue) Then
				Me.CONTACTADDRESSEEFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTCONTACTADDRESSEEFORMATID", guidValue) Then
				Me.ALTCONTACTADDRESSEEFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONTACTADDRESSEEFUNCTIONID", guidValue) Then
				Me.CONTACTADDRESSEEFUNCTIONID = guidValue
			End If

			' Enum fields are read as a byte and then cast. For example, byte 2 becomes
			' Use_Other_Name. CType to an enum does not check the value, so a byte with no
			' matching member is stored as an unnamed value.
			Dim enumByteValue As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("ORGSALUTATIONCODE", enumByteValue) Then
				Me.ORGSALUTATIONCODE = CType(enumByteValue, CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES)
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONFORMATID", guidValue) Then
				Me.CONTACTSALUTATIONFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTCONTACTSALUTATIONFORMATID", guidValue) Then
				Me.ALTCONTACTSALUTATIONFORMATID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONFUNCTIONID", guidValue) Then
				Me.CONTACTSALUTATIONFUNCTIONID = guidValue
			End If

			' This enum numbers its members differently from ORGSALUTATIONCODEVALUES: byte 1 means
			' Use_Other_Name here, while in the organization code byte 1 means
			' Use_OrganizationS_Contact.
			enumByteValue = 0
			If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONOPTIONCODE", enumByteValue) Then
				Me.CONTACTSALUTATIONOPTIONCODE = CType(enumByteValue, CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES)
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMNAME", stringValue) Then
				Me.CUSTOMNAME = stringValue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USEADDRESSEEFORMAT", boolvalue) Then
				Me.USEADDRESSEEFORMAT = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USEADDRESSEESYSTEMFUNCTION", boolvalue) Then
				Me.USEADDRESSEESYSTEMFUNCTION = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USESALUTATIONFORMAT", boolvalue) Then
				Me.USESALUTATIONFORMAT = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USESALUTATIONSYSTEMFUNCTION", boolvalue) Then
				Me.USESALUTATIONSYSTEMFUNCTION = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USECONTACTADDRESSEEFORMAT", boolvalue) Then
				Me.USECONTACTADDRESSEEFORMAT = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USECONTACTADDRESSEESYSTEMFUNCTION", boolvalue) Then
				Me.USECONTACTADDRESSEESYSTEMFUNCTION = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USECONTACTSALUTATIONFORMAT", boolvalue) Then
				Me.USECONTACTSALUTATIONFORMAT = boolvalue
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("USECONTACTSALUTATIONSYSTEMFUNCTION", boolvalue) Then
				Me.USECONTACTSALUTATIONSYSTEMFUNCTION = boolvalue
			End If
		End Sub

		''' <summary>
		''' Each property is boxed into objValue and passed to SetValueIfNotNull. A Nullable with no
		''' value, a Nothing string and a Nothing array all box to Nothing, so those fields are left
		''' out of the item instead of being written as empty.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing

			objValue = Me.NAME
			dfi.SetValueIfNotNull("NAME", objValue)

			objValue = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", objValue)

			objValue = Me.IDSETREGISTERID
			dfi.SetValueIfNotNull("IDSETREGISTERID", objValue)

			objValue = Me.LETTERFILE
			dfi.SetValueIfNotNull("LETTERFILE", objValue)

			objValue = Me.LETTERFILENAME
			dfi.SetValueIfNotNull("LETTERFILENAME", objValue)

			objValue = Me.LABELFILE
			dfi.SetValueIfNotNull("LABELFILE", objValue)

			objValue = Me.LABELFILENAME
			dfi.SetValueIfNotNull("LABELFILENAME", objValue)

			objValue = Me.QUERYVIEWID
			dfi.SetValueIfNotNull("QUERYVIEWID", objValue)

			' Non-null Boolean defaults such as this True, or the False flags, box to real values
			' and are therefore always written, even when the user never changed them.
			objValue = Me.UPDATECONSTITUENTRECORD
			dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", objValue)

			objValue = Me.CORRESPONDENCECODEID
			dfi.SetValueIfNotNull("CORRESPONDENCECODEID", objValue)

			objValue = Me.COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", objValue)

			objValue = Me.CREATEOUTPUTIDSET
			dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", objValue)

			objValue = Me.OUTPUTIDSETNAME
			dfi.SetValueIfNotNull("OUTPUTIDSETNAME", objValue)

			objValue = Me.OVERWRITEOUTPUTIDSET
			dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", objValue)

			objValue = Me.EXCLUDEMAIL
			dfi.SetValueIfNotNull("EXCLUDEMAIL", objValue)

			objValue = Me.EXCLUDEPHONE
			dfi.SetValueIfNotNull("EXCLUDEPHONE", objValue)

			objValue = Me.EXCLUDEEMAIL
			dfi.SetValueIfNotNull("EXCLUDEEMAIL", objValue)

			objValue = Me.HASNAMEFORMATS
			dfi.SetValueIfNotNull("HASNAMEFORMATS", objValue)

			objValue = Me.ADDRESSEEFORMATID
			dfi.SetValueIfNotNull("ADDRESSEEFORMATID", objValue)

			objValue = Me.ALTADDRESSEEFORMATID
			dfi.SetValueIfNotNull("ALTADDRESSEEFORMATID", objValue)

			objValue = Me.ADDRESSEEFUNCTIONID
			dfi.SetValueIfNotNull("ADDRESSEEFUNCTIONID", objValue)

			objValue = Me.SALUTATIONFORMATID
			dfi.SetValueIfNotNull("SALUTATIONFORMATID", objValue)

			objValue = Me.ALTSALUTATIONFORMATID
			dfi.SetValueIfNotNull("ALTSALUTATIONFORMATID", objValue)

			objValue = Me.SALUTATIONFUNCTIONID
			dfi.SetValueIfNotNull("SALUTATIONFUNCTIONID", objValue)

			objValue = Me.CONTACTADDRESSEEFORMATID
			dfi.SetValueIfNotNull("CONTACTADDRESSEEFORMATID", objValue)

			objValue = Me.ALTCONTACTADDRESSEEFORMATID
			dfi.SetValueIfNotNull("ALTCONTACTADDRESSEEFORMATID", objValue)

			objValue = Me.CONTACTADDRESSEEFUNCTIONID
			dfi.SetValueIfNotNull("CONTACTADDRESSEEFUNCTIONID", objValue)

			' An enum property cannot be Nothing, so this field and CONTACTSALUTATIONOPTIONCODE
			' are always written, as their default zero member when unset.
			objValue = Me.ORGSALUTATIONCODE
			dfi.SetValueIfNotNull("ORGSALUTATIONCODE", objValue)

			objValue = Me.CONTACTSALUTATIONFORMATID
			dfi.SetValueIfNotNull("CONTACTSALUTATIONFORMATID", objValue)

			objValue = Me.ALTCONTACTSALUTATIONFORMATID
			dfi.SetValueIfNotNull("ALTCONTACTSALUTATIONFORMATID", objValue)

			objValue = Me.CONTACTSALUTATIONFUNCTIONID
			dfi.SetValueIfNotNull("CONTACTSALUTATIONFUNCTIONID", objValue)

			objValue = Me.CONTACTSALUTATIONOPTIONCODE
			dfi.SetValueIfNotNull("CONTACTSALUTATIONOPTIONCODE", objValue)

			objValue = Me.CUSTOMNAME
			dfi.SetValueIfNotNull("CUSTOMNAME", objValue)

			objValue = Me.USEADDRESSEEFORMAT
			dfi.SetValueIfNotNull("USEADDRESSEEFORMAT", objValue)

			objValue = Me.USEADDRESSEESYSTEMFUNCTION
			dfi.SetValueIfNotNull("USEADDRESSEESYSTEMFUNCTION", objValue)

			objValue = Me.USESALUTATIONFORMAT
			dfi.SetValueIfNotNull("USESALUTATIONFORMAT", objValue)

			objValue = Me.USESALUTATIONSYSTEMFUNCTION
			dfi.SetValueIfNotNull("USESALUTATIONSYSTEMFUNCTION", objValue)

			objValue = Me.USECONTACTADDRESSEEFORMAT
			dfi.SetValueIfNotNull("USECONTACTADDRESSEEFORMAT", objValue)

			objValue = Me.USECONTACTADDRESSEESYSTEMFUNCTION
			dfi.SetValueIfNotNull("USECONTACTADDRESSEESYSTEMFUNCTION", objValue)

			objValue = Me.USECONTACTSALUTATIONFORMAT
			dfi.SetValueIfNotNull("USECONTACTSALUTATIONFORMAT", objValue)

			objValue = Me.USECONTACTSALUTATIONSYSTEMFUNCTION
			dfi.SetValueIfNotNull("USECONTACTSALUTATIONSYSTEMFUNCTION", objValue)

			Return dfi
		End Function

		''' <summary>
		''' Routes the base class's load call through the same SetValues used by the constructors,
		''' so every load path follows the same assignment rules.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One row of the DATALISTIDS collection, pairing a query ID with a data list ID.
		''' </summary>
		Public NotInheritable Class DATALISTIDS_DATAITEM
			Public Property QUERYID As System.Nullable(Of Guid)
			Public Property DATALISTID As System.Nullable(Of Guid)

			''' <summary>
			''' Follows the outer reader's rules: returns on Nothing, and each ID is set only when
			''' its field is found.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				If dfi Is Nothing Then
					Return
				End If

				Dim objValue As Object = Nothing
				Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim guidValue As Guid = Nothing

				guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("QUERYID", guidValue) Then
					Me.QUERYID = guidValue
				End If

				guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("DATALISTID", guidValue) Then
					Me.DATALISTID = guidValue
				End If
			End Sub

			''' <summary>
			''' Used per row when the collection is serialized. A row with neither ID set produces
			''' an item with no fields.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objValue As Object = Nothing

				objValue = Me.QUERYID
				dfi.SetValueIfNotNull("QUERYID", objValue)

				objValue = Me.DATALISTID
				dfi.SetValueIfNotNull("DATALISTID", objValue)

				Return dfi
			End Function
		End Class

		''' <summary>
		''' Contact salutation option codes, stored in the item as byte values 0 and 1.
		''' </summary>
		Public Enum CONTACTSALUTATIONOPTIONCODEVALUES
			Use_OrganizationS_Name = 0
			Use_Other_Name = 1
		End Enum

		''' <summary>
		''' Organization salutation codes, stored in the item as byte values 0 through 2.
		''' </summary>
		Public Enum ORGSALUTATIONCODEVALUES
			Use_OrganizationS_Name = 0
			Use_OrganizationS_Contact = 1
			Use_Other_Name = 2
		End Enum

	End Class
End Namespace
