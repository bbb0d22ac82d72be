' Holds the field values of an organization-to-individual relationship add form and moves them
' between the form's DataFormItem representation and typed properties. Loading runs through
' SetValues, which the DataFormItem-based constructors and SetValuesFromDataFormItem reach; it
' writes each recognised key into its property, and keys that are absent or unreadable leave the
' field's current value in place. Saving runs the other way: ToDataFormItem calls
' BuildDataFormItemForSave, which boxes the saved properties into a fresh DataFormItem. The
' private fields and two public row arrays are the only state, shared by both directions, and two
' nested row types carry the country lists that arrive as sub-collections.
Imports System.Xml
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Relationship
	
	''' <summary>
	''' Sealed data holder tied to a single form spec through DataFormInstanceID; its behaviour is
	''' the load and save mapping below plus plain pass-through properties.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class  RelationshipOrganizationToIndividualAddForm2Data
		Inherits WebAPI.AddFormData
		

		
		#Region " Instance data - loaded from data form data items "		
        ''' <summary>
        ''' Read from the CONSTITUENTNAME key on load but not written by BuildDataFormItemForSave,
        ''' so a value set here does not travel back on save.
        ''' </summary>
        Private _CONSTITUENTNAME As String
        ''' <summary>
        ''' Like CONSTITUENTNAME, this is read on load but never written into the saved item.
        ''' </summary>
        Private _ORGPRIMARYADDRESSID As Nullable(Of System.Guid)
        Private _RECIPROCALCONSTITUENTID As Nullable(Of System.Guid)
        Private _RECIPROCALTYPECODEID As Nullable(Of System.Guid)
        Private _RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' Boolean flags start as False rather than Nothing, so a freshly built instance hands an
        ''' explicit False to SetValueIfNotNull for each such flag unless a caller sets the property
        ''' to Nothing.
        ''' </summary>
        Private _ISCONTACT As Nullable(Of System.Boolean) = False
        Private _ISPRIMARYCONTACT As Nullable(Of System.Boolean) = False
        Private _CONTACTTYPECODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' Nullable dates have no initialiser; until a load or a caller sets them they box to
        ''' Nothing on save.
        ''' </summary>
        Private _RELATIONSHIPSTARTDATE As Nullable(Of Date)
        Private _RELATIONSHIPENDDATE As Nullable(Of Date)
        Private _POSITION As String
        Private _ISPRIMARYBUSINESS As Nullable(Of System.Boolean) = False
        Private _ISMATCHINGGIFTRELATIONSHIP As Nullable(Of System.Boolean) = False
        Private _ADDADDRESS As Nullable(Of System.Boolean) = False
        Private _ADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _ADDRESSBLOCK As String
        Private _CITY As String
        Private _STATEID As Nullable(Of System.Guid)
        Private _POSTCODE As String
        Private _COUNTRYID As Nullable(Of System.Guid)
        Private _DONOTMAIL As Nullable(Of System.Boolean) = False
        Private _CART As String
        Private _LOT As String
        Private _DPC As String
        ''' <summary>
        ''' Month-day fields start from the string "0000" and are saved through ToStorageString; a
        ''' load that finds the key missing, Nothing or DBNull leaves this initial value.
        ''' </summary>
        Private _STARTDATE As MonthDay = "0000"
        Private _ENDDATE As MonthDay = "0000"
        Private _PRIMARY As Nullable(Of System.Boolean) = False
        ''' <summary>
        ''' Read from SPOUSENAME on load but not written back by BuildDataFormItemForSave.
        ''' </summary>
        Private _SPOUSENAME As String
        Private _UPDATEMATCHINGSPOUSEADDRESSES As Nullable(Of System.Boolean) = False
        Private _OMITFROMVALIDATION As Nullable(Of System.Boolean) = False
        Private _COUNTYCODEID As Nullable(Of System.Guid)
        Private _CONGRESSIONALDISTRICTCODEID As Nullable(Of System.Guid)
        Private _STATEHOUSEDISTRICTCODEID As Nullable(Of System.Guid)
        Private _STATESENATEDISTRICTCODEID As Nullable(Of System.Guid)
        Private _LOCALPRECINCTCODEID As Nullable(Of System.Guid)
        Private _INFOSOURCECODEID As Nullable(Of System.Guid)
        Private _REGIONCODEID As Nullable(Of System.Guid)
        Private _LASTVALIDATIONATTEMPTDATE As Nullable(Of Date)
        Private _VALIDATIONMESSAGE As String
        ''' <summary>
        ''' Starts at 0, unlike the other Int32 field, so it is saved as 0 when nothing was loaded
        ''' into it.
        ''' </summary>
        Private _CERTIFICATIONDATA As Nullable(Of System.Int32) = 0
        ''' <summary>
        ''' Public array fields rather than properties; SetValues replaces the whole array when the
        ''' form supplies an Items collection, and they stay Nothing otherwise. Neither list is
        ''' written by BuildDataFormItemForSave.
        ''' </summary>
        Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
        Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
        Private _DONOTMAILREASONCODEID As Nullable(Of System.Guid)
        Private _JOBCATEGORYCODEID As Nullable(Of System.Guid)
        Private _CAREERLEVELCODEID As Nullable(Of System.Guid)
        Private _REPLACERELATIONSHIP As Nullable(Of System.Boolean) = False
        Private _REPLACEMENTRELATIONSHIPID As Nullable(Of System.Guid)
        Private _INFOSOURCECOMMENTS As String
        Private _COMMENTS As String
        Private _JOBSCHEDULECODEID As Nullable(Of System.Guid)
        Private _JOBDEPARTMENT As String
        Private _JOBDIVISION As String
        Private _JOBRESPONSIBILITY As String
        Private _ISPRIVATERECORD As Nullable(Of System.Boolean) = False
        ''' <summary>
        ''' No initialiser, so it stays Nothing unless loaded; it is read on load but not included
        ''' in the saved item.
        ''' </summary>
        Private _CONSTITUENTTYPE As Nullable(Of System.Int32)
        Private _ADDPHONE As Nullable(Of System.Boolean) = False
        Private _PHONETYPECODEID As Nullable(Of System.Guid)
        Private _NUMBER As String
        Private _PHONECOUNTRYID As Nullable(Of System.Guid)
        ''' <summary>
        ''' Hour-minute fields have no initialiser; they get their value from a load or a caller and
        ''' are saved through ToStorageString like the month-day fields.
        ''' </summary>
        Private _PHONESTARTTIME As HourMinute
        Private _PHONEENDTIME As HourMinute
        Private _PHONESTARTDATE As Nullable(Of Date)
        Private _PHONEPRIMARY As Nullable(Of System.Boolean) = False
        Private _DONOTCALL As Nullable(Of System.Boolean) = False
        Private _DONOTCALLREASONCODEID As Nullable(Of System.Guid)
        Private _PHONEISCONFIDENTIAL As Nullable(Of System.Boolean) = False
        Private _PHONEINFOSOURCECODEID As Nullable(Of System.Guid)
        Private _PHONEINFOSOURCECOMMENTS As String
        Private _ADDEMAILADDRESS As Nullable(Of System.Boolean) = False
        Private _EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _EMAILADDRESS As String
        Private _EMAILADDRESSPRIMARY As Nullable(Of System.Boolean) = False
        Private _DONOTEMAIL As Nullable(Of System.Boolean) = False
        Private _EMAILADDRESSINFOSOURCECODEID As Nullable(Of System.Guid)
        Private _EMAILADDRESSINFOSOURCECOMMENTS As String
        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of System.Boolean) = False
        ''' <summary>
        ''' Plain Decimal, not nullable, starting at 100; since it can never be Nothing, the value
        ''' boxed for save is always a number, 100 when nothing changed it.
        ''' </summary>
        Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of System.Boolean) = False
        Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        Private _PRIMARYRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
        Private _RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' No initialiser, so unlike the other flags it stays Nothing until loaded; it is read on
        ''' load but not written by BuildDataFormItemForSave.
        ''' </summary>
        Private _PRIMARYISCONSTITUENT As Nullable(Of System.Boolean)

		#End Region ' Instance data - above values loaded from data form data items
		

		
		#Region " Constructors "
		''' <summary>
		''' Leaves every field at its initialiser, so saving straight away yields False flags, 0 for
		''' CERTIFICATIONDATA, 100 for both match factors and the "0000" month-day values.
		''' </summary>
		Public Sub New		
		End Sub
		
		''' <summary>
		''' Loads from a server reply only when the reply and its DataFormItem are both present;
		''' otherwise the defaults remain. The request argument is not read.
		''' </summary>
		Friend Sub New(reply as DataFormLoadReply, request as DataFormLoadRequest)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Loads directly from an item; a Nothing item leaves all defaults because SetValues
		''' returns early.
		''' </summary>
		Public Sub New(dfi as DataFormItem)
			SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Passes the raw XML string on to SetValuesFromDataFormItem instead of parsing it here.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region ' Constructors
		
		#Region " DataFormInstanceData overrides "
		''' <summary>
		''' Returns the SpecId of RelationshipOrganizationToIndividualAddForm2, reached through the
		''' type rather than an instance, so every instance reports the same ID regardless of its
		''' field values.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return RelationshipOrganizationToIndividualAddForm2.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Builds a fresh item on each call, so edits made to the returned item do not flow back
		''' into these properties.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		#End Region ' DataFormInstanceData overrides
		
		#Region " Set instance data from a DataFormItem or an XML string representing a DataFormItem "
		''' <summary>
		''' Copies each recognised key into its property. A key is applied only when its lookup
		''' succeeds, so missing keys keep the current value rather than resetting it; calling this
		''' twice merges the second item over the first. Keys are read in a fixed order, but no
		''' assignment depends on an earlier one.
		''' </summary>
		Friend Sub SetValues(dfi as DataFormItem)
			' A Nothing item is a no-op, which lets the DataFormItem constructor and
			' SetValuesFromDataFormItem accept Nothing without failing.
			If dfi Is Nothing Then
				Return
			End If

			' value and valueDataFormFieldValue serve the manual lookups used for the month-day,
			' hour-minute, Int32 and Decimal fields and the two row lists, which are not read
			' through TryGetValueForPropertyAssignment.
			Dim value As Object = Nothing
			Dim valueDataFormFieldValue as DataFormFieldValue = Nothing
			Dim sValue As String = Nothing
			' Each typed local is cleared before its key so one field's result is not the starting
			' value of the next lookup.
			sValue = Nothing
			' String keys overwrite the property only on a successful lookup; a failed one leaves
			' the previous text in place.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sValue) Then
				CONSTITUENTNAME = sValue
			End If

			' Guid keys share one local that is reset to Guid.Empty before every lookup; the
			' property is written only inside the True branch.
			Dim guidValue As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", guidValue) Then
				ORGPRIMARYADDRESSID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
				RECIPROCALCONSTITUENTID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
				RECIPROCALTYPECODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
				RELATIONSHIPTYPECODEID = guidValue
			End If

			' Flags share a Boolean local reset to False; a successful read assigns a definite
			' True or False, never Nothing, to the nullable property.
			Dim booleanValue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISCONTACT", booleanValue) Then
				ISCONTACT = booleanValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", booleanValue) Then
				ISPRIMARYCONTACT = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", guidValue) Then
				CONTACTTYPECODEID = guidValue
			End If

			' One Nullable(Of Date) local serves all four date keys and, unlike the other locals,
			' is not reset between them; each property is still written only when its own lookup
			' succeeds.
			Dim dateValue As Nullable(Of Date)
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", dateValue) Then
				RELATIONSHIPSTARTDATE = dateValue
			End If

			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", dateValue) Then
				RELATIONSHIPENDDATE = dateValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSITION", sValue) Then
				POSITION = sValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", booleanValue) Then
				ISPRIMARYBUSINESS = booleanValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", booleanValue) Then
				ISMATCHINGGIFTRELATIONSHIP = booleanValue
			End If

			booleanValue = False
			' ADDADDRESS and the address keys after it are read independently; nothing here skips
			' the address fields when the flag is False.
			If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", booleanValue) Then
				ADDADDRESS = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", guidValue) Then
				ADDRESSTYPECODEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", sValue) Then
				ADDRESSBLOCK = sValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", sValue) Then
				CITY = sValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEID", guidValue) Then
				STATEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", sValue) Then
				POSTCODE = sValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
				COUNTRYID = guidValue
			End If

			booleanValue = False
			' DONOTMAIL and DONOTMAILREASONCODEID are loaded far apart and are not checked against
			' each other.
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", booleanValue) Then
				DONOTMAIL = booleanValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", sValue) Then
				CART = sValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", sValue) Then
				LOT = sValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", sValue) Then
				DPC = sValue
			End If

			' Month-day values take the manual path: TryGetValue yields the raw field value,
			' Nothing and DBNull are skipped so the "0000" initialiser survives, a String is
			' parsed by DataListStringValueToMonthDay, and anything else is assigned through
			' late-bound conversion.
			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("STARTDATE", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						' Example: a String field value goes through
						' DataListStringValueToMonthDay, while a value already typed as MonthDay
						' is assigned directly by the Else branch.
						If TypeOf value Is String Then
							STARTDATE = DataListUtility.DataListStringValueToMonthDay(value)
						Else
							STARTDATE = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			value = Nothing
			valueDataFormFieldValue = Nothing
			' ENDDATE mirrors STARTDATE, including the fall-back to its initial value when the
			' field is missing or DBNull.
			If dfi.TryGetValue("ENDDATE", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							ENDDATE = DataListUtility.DataListStringValueToMonthDay(value)
						Else
							ENDDATE = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			booleanValue = False
			' PRIMARY is loaded from its own key and is not linked to any other flag here.
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", booleanValue) Then
				PRIMARY = booleanValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", sValue) Then
				SPOUSENAME = sValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", booleanValue) Then
				UPDATEMATCHINGSPOUSEADDRESSES = booleanValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", booleanValue) Then
				OMITFROMVALIDATION = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidValue) Then
				COUNTYCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidValue) Then
				CONGRESSIONALDISTRICTCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", guidValue) Then
				STATEHOUSEDISTRICTCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", guidValue) Then
				STATESENATEDISTRICTCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", guidValue) Then
				LOCALPRECINCTCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then
				INFOSOURCECODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", guidValue) Then
				REGIONCODEID = guidValue
			End If

			' Reuses dateValue from the relationship dates without a reset; the assignment is
			' still guarded by this lookup's result.
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dateValue) Then
				LASTVALIDATIONATTEMPTDATE = dateValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", sValue) Then
				VALIDATIONMESSAGE = sValue
			End If

			' Int32 read: a String goes through DataListStringValueToInt, another type is assigned
			' directly, and a missing, Nothing or DBNull field keeps the initial 0.
			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("CERTIFICATIONDATA", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(value)
						Else
							CERTIFICATIONDATA = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			' Sub-collection read: Items on the field value is reached by late binding, each entry
			' is copied into a new row object, and the resulting array replaces ZIPLOOKUPCOUNTRIES
			' outright instead of being appended.
			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						' Items is resolved at run time on an Object, which requires late binding.
						value = value.Items
						If value IsNot Nothing Then
							Dim tempList As List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) = New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)()
							' The For Each variable is typed DataFormItem, so each element is
							' converted to that type as the loop reaches it; an element that
							' cannot convert raises an InvalidCastException.
							For Each dfi2 As DataFormItem In CType(value, IEnumerable)
								Dim cdfi2 As ZIPLOOKUPCOUNTRIES_DATAITEM = New ZIPLOOKUPCOUNTRIES_DATAITEM()
								cdfi2.SetValues(dfi2)
								tempList.Add(cdfi2)
							Next
							' Example: an Items collection with three entries yields a
							' three-element array in the same order; an empty collection yields an
							' empty array, not Nothing.
							value = tempList.ToArray()
							ZIPLOOKUPCOUNTRIES = CType(value, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If ' If value IsNot Nothing Then
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			value = Nothing
			valueDataFormFieldValue = Nothing
			' VALIDATIONCOUNTRIES uses the same conversion with its own row type; when Items is
			' Nothing the existing array is left untouched.
			If dfi.TryGetValue("VALIDATIONCOUNTRIES", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						value = value.Items
						If value IsNot Nothing Then
							Dim tempList2 As List(Of VALIDATIONCOUNTRIES_DATAITEM) = New List(Of VALIDATIONCOUNTRIES_DATAITEM)()
							For Each dfi3 As DataFormItem In CType(value, IEnumerable)
								Dim cdfi3 As VALIDATIONCOUNTRIES_DATAITEM = New VALIDATIONCOUNTRIES_DATAITEM()
								cdfi3.SetValues(dfi3)
								tempList2.Add(cdfi3)
							Next
							value = tempList2.ToArray()
							VALIDATIONCOUNTRIES = CType(value, VALIDATIONCOUNTRIES_DATAITEM())
						End If ' If value IsNot Nothing Then
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", guidValue) Then
				DONOTMAILREASONCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", guidValue) Then
				JOBCATEGORYCODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", guidValue) Then
				CAREERLEVELCODEID = guidValue
			End If

			booleanValue = False
			' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are read separately; no check ties
			' the ID to the flag.
			If dfi.TryGetValueForPropertyAssignment("REPLACERELATIONSHIP", booleanValue) Then
				REPLACERELATIONSHIP = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REPLACEMENTRELATIONSHIPID", guidValue) Then
				REPLACEMENTRELATIONSHIPID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", sValue) Then
				INFOSOURCECOMMENTS = sValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", sValue) Then
				COMMENTS = sValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("JOBSCHEDULECODEID", guidValue) Then
				JOBSCHEDULECODEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", sValue) Then
				JOBDEPARTMENT = sValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", sValue) Then
				JOBDIVISION = sValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("JOBRESPONSIBILITY", sValue) Then
				JOBRESPONSIBILITY = sValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIVATERECORD", booleanValue) Then
				ISPRIVATERECORD = booleanValue
			End If

			' CONSTITUENTTYPE uses the Int32 path like CERTIFICATIONDATA but has no initialiser,
			' so a missing field leaves it Nothing.
			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("CONSTITUENTTYPE", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(value)
						Else
							CONSTITUENTTYPE = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			booleanValue = False
			' ADDPHONE, like ADDADDRESS, does not gate the phone keys that follow; each is loaded
			' whenever present.
			If dfi.TryGetValueForPropertyAssignment("ADDPHONE", booleanValue) Then
				ADDPHONE = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
				PHONETYPECODEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NUMBER", sValue) Then
				NUMBER = sValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", guidValue) Then
				PHONECOUNTRYID = guidValue
			End If

			' Hour-minute values follow the month-day pattern, with strings parsed by
			' DataListStringValueToHourMinute and other types assigned directly.
			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("PHONESTARTTIME", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(value)
						Else
							PHONESTARTTIME = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("PHONEENDTIME", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(value)
						Else
							PHONEENDTIME = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			' PHONESTARTDATE is the fourth date key to use the shared dateValue local.
			If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", dateValue) Then
				PHONESTARTDATE = dateValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", booleanValue) Then
				PHONEPRIMARY = booleanValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTCALL", booleanValue) Then
				DONOTCALL = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", guidValue) Then
				DONOTCALLREASONCODEID = guidValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", booleanValue) Then
				PHONEISCONFIDENTIAL = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", guidValue) Then
				PHONEINFOSOURCECODEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", sValue) Then
				PHONEINFOSOURCECOMMENTS = sValue
			End If

			booleanValue = False
			' The e-mail keys are likewise loaded regardless of ADDEMAILADDRESS.
			If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", booleanValue) Then
				ADDEMAILADDRESS = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guidValue) Then
				EMAILADDRESSTYPECODEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", sValue) Then
				EMAILADDRESS = sValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", booleanValue) Then
				EMAILADDRESSPRIMARY = booleanValue
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", booleanValue) Then
				DONOTEMAIL = booleanValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", guidValue) Then
				EMAILADDRESSINFOSOURCECODEID = guidValue
			End If

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", sValue) Then
				EMAILADDRESSINFOSOURCECOMMENTS = sValue
			End If

			' The soft credit exists flag and its factor are loaded independently; the factor
			' keeps 100 even when the flag reads False.
			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", booleanValue) Then
				PRIMARYSOFTCREDITRELATIONSHIPEXISTS = booleanValue
			End If

			' Decimal read: strings go through DataListStringValueToDec, other types are assigned
			' directly; a missing or DBNull field keeps the initial 100.
			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(value)
						Else
							' Late-bound assignment into a non-nullable Decimal, so the field
							' value must convert to Decimal here.
							PRIMARYSOFTCREDITMATCHFACTOR = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", booleanValue) Then
				RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = booleanValue
			End If

			value = Nothing
			valueDataFormFieldValue = Nothing
			If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", valueDataFormFieldValue) Then
				If valueDataFormFieldValue IsNot Nothing Then
					value = valueDataFormFieldValue.Value
					If value IsNot Nothing AndAlso TypeOf value IsNot DBNull Then
						If TypeOf value Is String Then
							RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(value)
						Else
							RECIPROCALSOFTCREDITMATCHFACTOR = value
						End If
					End If ' If value IsNot Nothing And TypeOf value IsNot DBNull Then
				End If ' If valueDataFormFieldValue IsNot Nothing Then
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
				PRIMARYRECOGNITIONTYPECODEID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
				RECIPROCALRECOGNITIONTYPECODEID = guidValue
			End If

			' PRIMARYISCONSTITUENT leaves its initial Nothing only when this key is present, and
			' then holds a concrete Boolean.
			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", booleanValue) Then
				PRIMARYISCONSTITUENT = booleanValue
			End If

		End Sub

		
		''' <summary>
		''' Creates a new item and adds one entry per saved property in a fixed order. Each value is
		''' first placed in an Object; boxing a Nullable without a value produces Nothing, so unset
		''' Guid, date and Int32 fields reach SetValueIfNotNull as Nothing, while flags with a False
		''' initialiser and the Decimal factors carry a value. Keys read on load but absent here:
		''' CONSTITUENTNAME, ORGPRIMARYADDRESSID, SPOUSENAME, ZIPLOOKUPCOUNTRIES,
		''' VALIDATIONCOUNTRIES, CONSTITUENTTYPE and PRIMARYISCONSTITUENT.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem()
			Dim value As Object = Nothing
		
			' Saving starts at RECIPROCALCONSTITUENTID; the two load-only fields read first by
			' SetValues are skipped, and the remaining keys follow the load order.
			value = RECIPROCALCONSTITUENTID
			dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)
			value = RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)
			value = RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)
			value = ISCONTACT
			dfi.SetValueIfNotNull("ISCONTACT", value)
			value = ISPRIMARYCONTACT
			dfi.SetValueIfNotNull("ISPRIMARYCONTACT", value)
			value = CONTACTTYPECODEID
			dfi.SetValueIfNotNull("CONTACTTYPECODEID", value)
			value = RELATIONSHIPSTARTDATE
			dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", value)
			value = RELATIONSHIPENDDATE
			dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", value)
			value = POSITION
			dfi.SetValueIfNotNull("POSITION", value)
			value = ISPRIMARYBUSINESS
			dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", value)
			value = ISMATCHINGGIFTRELATIONSHIP
			dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", value)
			' Address keys are written whatever ADDADDRESS holds; nothing here drops them when the
			' flag is False.
			value = ADDADDRESS
			dfi.SetValueIfNotNull("ADDADDRESS", value)
			value = ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", value)
			value = ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = CITY
			dfi.SetValueIfNotNull("CITY", value)
			value = STATEID
			dfi.SetValueIfNotNull("STATEID", value)
			value = POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", value)
			value = COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", value)
			value = DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", value)
			value = CART
			dfi.SetValueIfNotNull("CART", value)
			value = LOT
			dfi.SetValueIfNotNull("LOT", value)
			value = DPC
			dfi.SetValueIfNotNull("DPC", value)
			' Month-day values are sent as strings produced by ToStorageString rather than as
			' MonthDay objects; the loader accepts either a String or a typed value for these
			' keys.
			value = STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", value)
			value = ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", value)
			' SPOUSENAME, loaded between PRIMARY and UPDATEMATCHINGSPOUSEADDRESSES, is not written
			' here.
			value = PRIMARY
			dfi.SetValueIfNotNull("PRIMARY", value)
			value = UPDATEMATCHINGSPOUSEADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", value)
			value = OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", value)
			value = COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", value)
			value = CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)
			value = STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", value)
			value = STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", value)
			value = LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", value)
			value = INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", value)
			value = REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", value)
			value = LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)
			value = VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", value)
			' Sent as 0 when never loaded, because of the field's initialiser.
			value = CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", value)
			value = DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", value)
			value = JOBCATEGORYCODEID
			dfi.SetValueIfNotNull("JOBCATEGORYCODEID", value)
			value = CAREERLEVELCODEID
			dfi.SetValueIfNotNull("CAREERLEVELCODEID", value)
			' REPLACEMENTRELATIONSHIPID is written on the next pair whether or not
			' REPLACERELATIONSHIP is True.
			value = REPLACERELATIONSHIP
			dfi.SetValueIfNotNull("REPLACERELATIONSHIP", value)
			value = REPLACEMENTRELATIONSHIPID
			dfi.SetValueIfNotNull("REPLACEMENTRELATIONSHIPID", value)
			value = INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", value)
			value = COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", value)
			value = JOBSCHEDULECODEID
			dfi.SetValueIfNotNull("JOBSCHEDULECODEID", value)
			value = JOBDEPARTMENT
			dfi.SetValueIfNotNull("JOBDEPARTMENT", value)
			value = JOBDIVISION
			dfi.SetValueIfNotNull("JOBDIVISION", value)
			value = JOBRESPONSIBILITY
			dfi.SetValueIfNotNull("JOBRESPONSIBILITY", value)
			' CONSTITUENTTYPE, loaded right after ISPRIVATERECORD, is skipped on save.
			value = ISPRIVATERECORD
			dfi.SetValueIfNotNull("ISPRIVATERECORD", value)
			' Phone keys are written regardless of ADDPHONE, matching how they are loaded.
			value = ADDPHONE
			dfi.SetValueIfNotNull("ADDPHONE", value)
			value = PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", value)
			value = NUMBER
			dfi.SetValueIfNotNull("NUMBER", value)
			value = PHONECOUNTRYID
			dfi.SetValueIfNotNull("PHONECOUNTRYID", value)
			' Hour-minute values are converted with ToStorageString before being stored, like the
			' month-day values.
			value = PHONESTARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("PHONESTARTTIME", value)
			value = PHONEENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("PHONEENDTIME", value)
			value = PHONESTARTDATE
			dfi.SetValueIfNotNull("PHONESTARTDATE", value)
			value = PHONEPRIMARY
			dfi.SetValueIfNotNull("PHONEPRIMARY", value)
			value = DONOTCALL
			dfi.SetValueIfNotNull("DONOTCALL", value)
			value = DONOTCALLREASONCODEID
			dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", value)
			value = PHONEISCONFIDENTIAL
			dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", value)
			value = PHONEINFOSOURCECODEID
			dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", value)
			value = PHONEINFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", value)
			' E-mail keys are written regardless of ADDEMAILADDRESS.
			value = ADDEMAILADDRESS
			dfi.SetValueIfNotNull("ADDEMAILADDRESS", value)
			value = EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", value)
			value = EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS", value)
			value = EMAILADDRESSPRIMARY
			dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", value)
			value = DONOTEMAIL
			dfi.SetValueIfNotNull("DONOTEMAIL", value)
			value = EMAILADDRESSINFOSOURCECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", value)
			value = EMAILADDRESSINFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", value)
			value = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", value)
			' The Decimal factor is boxed directly and is never Nothing, so SetValueIfNotNull
			' always receives a number for this key, 100 by default.
			value = PRIMARYSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", value)
			value = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", value)
			value = RECIPROCALSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", value)
			value = PRIMARYRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", value)
			' Last saved key; PRIMARYISCONSTITUENT, loaded after it, is not sent.
			value = RECIPROCALRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", value)
			Return dfi
		End Function ' BuildDataFormItemForSave

		''' <summary>
		''' Routes the base-class entry point into SetValues, so it shares the Nothing check and the
		''' merge-over-current behaviour.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem as DataFormItem) 
			SetValues(dataFormItem)
		End Sub
		
		#End Region ' Set instance data from a DataFormItem
		
		#Region " Properties "
				
        ''' <summary>
        ''' Plain pass-through: the setter stores any value including Nothing, with no validation or
        ''' change notification, and the getter returns the field unchanged.
        ''' </summary>
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            
            Set(value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property

        Public Property ORGPRIMARYADDRESSID() As Nullable(Of System.Guid)
            Get
                Return _ORGPRIMARYADDRESSID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _ORGPRIMARYADDRESSID = value
            End Set
        End Property

        Public Property RECIPROCALCONSTITUENTID() As Nullable(Of System.Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _RECIPROCALCONSTITUENTID = value
            End Set
        End Property

        Public Property RECIPROCALTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _RECIPROCALTYPECODEID = value
            End Set
        End Property

        Public Property RELATIONSHIPTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing here overrides the False initialiser, so the boxed save value becomes
        ''' Nothing instead of False.
        ''' </summary>
        Public Property ISCONTACT() As Nullable(Of System.Boolean)
            Get
                Return _ISCONTACT
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ISCONTACT = value
            End Set
        End Property

        Public Property ISPRIMARYCONTACT() As Nullable(Of System.Boolean)
            Get
                Return _ISPRIMARYCONTACT
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ISPRIMARYCONTACT = value
            End Set
        End Property

        Public Property CONTACTTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _CONTACTTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _CONTACTTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded through the shared dateValue local; saved as the boxed date, or Nothing when
        ''' unset.
        ''' </summary>
        Public Property RELATIONSHIPSTARTDATE() As Nullable(Of Date)
            Get
                Return _RELATIONSHIPSTARTDATE
            End Get
            
            Set(value As Nullable(Of Date))
                _RELATIONSHIPSTARTDATE = value
            End Set
        End Property

        Public Property RELATIONSHIPENDDATE() As Nullable(Of Date)
            Get
                Return _RELATIONSHIPENDDATE
            End Get
            
            Set(value As Nullable(Of Date))
                _RELATIONSHIPENDDATE = value
            End Set
        End Property

        Public Property POSITION() As String
            Get
                Return _POSITION
            End Get
            
            Set(value As String)
                _POSITION = value
            End Set
        End Property

        Public Property ISPRIMARYBUSINESS() As Nullable(Of System.Boolean)
            Get
                Return _ISPRIMARYBUSINESS
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ISPRIMARYBUSINESS = value
            End Set
        End Property

        Public Property ISMATCHINGGIFTRELATIONSHIP() As Nullable(Of System.Boolean)
            Get
                Return _ISMATCHINGGIFTRELATIONSHIP
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ISMATCHINGGIFTRELATIONSHIP = value
            End Set
        End Property

        Public Property ADDADDRESS() As Nullable(Of System.Boolean)
            Get
                Return _ADDADDRESS
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ADDADDRESS = value
            End Set
        End Property

        Public Property ADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _ADDRESSTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _ADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property ADDRESSBLOCK() As String
            Get
                Return _ADDRESSBLOCK
            End Get
            
            Set(value As String)
                _ADDRESSBLOCK = value
            End Set
        End Property

        Public Property CITY() As String
            Get
                Return _CITY
            End Get
            
            Set(value As String)
                _CITY = value
            End Set
        End Property

        Public Property STATEID() As Nullable(Of System.Guid)
            Get
                Return _STATEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _STATEID = value
            End Set
        End Property

        Public Property POSTCODE() As String
            Get
                Return _POSTCODE
            End Get
            
            Set(value As String)
                _POSTCODE = value
            End Set
        End Property

        Public Property COUNTRYID() As Nullable(Of System.Guid)
            Get
                Return _COUNTRYID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _COUNTRYID = value
            End Set
        End Property

        Public Property DONOTMAIL() As Nullable(Of System.Boolean)
            Get
                Return _DONOTMAIL
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _DONOTMAIL = value
            End Set
        End Property

        Public Property CART() As String
            Get
                Return _CART
            End Get
            
            Set(value As String)
                _CART = value
            End Set
        End Property

        Public Property LOT() As String
            Get
                Return _LOT
            End Get
            
            Set(value As String)
                _LOT = value
            End Set
        End Property

        Public Property DPC() As String
            Get
                Return _DPC
            End Get
            
            Set(value As String)
                _DPC = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored MonthDay as is; conversion to a storage string happens
        ''' only in BuildDataFormItemForSave.
        ''' </summary>
        Public Property STARTDATE() As MonthDay
            Get
                Return _STARTDATE
            End Get
            
            Set(value As MonthDay)
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As MonthDay
            Get
                Return _ENDDATE
            End Get
            
            Set(value As MonthDay)
                _ENDDATE = value
            End Set
        End Property

        Public Property PRIMARY() As Nullable(Of System.Boolean)
            Get
                Return _PRIMARY
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _PRIMARY = value
            End Set
        End Property

        Public Property SPOUSENAME() As String
            Get
                Return _SPOUSENAME
            End Get
            
            Set(value As String)
                _SPOUSENAME = value
            End Set
        End Property

        Public Property UPDATEMATCHINGSPOUSEADDRESSES() As Nullable(Of System.Boolean)
            Get
                Return _UPDATEMATCHINGSPOUSEADDRESSES
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _UPDATEMATCHINGSPOUSEADDRESSES = value
            End Set
        End Property

        Public Property OMITFROMVALIDATION() As Nullable(Of System.Boolean)
            Get
                Return _OMITFROMVALIDATION
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _OMITFROMVALIDATION = value
            End Set
        End Property

        Public Property COUNTYCODEID() As Nullable(Of System.Guid)
            Get
                Return _COUNTYCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _COUNTYCODEID = value
            End Set
        End Property

        Public Property CONGRESSIONALDISTRICTCODEID() As Nullable(Of System.Guid)
            Get
                Return _CONGRESSIONALDISTRICTCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Public Property STATEHOUSEDISTRICTCODEID() As Nullable(Of System.Guid)
            Get
                Return _STATEHOUSEDISTRICTCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property

        Public Property STATESENATEDISTRICTCODEID() As Nullable(Of System.Guid)
            Get
                Return _STATESENATEDISTRICTCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _STATESENATEDISTRICTCODEID = value
            End Set
        End Property

        Public Property LOCALPRECINCTCODEID() As Nullable(Of System.Guid)
            Get
                Return _LOCALPRECINCTCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _LOCALPRECINCTCODEID = value
            End Set
        End Property

        Public Property INFOSOURCECODEID() As Nullable(Of System.Guid)
            Get
                Return _INFOSOURCECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _INFOSOURCECODEID = value
            End Set
        End Property

        Public Property REGIONCODEID() As Nullable(Of System.Guid)
            Get
                Return _REGIONCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _REGIONCODEID = value
            End Set
        End Property

        Public Property LASTVALIDATIONATTEMPTDATE() As Nullable(Of Date)
            Get
                Return _LASTVALIDATIONATTEMPTDATE
            End Get
            
            Set(value As Nullable(Of Date))
                _LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property

        Public Property VALIDATIONMESSAGE() As String
            Get
                Return _VALIDATIONMESSAGE
            End Get
            
            Set(value As String)
                _VALIDATIONMESSAGE = value
            End Set
        End Property

        ''' <summary>
        ''' Holds whatever SetValues produced, either from DataListStringValueToInt or from direct
        ''' late-bound assignment.
        ''' </summary>
        Public Property CERTIFICATIONDATA() As Nullable(Of System.Int32)
            Get
                Return _CERTIFICATIONDATA
            End Get
            
            Set(value As Nullable(Of System.Int32))
                _CERTIFICATIONDATA = value
            End Set
        End Property

        Public Property DONOTMAILREASONCODEID() As Nullable(Of System.Guid)
            Get
                Return _DONOTMAILREASONCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _DONOTMAILREASONCODEID = value
            End Set
        End Property

        Public Property JOBCATEGORYCODEID() As Nullable(Of System.Guid)
            Get
                Return _JOBCATEGORYCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _JOBCATEGORYCODEID = value
            End Set
        End Property

        Public Property CAREERLEVELCODEID() As Nullable(Of System.Guid)
            Get
                Return _CAREERLEVELCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _CAREERLEVELCODEID = value
            End Set
        End Property

        Public Property REPLACERELATIONSHIP() As Nullable(Of System.Boolean)
            Get
                Return _REPLACERELATIONSHIP
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _REPLACERELATIONSHIP = value
            End Set
        End Property

        Public Property REPLACEMENTRELATIONSHIPID() As Nullable(Of System.Guid)
            Get
                Return _REPLACEMENTRELATIONSHIPID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _REPLACEMENTRELATIONSHIPID = value
            End Set
        End Property

        Public Property INFOSOURCECOMMENTS() As String
            Get
                Return _INFOSOURCECOMMENTS
            End Get
            
            Set(value As String)
                _INFOSOURCECOMMENTS = value
            End Set
        End Property

        Public Property COMMENTS() As String
            Get
                Return _COMMENTS
            End Get
            
            Set(value As String)
                _COMMENTS = value
            End Set
        End Property

        Public Property JOBSCHEDULECODEID() As Nullable(Of System.Guid)
            Get
                Return _JOBSCHEDULECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _JOBSCHEDULECODEID = value
            End Set
        End Property

        Public Property JOBDEPARTMENT() As String
            Get
                Return _JOBDEPARTMENT
            End Get
            
            Set(value As String)
                _JOBDEPARTMENT = value
            End Set
        End Property

        Public Property JOBDIVISION() As String
            Get
                Return _JOBDIVISION
            End Get
            
            Set(value As String)
                _JOBDIVISION = value
            End Set
        End Property

        Public Property JOBRESPONSIBILITY() As String
            Get
                Return _JOBRESPONSIBILITY
            End Get
            
            Set(value As String)
                _JOBRESPONSIBILITY = value
            End Set
        End Property

        Public Property ISPRIVATERECORD() As Nullable(Of System.Boolean)
            Get
                Return _ISPRIVATERECORD
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ISPRIVATERECORD = value
            End Set
        End Property

        ''' <summary>
        ''' Populated only by SetValues or a caller; the value is not part of the saved item.
        ''' </summary>
        Public Property CONSTITUENTTYPE() As Nullable(Of System.Int32)
            Get
                Return _CONSTITUENTTYPE
            End Get
            
            Set(value As Nullable(Of System.Int32))
                _CONSTITUENTTYPE = value
            End Set
        End Property

        Public Property ADDPHONE() As Nullable(Of System.Boolean)
            Get
                Return _ADDPHONE
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ADDPHONE = value
            End Set
        End Property

        Public Property PHONETYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _PHONETYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _PHONETYPECODEID = value
            End Set
        End Property

        Public Property NUMBER() As String
            Get
                Return _NUMBER
            End Get
            
            Set(value As String)
                _NUMBER = value
            End Set
        End Property

        Public Property PHONECOUNTRYID() As Nullable(Of System.Guid)
            Get
                Return _PHONECOUNTRYID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _PHONECOUNTRYID = value
            End Set
        End Property

        ''' <summary>
        ''' Holds whatever SetValues assigned, whether parsed from a string or passed through; saved
        ''' via ToStorageString.
        ''' </summary>
        Public Property PHONESTARTTIME() As HourMinute
            Get
                Return _PHONESTARTTIME
            End Get
            
            Set(value As HourMinute)
                _PHONESTARTTIME = value
            End Set
        End Property

        Public Property PHONEENDTIME() As HourMinute
            Get
                Return _PHONEENDTIME
            End Get
            
            Set(value As HourMinute)
                _PHONEENDTIME = value
            End Set
        End Property

        Public Property PHONESTARTDATE() As Nullable(Of Date)
            Get
                Return _PHONESTARTDATE
            End Get
            
            Set(value As Nullable(Of Date))
                _PHONESTARTDATE = value
            End Set
        End Property

        Public Property PHONEPRIMARY() As Nullable(Of System.Boolean)
            Get
                Return _PHONEPRIMARY
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _PHONEPRIMARY = value
            End Set
        End Property

        Public Property DONOTCALL() As Nullable(Of System.Boolean)
            Get
                Return _DONOTCALL
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _DONOTCALL = value
            End Set
        End Property

        Public Property DONOTCALLREASONCODEID() As Nullable(Of System.Guid)
            Get
                Return _DONOTCALLREASONCODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _DONOTCALLREASONCODEID = value
            End Set
        End Property

        Public Property PHONEISCONFIDENTIAL() As Nullable(Of System.Boolean)
            Get
                Return _PHONEISCONFIDENTIAL
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _PHONEISCONFIDENTIAL = value
            End Set
        End Property

        Public Property PHONEINFOSOURCECODEID() As Nullable(Of System.Guid)
            Get
                Return _PHONEINFOSOURCECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _PHONEINFOSOURCECODEID = value
            End Set
        End Property

        Public Property PHONEINFOSOURCECOMMENTS() As String
            Get
                Return _PHONEINFOSOURCECOMMENTS
            End Get
            
            Set(value As String)
                _PHONEINFOSOURCECOMMENTS = value
            End Set
        End Property

        Public Property ADDEMAILADDRESS() As Nullable(Of System.Boolean)
            Get
                Return _ADDEMAILADDRESS
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _ADDEMAILADDRESS = value
            End Set
        End Property

        Public Property EMAILADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _EMAILADDRESSTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS
            End Get
            
            Set(value As String)
                _EMAILADDRESS = value
            End Set
        End Property

        Public Property EMAILADDRESSPRIMARY() As Nullable(Of System.Boolean)
            Get
                Return _EMAILADDRESSPRIMARY
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _EMAILADDRESSPRIMARY = value
            End Set
        End Property

        Public Property DONOTEMAIL() As Nullable(Of System.Boolean)
            Get
                Return _DONOTEMAIL
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _DONOTEMAIL = value
            End Set
        End Property

        Public Property EMAILADDRESSINFOSOURCECODEID() As Nullable(Of System.Guid)
            Get
                Return _EMAILADDRESSINFOSOURCECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _EMAILADDRESSINFOSOURCECODEID = value
            End Set
        End Property

        Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
            Get
                Return _EMAILADDRESSINFOSOURCECOMMENTS
            End Get
            
            Set(value As String)
                _EMAILADDRESSINFOSOURCECOMMENTS = value
            End Set
        End Property

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of System.Boolean)
            Get
                Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Non-nullable, so callers cannot clear it; to send a factor other than 100 they must
        ''' assign a number.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            
            Set(value As Decimal)
                _PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of System.Boolean)
            Get
                Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of PRIMARYSOFTCREDITMATCHFACTOR; neither property reads or adjusts the
        ''' other.
        ''' </summary>
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            
            Set(value As Decimal)
                _RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property PRIMARYRECOGNITIONTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _PRIMARYRECOGNITIONTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property RECIPROCALRECOGNITIONTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return _RECIPROCALRECOGNITIONTYPECODEID
            End Get
            
            Set(value As Nullable(Of System.Guid))
                _RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the flags saved above, a value set here is not included by
        ''' BuildDataFormItemForSave.
        ''' </summary>
        Public Property PRIMARYISCONSTITUENT() As Nullable(Of System.Boolean)
            Get
                Return _PRIMARYISCONSTITUENT
            End Get
            
            Set(value As Nullable(Of System.Boolean))
                _PRIMARYISCONSTITUENT = value
            End Set
        End Property


        #End Region ' Properties

		
		#Region " Subtable item types "
		
		''' <summary>
		''' Row type for the ZIPLOOKUPCOUNTRIES list; the outer SetValues creates one instance per
		''' entry of the field's Items collection.
		''' </summary>
		Public NotInheritable Class  ZIPLOOKUPCOUNTRIES_DATAITEM
							
			#Region " Instance data fields "
            
            ''' <summary>
            ''' Both row fields have no initialiser, so a row whose item lacks a key keeps Nothing
            ''' for it.
            ''' </summary>
            Private _COUNTRYID As Nullable(Of System.Guid)
            Private _COUNTRYNAME As String
			
			#End Region ' Instance Data Fields
		
			#Region " Properties "
				
            Public Property COUNTRYID() As Nullable(Of System.Guid)
                Get
                    Return _COUNTRYID
                End Get
                
                Set(value As Nullable(Of System.Guid))
                    _COUNTRYID = value
                End Set
            End Property

            Public Property COUNTRYNAME() As String
                Get
                    Return _COUNTRYNAME
                End Get
                
                Set(value As String)
                    _COUNTRYNAME = value
                End Set
            End Property

			#End Region ' Properties

			#Region " Instance Methods "
			
            ''' <summary>
            ''' Copies COUNTRYID and COUNTRYNAME when their lookups succeed; absent keys leave the
            ''' properties Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim value As Object = Nothing
            
                Dim valueDataFormFieldValue As DataFormFieldValue = Nothing
                Dim sValue As String = Nothing
                Dim guidValue As Guid = Guid.Empty
                Dim dateValue As Nullable(Of DateTime) = Nothing
                sValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue)) Then
                    Me.COUNTRYID = guidValue
                End If
                sValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", sValue)) Then
                    Me.COUNTRYNAME = sValue
                End If
            End Sub ' SetValues

            ''' <summary>
            ''' Builds a two-entry item from the row; values are boxed as in the outer save, so an
            ''' unset COUNTRYID reaches SetValueIfNotNull as Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem
            
                Dim value As Object = Nothing
                value = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", value)
                value = Me.COUNTRYNAME
                dfi.SetValueIfNotNull("COUNTRYNAME", value)
                Return dfi
            End Function ' BuildDataFormItemForSave
			#End Region  ' Instance Methods
			
		End Class ' ZIPLOOKUPCOUNTRIES_DATAITEM

		''' <summary>
		''' Row type for the VALIDATIONCOUNTRIES list, filled the same way as the zip-lookup rows.
		''' </summary>
		Public NotInheritable Class  VALIDATIONCOUNTRIES_DATAITEM
							
			#Region " Instance data fields "
            
            Private _COUNTRYID As Nullable(Of System.Guid)
            ''' <summary>
            ''' BROWSABLE has no initialiser, so unlike the outer flags it stays Nothing when the
            ''' row lacks the key.
            ''' </summary>
            Private _BROWSABLE As Nullable(Of System.Boolean)
			
			#End Region ' Instance Data Fields
		
			#Region " Properties "
				
            Public Property COUNTRYID() As Nullable(Of System.Guid)
                Get
                    Return _COUNTRYID
                End Get
                
                Set(value As Nullable(Of System.Guid))
                    _COUNTRYID = value
                End Set
            End Property

            Public Property BROWSABLE() As Nullable(Of System.Boolean)
                Get
                    Return _BROWSABLE
                End Get
                
                Set(value As Nullable(Of System.Boolean))
                    _BROWSABLE = value
                End Set
            End Property


			#End Region ' Properties

			#Region " Instance Methods "
			
            ''' <summary>
            ''' Same pattern as the zip-lookup rows, with a Boolean key in place of the name.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim value As Object = Nothing
            
                Dim valueDataFormFieldValue As DataFormFieldValue = Nothing
                Dim sValue As String = Nothing
                Dim guidValue As Guid = Guid.Empty
                Dim dateValue As Nullable(Of DateTime) = Nothing
                Dim booleanValue As Boolean = False
                sValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue)) Then
                    Me.COUNTRYID = guidValue
                End If
                booleanValue = False
                ' A successful read stores a concrete True or False in the nullable property.
                If (dfi.TryGetValueForPropertyAssignment("BROWSABLE", booleanValue)) Then
                    Me.BROWSABLE = booleanValue
                End If
            End Sub ' SetValues

            ''' <summary>
            ''' Mirror of the row loader: writes COUNTRYID and BROWSABLE, boxing an unset value to
            ''' Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem
            
                Dim value As Object = Nothing
                value = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", value)
                value = Me.BROWSABLE
                dfi.SetValueIfNotNull("BROWSABLE", value)
                Return dfi
            End Function ' BuildDataFormItemForSave
			#End Region  ' Instance Methods
			
		End Class ' VALIDATIONCOUNTRIES_DATAITEM


		#End Region ' Subtable item types
			
	End Class ' RelationshipOrganizationToIndividualAddForm2Data
	
End Namespace ' Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
