' Holds the values of a data form for editing an individual-to-organization relationship,
' including the linked address, phone and email details, as typed properties. Data enters through
' SetValues, which copies each named field of a DataFormItem into the matching property. The
' constructors call it when they get a load reply or an item, and SetValuesFromDataFormItem calls
' it too. Data leaves through ToDataFormItem, which calls BuildDataFormItemForSave to write a
' chosen subset of the properties back into a new DataFormItem. Two nested item classes hold the
' rows of the two repeating country lists.
Namespace EditForms.Relationship
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class RelationshipIndividualToOrganizationEditForm3Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region "Properties"

''' <summary>
''' Read by SetValues but never written by BuildDataFormItemForSave, along with
''' RECIPROCALCONSTITUENTID, ORGPRIMARYADDRESSID and the two name properties, so changing any of
''' these has no effect on the saved item.
''' </summary>
Public Property [RELATIONSHIPCONSTITUENTID] As System.Nullable(Of System.Guid)
Public Property [RECIPROCALCONSTITUENTID] As System.Nullable(Of System.Guid)
Public Property [RECIPROCALTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [RELATIONSHIPTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [ORGPRIMARYADDRESSID] As System.Nullable(Of System.Guid)
''' <summary>
''' Nullable so that a field missing from the loaded item stays Nothing; SetValues assigns only when
''' the lookup succeeds.
''' </summary>
Public Property [RELATIONSHIPSTARTDATE] As System.Nullable(Of Date)
Public Property [RELATIONSHIPENDDATE] As System.Nullable(Of Date)
''' <summary>
''' Boolean flags are Nullable, so each has three states: True or False when the field was loaded or
''' set, and Nothing when it never was.
''' </summary>
Public Property [ISCONTACT] As System.Nullable(Of Boolean)
Public Property [ISPRIMARYCONTACT] As System.Nullable(Of Boolean)
Public Property [CONTACTTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [POSITION] As System.String
Public Property [CONSTITUENTNAME] As System.String
Public Property [RECIPROCALCONSTITUENTNAME] As System.String
Public Property [ISPRIMARYBUSINESS] As System.Nullable(Of Boolean)
Public Property [ISMATCHINGGIFTRELATIONSHIP] As System.Nullable(Of Boolean)
Public Property [RELATIONADDRESSID] As System.Nullable(Of System.Guid)
Public Property [ADDADDRESS] As System.Nullable(Of Boolean)
Public Property [EDITADDRESS] As System.Nullable(Of Boolean)
Public Property [ADDRESSTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [ADDRESSBLOCK] As System.String
Public Property [CITY] As System.String
Public Property [STATEID] As System.Nullable(Of System.Guid)
''' <summary>
''' Loaded by a hand-written branch in SetValues rather than the shared lookup helper, but saved
''' like any other string.
''' </summary>
Public Property [POSTCODE] As System.String
Public Property [COUNTRYID] As System.Nullable(Of System.Guid)
Public Property [CART] As System.String
Public Property [DPC] As System.String
Public Property [LOT] As System.String
''' <summary>
''' MonthDay values are parsed from strings on load and turned back into strings with
''' ToStorageString on save, unlike the Date properties, which pass through unchanged.
''' </summary>
Public Property [STARTDATE] As MonthDay
Public Property [ENDDATE] As MonthDay
Public Property [PRIMARY] As System.Nullable(Of Boolean)
Public Property [DONOTMAIL] As System.Nullable(Of Boolean)
''' <summary>
''' SPOUSENAME and SPOUSEHASMATCHINGADDRESSES are only loaded; UPDATEMATCHINGSPOUSEADDRESSES is the
''' only one of the three that BuildDataFormItemForSave writes.
''' </summary>
Public Property [SPOUSENAME] As System.String
Public Property [SPOUSEHASMATCHINGADDRESSES] As System.Nullable(Of Boolean)
Public Property [UPDATEMATCHINGSPOUSEADDRESSES] As System.Nullable(Of Boolean)
Public Property [OMITFROMVALIDATION] As System.Nullable(Of Boolean)
Public Property [COUNTYCODEID] As System.Nullable(Of System.Guid)
Public Property [CONGRESSIONALDISTRICTCODEID] As System.Nullable(Of System.Guid)
Public Property [STATEHOUSEDISTRICTCODEID] As System.Nullable(Of System.Guid)
Public Property [STATESENATEDISTRICTCODEID] As System.Nullable(Of System.Guid)
Public Property [LOCALPRECINCTCODEID] As System.Nullable(Of System.Guid)
Public Property [INFOSOURCECODEID] As System.Nullable(Of System.Guid)
Public Property [REGIONCODEID] As System.Nullable(Of System.Guid)
Public Property [LASTVALIDATIONATTEMPTDATE] As System.Nullable(Of Date)
Public Property [VALIDATIONMESSAGE] As System.String
''' <summary>
''' Accepts either a string, converted by DataListUtility.DataListStringValueToInt, or a value cast
''' directly, so a caller can supply it in either form.
''' </summary>
Public Property [CERTIFICATIONDATA] As System.Nullable(Of System.Int32)
''' <summary>
''' The NCOA properties from here to NCOAMAILGRADE are filled by SetValues but left out of
''' BuildDataFormItemForSave.
''' </summary>
Public Property [NCOALASTSUBMITDATE] As System.Nullable(Of Date)
Public Property [NCOARETURN] As System.String
Public Property [NCOAFOOTNOTE] As System.String
Public Property [NCOADPVFOOTNOTE] As System.String
''' <summary>
''' FuzzyDate is read from a string through DataListStringValueToFuzzyDate, or cast when it already
''' arrives as a non-string value.
''' </summary>
Public Property [NCOAMOVEDATE] As FuzzyDate
Public Property [NCOADMASUPPRESSION] As System.Nullable(Of Boolean)
Public Property [NCOAMAILGRADE] As System.String
''' <summary>
''' Public array fields rather than properties; SetValues replaces the whole array when the loaded
''' list is present and leaves it untouched otherwise. Neither array is written back on save.
''' </summary>
Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
Public Property [UPDATECONTACTS] As System.Nullable(Of Boolean)
''' <summary>
''' HASCONTACTS is read on load but not saved, while UPDATECONTACTS above is both read and saved.
''' </summary>
Public Property [HASCONTACTS] As System.Nullable(Of Boolean)
Public Property [DONOTMAILREASONCODEID] As System.Nullable(Of System.Guid)
Public Property [INFOSOURCECOMMENTS] As System.String
Public Property [COMMENTS] As System.String
''' <summary>
''' Loaded by the same string-or-cast branch as CERTIFICATIONDATA, but not included in the saved
''' item.
''' </summary>
Public Property [CONSTITUENTTYPE] As System.Nullable(Of System.Int32)
Public Property [RELATIONPHONEID] As System.Nullable(Of System.Guid)
Public Property [ADDPHONE] As System.Nullable(Of Boolean)
Public Property [EDITPHONE] As System.Nullable(Of Boolean)
Public Property [PHONETYPECODEID] As System.Nullable(Of System.Guid)
Public Property [NUMBER] As System.String
Public Property [PHONECOUNTRYID] As System.Nullable(Of System.Guid)
''' <summary>
''' HourMinute values follow the same path as the MonthDay dates: parsed from strings on load, saved
''' through ToStorageString.
''' </summary>
Public Property [PHONESTARTTIME] As HourMinute
Public Property [PHONEENDTIME] As HourMinute
Public Property [PHONESTARTDATE] As System.Nullable(Of Date)
Public Property [PHONEENDDATE] As System.Nullable(Of Date)
Public Property [PHONEPRIMARY] As System.Nullable(Of Boolean)
Public Property [DONOTCALL] As System.Nullable(Of Boolean)
Public Property [DONOTCALLREASONCODEID] As System.Nullable(Of System.Guid)
Public Property [PHONEISCONFIDENTIAL] As System.Nullable(Of Boolean)
Public Property [PHONEINFOSOURCECODEID] As System.Nullable(Of System.Guid)
Public Property [PHONEINFOSOURCECOMMENTS] As System.String
Public Property [RELATIONEMAILADDRESSID] As System.Nullable(Of System.Guid)
Public Property [ADDEMAILADDRESS] As System.Nullable(Of Boolean)
Public Property [EDITEMAILADDRESS] As System.Nullable(Of Boolean)
Public Property [EMAILADDRESSTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [EMAILADDRESS] As System.String
Public Property [EMAILADDRESSPRIMARY] As System.Nullable(Of Boolean)
Public Property [DONOTEMAIL] As System.Nullable(Of Boolean)
Public Property [EMAILADDRESSINFOSOURCECODEID] As System.Nullable(Of System.Guid)
Public Property [EMAILADDRESSINFOSOURCECOMMENTS] As System.String
''' <summary>
''' Load-only, like PRIMARYISCONSTITUENT below.
''' </summary>
Public Property [RELATIONSHIPADDRESSHASSMAILPREFRENCE] As System.Nullable(Of Boolean)
Public Property [PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As System.Nullable(Of Boolean)
''' <summary>
''' Declared as a plain Decimal, not Nullable, so it is never Nothing. A new instance holds 0, and
''' that 0 is passed on save even if the field was never loaded.
''' </summary>
Public Property [PRIMARYSOFTCREDITMATCHFACTOR] As System.Decimal
Public Property [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As System.Nullable(Of Boolean)
''' <summary>
''' Same non-nullable rule as PRIMARYSOFTCREDITMATCHFACTOR: 0 by default and always handed to the
''' save call.
''' </summary>
Public Property [RECIPROCALSOFTCREDITMATCHFACTOR] As System.Decimal
Public Property [PRIMARYRECOGNITIONTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [RECIPROCALRECOGNITIONTYPECODEID] As System.Nullable(Of System.Guid)
Public Property [PRIMARYISCONSTITUENT] As System.Nullable(Of Boolean)

#End Region

#Region "Sub-class RelationshipIndividualToOrganizationEditForm3Data.ZIPLOOKUPCOUNTRIES_DATAITEM"

''' <summary>
''' One row of the ZIPLOOKUPCOUNTRIES list. The outer SetValues builds one instance per entry in the
''' loaded list and stores them in order.
''' </summary>
Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

#Region "Properties"

Public Property [COUNTRYID] As System.Nullable(Of System.Guid)
Public Property [COUNTRYNAME] As System.String

#End Region

		''' <summary>
		''' Copies COUNTRYID and COUNTRYNAME from one row item. A missing field leaves its property
		''' Nothing, because each instance is newly created just before this call.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tmpGuid As System.Guid
			Dim tmpString As String = Nothing
			Dim tmpValue As Object = Nothing

			' Reset so the lookup starts from the empty Guid and not from an earlier value.
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid)) Then
				Me.[COUNTRYID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tmpString)) Then
				Me.[COUNTRYNAME] = tmpString
			End If
		End Sub

		''' <summary>
		''' Mirrors SetValues in reverse, building a fresh item from this row's two properties; an
		''' unset Nullable boxes to Nothing when assigned to the Object temporary.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim tmpValue As Object = Nothing

			tmpValue = Me.[COUNTRYID]
			dfi.SetValueIfNotNull("COUNTRYID", tmpValue)
			tmpValue = Me.[COUNTRYNAME]
			dfi.SetValueIfNotNull("COUNTRYNAME", tmpValue)

			Return dfi
		End Function

End Class

#End Region

#Region "Sub-class RelationshipIndividualToOrganizationEditForm3Data.VALIDATIONCOUNTRIES_DATAITEM"

''' <summary>
''' One row of the VALIDATIONCOUNTRIES list, filled by the outer SetValues in the same way as the
''' ZIP lookup rows.
''' </summary>
Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

#Region "Properties"

Public Property [COUNTRYID] As System.Nullable(Of System.Guid)
Public Property [BROWSABLE] As System.Nullable(Of Boolean)

#End Region

		''' <summary>
		''' Reads COUNTRYID and BROWSABLE from one row item; each property is assigned only when its
		''' lookup succeeds.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim tmpBool As Boolean
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tmpGuid As System.Guid
			Dim tmpValue As Object = Nothing

			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid)) Then
				Me.[COUNTRYID] = tmpGuid
			End If
			' Reset before the lookup so the temporary always starts at False rather than at a
			' leftover value.
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("BROWSABLE", tmpBool)) Then
				Me.[BROWSABLE] = tmpBool
			End If
		End Sub

		''' <summary>
		''' Builds a new row item from COUNTRYID and BROWSABLE; a BROWSABLE of Nothing boxes to
		''' Nothing before reaching SetValueIfNotNull.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim tmpValue As Object = Nothing

			tmpValue = Me.[COUNTRYID]
			dfi.SetValueIfNotNull("COUNTRYID", tmpValue)
			tmpValue = Me.[BROWSABLE]
			dfi.SetValueIfNotNull("BROWSABLE", tmpValue)

			Return dfi
		End Function

End Class

#End Region

#Region "Constructors"

		''' <summary>
		''' Creates an instance in memory ready to receive values.
		''' </summary>
		''' <remarks>Creates an instance with no 'RecordId' value.</remarks>
		Public Sub New()
			' With no values loaded, every Nullable and String property starts as Nothing and both
			' Decimal match factors start at 0.
			MyBase.New(Nothing)
		End Sub

		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' The record id comes from the request, so it is set even when the reply carries no
			' form item.
			MyBase.New(request.RecordID)
			' Both checks are needed: an absent reply or a reply without an item leaves every
			' property at its default rather than calling SetValues with Nothing.
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates an instance based on configuration data from 
		''' the given <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/>
		''' </summary>
		''' <param name="dfi"></param>
		''' <remarks>Used by serialization logic</remarks>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Guarded here because SetValues reads from dfi without checking it first.
			If (Not dfi Is Nothing) Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Creates an instance based on configuration data from 
		''' the given <paramref name="dataFormItemXml"/> xml string.
		''' </summary>
		''' <param name="dataFormItemXml"></param>
		''' <remarks>Use as a simple way to serialize an <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/> value
		''' from a string.</remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			' Hands the XML string to the base class's string overload instead of parsing it in
			' this class.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

#End Region

		''' <summary>
		''' Ties this data to its form definition by returning the SpecId shared member of
		''' RelationshipIndividualToOrganizationEditForm3.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return RelationshipIndividualToOrganizationEditForm3.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' The public save entry point; all field selection happens in
			' BuildDataFormItemForSave.
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Fills properties one field at a time. Each is assigned only when its field is found, so
		''' a field missing from dfi leaves that property as it was. Calling this on an already
		''' filled instance therefore merges the new values rather than clearing the old ones. Most
		''' fields go through TryGetValueForPropertyAssignment. The fields that need parsing or list
		''' building read the raw value with TryGetValue instead.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim tmpBool As Boolean

			Dim tmpZIPLOOKUPCOUNTRIESList As System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
			Dim tmpZIPLOOKUPCOUNTRIESDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim tmpZIPLOOKUPCOUNTRIESItem As ZIPLOOKUPCOUNTRIES_DATAITEM
			Dim tmpVALIDATIONCOUNTRIESList As System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
			Dim tmpVALIDATIONCOUNTRIESDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim tmpVALIDATIONCOUNTRIESItem As VALIDATIONCOUNTRIES_DATAITEM

			Dim tmpValue As Object = Nothing
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tmpString As String = Nothing
			' Starts at the empty Guid, which serves as the default for the first lookup; later
			' Guid lookups reset it explicitly.
			Dim tmpGuid As System.Guid = System.Guid.Empty
			Dim tmpNullableDate As System.Nullable(Of Date)

			' The temporary is passed in and read back after a successful lookup, so the same
			' variable is reused for every Guid field.
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", tmpGuid)) Then
				Me.[RELATIONSHIPCONSTITUENTID] = tmpGuid
			End If
			' Reset before each Guid lookup so every field starts from the same default instead of
			' the previous field's result.
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tmpGuid)) Then
				Me.[RECIPROCALCONSTITUENTID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", tmpGuid)) Then
				Me.[RECIPROCALTYPECODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", tmpGuid)) Then
				Me.[RELATIONSHIPTYPECODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", tmpGuid)) Then
				Me.[ORGPRIMARYADDRESSID] = tmpGuid
			End If
			' Unlike the Guid, Boolean and String temporaries, tmpNullableDate is not reset
			' between the date fields, but the property is written only when the lookup reports
			' success.
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", tmpNullableDate)) Then
				Me.[RELATIONSHIPSTARTDATE] = tmpNullableDate
			End If
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", tmpNullableDate)) Then
				Me.[RELATIONSHIPENDDATE] = tmpNullableDate
			End If
			' The Boolean temporary is reset to False before each flag lookup, following the same
			' pattern as the Guid fields.
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ISCONTACT", tmpBool)) Then
				Me.[ISCONTACT] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", tmpBool)) Then
				Me.[ISPRIMARYCONTACT] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", tmpGuid)) Then
				Me.[CONTACTTYPECODEID] = tmpGuid
			End If
			' Reset to Nothing before each String lookup.
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("POSITION", tmpString)) Then
				Me.[POSITION] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tmpString)) Then
				Me.[CONSTITUENTNAME] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", tmpString)) Then
				Me.[RECIPROCALCONSTITUENTNAME] = tmpString
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", tmpBool)) Then
				Me.[ISPRIMARYBUSINESS] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", tmpBool)) Then
				Me.[ISMATCHINGGIFTRELATIONSHIP] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RELATIONADDRESSID", tmpGuid)) Then
				Me.[RELATIONADDRESSID] = tmpGuid
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ADDADDRESS", tmpBool)) Then
				Me.[ADDADDRESS] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("EDITADDRESS", tmpBool)) Then
				Me.[EDITADDRESS] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tmpGuid)) Then
				Me.[ADDRESSTYPECODEID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tmpString)) Then
				Me.[ADDRESSBLOCK] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CITY", tmpString)) Then
				Me.[CITY] = tmpString
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("STATEID", tmpGuid)) Then
				Me.[STATEID] = tmpGuid
			End If
			' Raw-value pattern used for the fields below: fetch the DataFormFieldValue, skip it
			' when the value is Nothing or DBNull, then convert strings with a parser and cast
			' anything else with CType.
			tmpValue = Nothing
			dfv = Nothing
			If (dfi.TryGetValue("POSTCODE", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					' A DBNull value, as a database null would give, is treated like a missing
					' field and leaves the property unchanged.
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.POSTCODE = CType(tmpValue, String)
						Else
							Me.POSTCODE = CType(tmpValue, String)
						End If
					End If
				End If
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid)) Then
				Me.[COUNTRYID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CART", tmpString)) Then
				Me.[CART] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("DPC", tmpString)) Then
				Me.[DPC] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("LOT", tmpString)) Then
				Me.[LOT] = tmpString
			End If
			tmpValue = Nothing
			dfv = Nothing
			' MonthDay is parsed when it arrives as a string, for example from a data list, and
			' cast when it already arrives in typed form.
			If (dfi.TryGetValue("STARTDATE", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tmpValue, String))
						Else
							' CType on an Object converts or unboxes at run time; a value it
							' cannot turn into a MonthDay raises an exception and stops the
							' remaining fields from loading.
							Me.STARTDATE = CType(tmpValue, MonthDay)
						End If
					End If
				End If
			End If
			tmpValue = Nothing
			dfv = Nothing
			If (dfi.TryGetValue("ENDDATE", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tmpValue, String))
						Else
							Me.ENDDATE = CType(tmpValue, MonthDay)
						End If
					End If
				End If
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("PRIMARY", tmpBool)) Then
				Me.[PRIMARY] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tmpBool)) Then
				Me.[DONOTMAIL] = tmpBool
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tmpString)) Then
				Me.[SPOUSENAME] = tmpString
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", tmpBool)) Then
				Me.[SPOUSEHASMATCHINGADDRESSES] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", tmpBool)) Then
				Me.[UPDATEMATCHINGSPOUSEADDRESSES] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tmpBool)) Then
				Me.[OMITFROMVALIDATION] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tmpGuid)) Then
				Me.[COUNTYCODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tmpGuid)) Then
				Me.[CONGRESSIONALDISTRICTCODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tmpGuid)) Then
				Me.[STATEHOUSEDISTRICTCODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tmpGuid)) Then
				Me.[STATESENATEDISTRICTCODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tmpGuid)) Then
				Me.[LOCALPRECINCTCODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tmpGuid)) Then
				Me.[INFOSOURCECODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tmpGuid)) Then
				Me.[REGIONCODEID] = tmpGuid
			End If
			' This reuses tmpNullableDate from the earlier date lookups.
			If (dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tmpNullableDate)) Then
				Me.[LASTVALIDATIONATTEMPTDATE] = tmpNullableDate
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tmpString)) Then
				Me.[VALIDATIONMESSAGE] = tmpString
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Strings go through DataListStringValueToInt; other values are cast to Nullable(Of
			' Int32).
			If (dfi.TryGetValue("CERTIFICATIONDATA", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tmpValue, String))
						Else
							Me.CERTIFICATIONDATA = CType(tmpValue, System.Nullable(Of System.Int32))
						End If
					End If
				End If
			End If
			If (dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", tmpNullableDate)) Then
				Me.[NCOALASTSUBMITDATE] = tmpNullableDate
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOARETURN", tmpString)) Then
				Me.[NCOARETURN] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", tmpString)) Then
				Me.[NCOAFOOTNOTE] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", tmpString)) Then
				Me.[NCOADPVFOOTNOTE] = tmpString
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Same string-or-cast rule as the MonthDay fields, producing a FuzzyDate.
			If (dfi.TryGetValue("NCOAMOVEDATE", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tmpValue, String))
						Else
							Me.NCOAMOVEDATE = CType(tmpValue, FuzzyDate)
						End If
					End If
				End If
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", tmpBool)) Then
				Me.[NCOADMASUPPRESSION] = tmpBool
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", tmpString)) Then
				Me.[NCOAMAILGRADE] = tmpString
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Builds the nested list: the raw value's Items are walked, each entry becomes a new
			' ZIPLOOKUPCOUNTRIES_DATAITEM filled by its own SetValues, and the list becomes the
			' array.
			If (dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						' tmpValue is typed Object, so Items is resolved by late binding at run
						' time; a value without an Items member raises an exception here.
						tmpValue = tmpValue.Items
						If Not tmpValue Is Nothing Then
							' A new list is built on every load. For example, three entries in
							' Items give an array of three rows in the same order, and an empty
							' Items gives a zero-length array rather than Nothing.
							tmpZIPLOOKUPCOUNTRIESList = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
							' Each element is taken as a DataFormItem through the loop variable's
							' declared type, so an element of another type fails the conversion.
							For Each tmpZIPLOOKUPCOUNTRIESDfi In CType(tmpValue, IEnumerable)
								tmpZIPLOOKUPCOUNTRIESItem = New ZIPLOOKUPCOUNTRIES_DATAITEM()
								tmpZIPLOOKUPCOUNTRIESItem.SetValues(tmpZIPLOOKUPCOUNTRIESDfi)
								tmpZIPLOOKUPCOUNTRIESList.Add(tmpZIPLOOKUPCOUNTRIESItem)
							Next
							' The array replaces any earlier array outright; rows are not merged
							' with a previous load.
							tmpValue = tmpZIPLOOKUPCOUNTRIESList.ToArray()
							Me.ZIPLOOKUPCOUNTRIES = CType(tmpValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Same list-building steps as ZIPLOOKUPCOUNTRIES, producing
			' VALIDATIONCOUNTRIES_DATAITEM rows.
			If (dfi.TryGetValue("VALIDATIONCOUNTRIES", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						tmpValue = tmpValue.Items
						If Not tmpValue Is Nothing Then
							tmpVALIDATIONCOUNTRIESList = New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
							For Each tmpVALIDATIONCOUNTRIESDfi In CType(tmpValue, IEnumerable)
								tmpVALIDATIONCOUNTRIESItem = New VALIDATIONCOUNTRIES_DATAITEM()
								tmpVALIDATIONCOUNTRIESItem.SetValues(tmpVALIDATIONCOUNTRIESDfi)
								tmpVALIDATIONCOUNTRIESList.Add(tmpVALIDATIONCOUNTRIESItem)
							Next
							tmpValue = tmpVALIDATIONCOUNTRIESList.ToArray()
							Me.VALIDATIONCOUNTRIES = CType(tmpValue, VALIDATIONCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", tmpBool)) Then
				Me.[UPDATECONTACTS] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("HASCONTACTS", tmpBool)) Then
				Me.[HASCONTACTS] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", tmpGuid)) Then
				Me.[DONOTMAILREASONCODEID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", tmpString)) Then
				Me.[INFOSOURCECOMMENTS] = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COMMENTS", tmpString)) Then
				Me.[COMMENTS] = tmpString
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Loaded like CERTIFICATIONDATA, through DataListStringValueToInt or a cast to
			' Nullable(Of Int32).
			If (dfi.TryGetValue("CONSTITUENTTYPE", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(tmpValue, String))
						Else
							Me.CONSTITUENTTYPE = CType(tmpValue, System.Nullable(Of System.Int32))
						End If
					End If
				End If
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RELATIONPHONEID", tmpGuid)) Then
				Me.[RELATIONPHONEID] = tmpGuid
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ADDPHONE", tmpBool)) Then
				Me.[ADDPHONE] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("EDITPHONE", tmpBool)) Then
				Me.[EDITPHONE] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", tmpGuid)) Then
				Me.[PHONETYPECODEID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NUMBER", tmpString)) Then
				Me.[NUMBER] = tmpString
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", tmpGuid)) Then
				Me.[PHONECOUNTRYID] = tmpGuid
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Phone times accept a string, parsed by DataListStringValueToHourMinute, or an
			' HourMinute value to cast.
			If (dfi.TryGetValue("PHONESTARTTIME", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(tmpValue, String))
						Else
							Me.PHONESTARTTIME = CType(tmpValue, HourMinute)
						End If
					End If
				End If
			End If
			tmpValue = Nothing
			dfv = Nothing
			If (dfi.TryGetValue("PHONEENDTIME", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(tmpValue, String))
						Else
							Me.PHONEENDTIME = CType(tmpValue, HourMinute)
						End If
					End If
				End If
			End If
			If (dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", tmpNullableDate)) Then
				Me.[PHONESTARTDATE] = tmpNullableDate
			End If
			If (dfi.TryGetValueForPropertyAssignment("PHONEENDDATE", tmpNullableDate)) Then
				Me.[PHONEENDDATE] = tmpNullableDate
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", tmpBool)) Then
				Me.[PHONEPRIMARY] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("DONOTCALL", tmpBool)) Then
				Me.[DONOTCALL] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", tmpGuid)) Then
				Me.[DONOTCALLREASONCODEID] = tmpGuid
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", tmpBool)) Then
				Me.[PHONEISCONFIDENTIAL] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", tmpGuid)) Then
				Me.[PHONEINFOSOURCECODEID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", tmpString)) Then
				Me.[PHONEINFOSOURCECOMMENTS] = tmpString
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RELATIONEMAILADDRESSID", tmpGuid)) Then
				Me.[RELATIONEMAILADDRESSID] = tmpGuid
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", tmpBool)) Then
				Me.[ADDEMAILADDRESS] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("EDITEMAILADDRESS", tmpBool)) Then
				Me.[EDITEMAILADDRESS] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", tmpGuid)) Then
				Me.[EMAILADDRESSTYPECODEID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", tmpString)) Then
				Me.[EMAILADDRESS] = tmpString
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", tmpBool)) Then
				Me.[EMAILADDRESSPRIMARY] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", tmpBool)) Then
				Me.[DONOTEMAIL] = tmpBool
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", tmpGuid)) Then
				Me.[EMAILADDRESSINFOSOURCECODEID] = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", tmpString)) Then
				Me.[EMAILADDRESSINFOSOURCECOMMENTS] = tmpString
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPADDRESSHASSMAILPREFRENCE", tmpBool)) Then
				Me.[RELATIONSHIPADDRESSHASSMAILPREFRENCE] = tmpBool
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tmpBool)) Then
				Me.[PRIMARYSOFTCREDITRELATIONSHIPEXISTS] = tmpBool
			End If
			tmpValue = Nothing
			dfv = Nothing
			' A string such as "0.5" goes through DataListStringValueToDec, while a boxed numeric
			' value is converted by CType. Nothing and DBNull leave the property unchanged.
			If (dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tmpValue, String))
						Else
							Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(tmpValue, Decimal)
						End If
					End If
				End If
			End If
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tmpBool)) Then
				Me.[RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] = tmpBool
			End If
			tmpValue = Nothing
			dfv = Nothing
			' Same rule as the primary match factor, applied to the reciprocal one.
			If (dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dfv)) Then
				If (Not dfv Is Nothing) Then
					tmpValue = dfv.Value
					If Not tmpValue Is Nothing AndAlso tmpValue IsNot DBNull.Value Then
						If TypeOf tmpValue Is String Then
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tmpValue, String))
						Else
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(tmpValue, Decimal)
						End If
					End If
				End If
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", tmpGuid)) Then
				Me.[PRIMARYRECOGNITIONTYPECODEID] = tmpGuid
			End If
			tmpGuid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", tmpGuid)) Then
				Me.[RECIPROCALRECOGNITIONTYPECODEID] = tmpGuid
			End If
			' The last field read; it has no counterpart in BuildDataFormItemForSave.
			tmpBool = False
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", tmpBool)) Then
				Me.[PRIMARYISCONSTITUENT] = tmpBool
			End If
		End Sub

		''' <summary>
		''' Produces the item sent on save, with one SetValueIfNotNull call per saved property.
		''' Nullable properties without a value box to Nothing when assigned to tmpValue. Some
		''' properties are never written here. These include the constituent and reciprocal ids and
		''' names, ORGPRIMARYADDRESSID, SPOUSENAME, SPOUSEHASMATCHINGADDRESSES, the NCOA fields,
		''' both country lists, HASCONTACTS, CONSTITUENTTYPE, RELATIONSHIPADDRESSHASSMAILPREFRENCE
		''' and PRIMARYISCONSTITUENT.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim tmpValue As Object = Nothing

			' Writing starts with the two type codes; RELATIONSHIPCONSTITUENTID and
			' RECIPROCALCONSTITUENTID, which SetValues reads first, are not written.
			tmpValue = Me.[RECIPROCALTYPECODEID]
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", tmpValue)
			tmpValue = Me.[RELATIONSHIPTYPECODEID]
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", tmpValue)
			tmpValue = Me.[RELATIONSHIPSTARTDATE]
			dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", tmpValue)
			tmpValue = Me.[RELATIONSHIPENDDATE]
			dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", tmpValue)
			tmpValue = Me.[ISCONTACT]
			dfi.SetValueIfNotNull("ISCONTACT", tmpValue)
			tmpValue = Me.[ISPRIMARYCONTACT]
			dfi.SetValueIfNotNull("ISPRIMARYCONTACT", tmpValue)
			tmpValue = Me.[CONTACTTYPECODEID]
			dfi.SetValueIfNotNull("CONTACTTYPECODEID", tmpValue)
			tmpValue = Me.[POSITION]
			dfi.SetValueIfNotNull("POSITION", tmpValue)
			tmpValue = Me.[ISPRIMARYBUSINESS]
			dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", tmpValue)
			tmpValue = Me.[ISMATCHINGGIFTRELATIONSHIP]
			dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", tmpValue)
			tmpValue = Me.[RELATIONADDRESSID]
			dfi.SetValueIfNotNull("RELATIONADDRESSID", tmpValue)
			tmpValue = Me.[ADDADDRESS]
			dfi.SetValueIfNotNull("ADDADDRESS", tmpValue)
			tmpValue = Me.[EDITADDRESS]
			dfi.SetValueIfNotNull("EDITADDRESS", tmpValue)
			tmpValue = Me.[ADDRESSTYPECODEID]
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", tmpValue)
			tmpValue = Me.[ADDRESSBLOCK]
			dfi.SetValueIfNotNull("ADDRESSBLOCK", tmpValue)
			tmpValue = Me.[CITY]
			dfi.SetValueIfNotNull("CITY", tmpValue)
			tmpValue = Me.[STATEID]
			dfi.SetValueIfNotNull("STATEID", tmpValue)
			' POSTCODE goes out as the plain string it was stored as, without the special handling
			' used on load.
			tmpValue = Me.[POSTCODE]
			dfi.SetValueIfNotNull("POSTCODE", tmpValue)
			tmpValue = Me.[COUNTRYID]
			dfi.SetValueIfNotNull("COUNTRYID", tmpValue)
			tmpValue = Me.[CART]
			dfi.SetValueIfNotNull("CART", tmpValue)
			tmpValue = Me.[DPC]
			dfi.SetValueIfNotNull("DPC", tmpValue)
			tmpValue = Me.[LOT]
			dfi.SetValueIfNotNull("LOT", tmpValue)
			' MonthDay is written in its storage string form, so it round-trips through
			' DataListStringValueToMonthDay in SetValues; ToStorageString is called on the
			' property directly, without a check for Nothing.
			tmpValue = Me.[STARTDATE].ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", tmpValue)
			tmpValue = Me.[ENDDATE].ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", tmpValue)
			tmpValue = Me.[PRIMARY]
			dfi.SetValueIfNotNull("PRIMARY", tmpValue)
			tmpValue = Me.[DONOTMAIL]
			dfi.SetValueIfNotNull("DONOTMAIL", tmpValue)
			tmpValue = Me.[UPDATEMATCHINGSPOUSEADDRESSES]
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", tmpValue)
			tmpValue = Me.[OMITFROMVALIDATION]
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", tmpValue)
			tmpValue = Me.[COUNTYCODEID]
			dfi.SetValueIfNotNull("COUNTYCODEID", tmpValue)
			tmpValue = Me.[CONGRESSIONALDISTRICTCODEID]
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", tmpValue)
			tmpValue = Me.[STATEHOUSEDISTRICTCODEID]
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", tmpValue)
			tmpValue = Me.[STATESENATEDISTRICTCODEID]
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", tmpValue)
			tmpValue = Me.[LOCALPRECINCTCODEID]
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", tmpValue)
			tmpValue = Me.[INFOSOURCECODEID]
			dfi.SetValueIfNotNull("INFOSOURCECODEID", tmpValue)
			tmpValue = Me.[REGIONCODEID]
			dfi.SetValueIfNotNull("REGIONCODEID", tmpValue)
			tmpValue = Me.[LASTVALIDATIONATTEMPTDATE]
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", tmpValue)
			tmpValue = Me.[VALIDATIONMESSAGE]
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", tmpValue)
			' Written as the Nullable(Of Int32) itself and not as a string, even though SetValues
			' can also accept a string form.
			tmpValue = Me.[CERTIFICATIONDATA]
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", tmpValue)
			tmpValue = Me.[UPDATECONTACTS]
			dfi.SetValueIfNotNull("UPDATECONTACTS", tmpValue)
			tmpValue = Me.[DONOTMAILREASONCODEID]
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", tmpValue)
			tmpValue = Me.[INFOSOURCECOMMENTS]
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", tmpValue)
			tmpValue = Me.[COMMENTS]
			dfi.SetValueIfNotNull("COMMENTS", tmpValue)
			tmpValue = Me.[RELATIONPHONEID]
			dfi.SetValueIfNotNull("RELATIONPHONEID", tmpValue)
			tmpValue = Me.[ADDPHONE]
			dfi.SetValueIfNotNull("ADDPHONE", tmpValue)
			tmpValue = Me.[EDITPHONE]
			dfi.SetValueIfNotNull("EDITPHONE", tmpValue)
			tmpValue = Me.[PHONETYPECODEID]
			dfi.SetValueIfNotNull("PHONETYPECODEID", tmpValue)
			tmpValue = Me.[NUMBER]
			dfi.SetValueIfNotNull("NUMBER", tmpValue)
			tmpValue = Me.[PHONECOUNTRYID]
			dfi.SetValueIfNotNull("PHONECOUNTRYID", tmpValue)
			' The phone times use the same ToStorageString conversion as the MonthDay dates.
			tmpValue = Me.[PHONESTARTTIME].ToStorageString()
			dfi.SetValueIfNotNull("PHONESTARTTIME", tmpValue)
			tmpValue = Me.[PHONEENDTIME].ToStorageString()
			dfi.SetValueIfNotNull("PHONEENDTIME", tmpValue)
			tmpValue = Me.[PHONESTARTDATE]
			dfi.SetValueIfNotNull("PHONESTARTDATE", tmpValue)
			tmpValue = Me.[PHONEENDDATE]
			dfi.SetValueIfNotNull("PHONEENDDATE", tmpValue)
			tmpValue = Me.[PHONEPRIMARY]
			dfi.SetValueIfNotNull("PHONEPRIMARY", tmpValue)
			tmpValue = Me.[DONOTCALL]
			dfi.SetValueIfNotNull("DONOTCALL", tmpValue)
			tmpValue = Me.[DONOTCALLREASONCODEID]
			dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", tmpValue)
			tmpValue = Me.[PHONEISCONFIDENTIAL]
			dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", tmpValue)
			tmpValue = Me.[PHONEINFOSOURCECODEID]
			dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", tmpValue)
			tmpValue = Me.[PHONEINFOSOURCECOMMENTS]
			dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", tmpValue)
			tmpValue = Me.[RELATIONEMAILADDRESSID]
			dfi.SetValueIfNotNull("RELATIONEMAILADDRESSID", tmpValue)
			tmpValue = Me.[ADDEMAILADDRESS]
			dfi.SetValueIfNotNull("ADDEMAILADDRESS", tmpValue)
			tmpValue = Me.[EDITEMAILADDRESS]
			dfi.SetValueIfNotNull("EDITEMAILADDRESS", tmpValue)
			tmpValue = Me.[EMAILADDRESSTYPECODEID]
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", tmpValue)
			tmpValue = Me.[EMAILADDRESS]
			dfi.SetValueIfNotNull("EMAILADDRESS", tmpValue)
			tmpValue = Me.[EMAILADDRESSPRIMARY]
			dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", tmpValue)
			tmpValue = Me.[DONOTEMAIL]
			dfi.SetValueIfNotNull("DONOTEMAIL", tmpValue)
			tmpValue = Me.[EMAILADDRESSINFOSOURCECODEID]
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", tmpValue)
			tmpValue = Me.[EMAILADDRESSINFOSOURCECOMMENTS]
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", tmpValue)
			tmpValue = Me.[PRIMARYSOFTCREDITRELATIONSHIPEXISTS]
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tmpValue)
			' Because the property is a non-nullable Decimal, the boxed value is never Nothing, so
			' this field is always handed to SetValueIfNotNull, as 0 when unset.
			tmpValue = Me.[PRIMARYSOFTCREDITMATCHFACTOR]
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", tmpValue)
			tmpValue = Me.[RECIPROCALSOFTCREDITRELATIONSHIPEXISTS]
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tmpValue)
			tmpValue = Me.[RECIPROCALSOFTCREDITMATCHFACTOR]
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", tmpValue)
			tmpValue = Me.[PRIMARYRECOGNITIONTYPECODEID]
			dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", tmpValue)
			tmpValue = Me.[RECIPROCALRECOGNITIONTYPECODEID]
			' The last saved field; PRIMARYISCONSTITUENT, loaded after it in SetValues, is left
			' out.
			dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", tmpValue)

			' A new item is returned on every call, so changes a caller makes to it do not flow
			' back into these properties.
			Return dfi
		End Function

		''' <summary>
		''' See <see cref="Eltelix.DorveTec.WebAPI.FormData.SetValuesFromDataFormItem">base method</see>.
		''' </summary>
		''' <param name="dataFormItem"></param>
		''' <remarks>Used by serialization logic</remarks>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Passes the item straight to SetValues without the Nothing check the constructors
			' perform, and merges into existing values rather than resetting them first.
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
