' Holds the row types for four repeating collections of a batch-row edit form's data, each a
' sealed class nested in the partial ConstituentBatchRowEditForm10Data. Every row class pairs
' properties over private fields with two Friend methods. SetValues reads named values out of a
' DataFormItem into those properties, and BuildDataFormItemForSave creates a new DataFormItem from
' them under the same names. The property name is the key in both directions, so renaming a
' property means changing the string literal in both methods. The row code reads no state outside
' its own fields.
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data : Inherits EditFormData

	''' <summary>
	''' Row of the educational-involvement collection, with fifteen nullable Guid keys, two strings
	''' and two FuzzyDate values. A new instance starts with every Guid empty, both strings Nothing
	''' and both FuzzyDate fields at their default value.
	''' </summary>
	Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

#Region " Private Fields "
		Private _ID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALINVOLVEMENTTYPECODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALINVOLVEMENTNAMEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' DATEFROM and DATETO are FuzzyDate rather than DateTime, and both their read and their
		''' write paths differ from the Guid fields.
		''' </summary>
		Private _DATEFROM As FuzzyDate
		Private _DATETO As FuzzyDate
		Private _EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)
		Private _COMMENT As System.String
		Private _EDUCATIONALINVOLVEMENTAWARDCODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALPROGRAMCODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALCOLLEGECODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALDIVISIONCODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALDEPARTMENTCODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALSUBDEPARTMENTCODEID As System.Nullable(Of System.Guid)
		Private _ACADEMICCATALOGPROGRAMID As System.Nullable(Of System.Guid)
		Private _ACADEMICCATALOGCOLLEGEID As System.Nullable(Of System.Guid)
		Private _ACADEMICCATALOGDIVISIONID As System.Nullable(Of System.Guid)
		Private _ACADEMICCATALOGDEPARTMENTID As System.Nullable(Of System.Guid)
		Private _ACADEMICCATALOGSUBDEPARTMENTID As System.Nullable(Of System.Guid)
		Private _POSITION As System.String
#End Region

#Region " Public Properties"
		''' <summary>
		''' The properties are plain pass-throughs with no validation or conversion, so any Guid,
		''' including Guid.Empty, is stored as given.
		''' </summary>
		Public Property ID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ID = value
			End Set
		End Property

		Public Property EDUCATIONALINVOLVEMENTTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALINVOLVEMENTTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALINVOLVEMENTTYPECODEID = value
			End Set
		End Property

		Public Property EDUCATIONALINVOLVEMENTNAMEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALINVOLVEMENTNAMEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALINVOLVEMENTNAMEID = value
			End Set
		End Property

		Public Property DATEFROM() As FuzzyDate
			Get
				Return Me._DATEFROM
			End Get
			Set(ByVal value As FuzzyDate)
				Me._DATEFROM = value
			End Set
		End Property

		Public Property DATETO() As FuzzyDate
			Get
				Return Me._DATETO
			End Get
			Set(ByVal value As FuzzyDate)
				Me._DATETO = value
			End Set
		End Property

		Public Property EDUCATIONALINSTITUTIONID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALINSTITUTIONID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALINSTITUTIONID = value
			End Set
		End Property

		Public Property COMMENT() As System.String
			Get
				Return Me._COMMENT
			End Get
			Set(ByVal value As System.String)
				Me._COMMENT = value
			End Set
		End Property

		Public Property EDUCATIONALINVOLVEMENTAWARDCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALINVOLVEMENTAWARDCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALINVOLVEMENTAWARDCODEID = value
			End Set
		End Property

		Public Property EDUCATIONALPROGRAMCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALPROGRAMCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALPROGRAMCODEID = value
			End Set
		End Property

		Public Property EDUCATIONALCOLLEGECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALCOLLEGECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALCOLLEGECODEID = value
			End Set
		End Property

		Public Property EDUCATIONALDIVISIONCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALDIVISIONCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALDIVISIONCODEID = value
			End Set
		End Property

		Public Property EDUCATIONALDEPARTMENTCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALDEPARTMENTCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALDEPARTMENTCODEID = value
			End Set
		End Property

		Public Property EDUCATIONALSUBDEPARTMENTCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALSUBDEPARTMENTCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALSUBDEPARTMENTCODEID = value
			End Set
		End Property

		Public Property ACADEMICCATALOGPROGRAMID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ACADEMICCATALOGPROGRAMID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ACADEMICCATALOGPROGRAMID = value
			End Set
		End Property

		Public Property ACADEMICCATALOGCOLLEGEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ACADEMICCATALOGCOLLEGEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ACADEMICCATALOGCOLLEGEID = value
			End Set
		End Property

		Public Property ACADEMICCATALOGDIVISIONID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ACADEMICCATALOGDIVISIONID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ACADEMICCATALOGDIVISIONID = value
			End Set
		End Property

		Public Property ACADEMICCATALOGDEPARTMENTID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ACADEMICCATALOGDEPARTMENTID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ACADEMICCATALOGDEPARTMENTID = value
			End Set
		End Property

		Public Property ACADEMICCATALOGSUBDEPARTMENTID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ACADEMICCATALOGSUBDEPARTMENTID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ACADEMICCATALOGSUBDEPARTMENTID = value
			End Set
		End Property

		Public Property POSITION() As System.String
			Get
				Return Me._POSITION
			End Get
			Set(ByVal value As System.String)
				Me._POSITION = value
			End Set
		End Property

#End Region

		''' <summary>
		''' Copies values from dfi into this row field by field. Each property is written only when
		''' the read reports success, so a name absent from dfi leaves the current value in place;
		''' on a reused row this merges rather than replaces. Guid reads go through a plain Guid
		''' temp, so every Guid property that does get set ends up with HasValue True.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim value As Object = Nothing
			Dim valueFieldValue As DataFormFieldValue = Nothing

			' Temp vars
			Dim tempGuid As Guid = Guid.Empty
			Dim tempString As String = Nothing

			If dfi.TryGetValueForPropertyAssignment("ID", tempGuid) Then
				Me.ID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", tempGuid) Then
				Me.EDUCATIONALINVOLVEMENTTYPECODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", tempGuid) Then
				Me.EDUCATIONALINVOLVEMENTNAMEID = tempGuid
			End If

			' DATEFROM is unpacked by hand instead of through TryGetValueForPropertyAssignment,
			' and both scratch variables are cleared first so nothing from an earlier block
			' carries in.
			value = Nothing
			valueFieldValue = Nothing
			If dfi.TryGetValue("DATEFROM", valueFieldValue) Then
				If Not (valueFieldValue Is Nothing) Then
					value = valueFieldValue.Value
					' A missing wrapper, a Nothing value or DBNull.Value each leave DATEFROM
					' unchanged rather than clearing it.
					If Not (value Is Nothing) _
									AndAlso Not (value Is DBNull.Value) Then
						' A string value is parsed by
						' DataListUtility.DataListStringValueToFuzzyDate; any other type goes
						' through CType, which raises an exception when the boxed object can't be
						' converted to FuzzyDate.
						If TypeOf value Is String Then
							Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
						Else
							Me.DATEFROM = CType(value, FuzzyDate)
						End If
					End If
				End If
			End If

			value = Nothing
			valueFieldValue = Nothing
			' Same handling as DATEFROM, applied to DATETO. The two are read independently, and
			' nothing here checks how DATETO relates to DATEFROM.
			If dfi.TryGetValue("DATETO", valueFieldValue) Then
				If Not (valueFieldValue Is Nothing) Then
					value = valueFieldValue.Value
					If Not (value Is Nothing) _
									AndAlso Not (value Is DBNull.Value) Then
						If TypeOf value Is String Then
							Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
						Else
							Me.DATETO = CType(value, FuzzyDate)
						End If
					End If
				End If
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", tempGuid) Then
				Me.EDUCATIONALINSTITUTIONID = tempGuid
			End If

			' The string temp is cleared before each string read so the read starts from Nothing
			' rather than from text left by an earlier field.
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", tempString) Then
				Me.COMMENT = tempString
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", tempGuid) Then
				Me.EDUCATIONALINVOLVEMENTAWARDCODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALPROGRAMCODEID", tempGuid) Then
				Me.EDUCATIONALPROGRAMCODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", tempGuid) Then
				Me.EDUCATIONALCOLLEGECODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDIVISIONCODEID", tempGuid) Then
				Me.EDUCATIONALDIVISIONCODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", tempGuid) Then
				Me.EDUCATIONALDEPARTMENTCODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALSUBDEPARTMENTCODEID", tempGuid) Then
				Me.EDUCATIONALSUBDEPARTMENTCODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGPROGRAMID", tempGuid) Then
				Me.ACADEMICCATALOGPROGRAMID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", tempGuid) Then
				Me.ACADEMICCATALOGCOLLEGEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDIVISIONID", tempGuid) Then
				Me.ACADEMICCATALOGDIVISIONID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", tempGuid) Then
				Me.ACADEMICCATALOGDEPARTMENTID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGSUBDEPARTMENTID", tempGuid) Then
				Me.ACADEMICCATALOGSUBDEPARTMENTID = tempGuid
			End If

			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSITION", tempString) Then
				Me.POSITION = tempString
			End If

		End Sub

		''' <summary>
		''' Builds a new DataFormItem from the row's current values, with one SetValueIfNotNull call
		''' per property in declaration order. Each value is boxed into an Object first. Boxing a
		''' Nullable(Of Guid) with no value gives Nothing, so an unset key such as an empty
		''' EDUCATIONALPROGRAMCODEID reaches SetValueIfNotNull as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem

			Dim dfi As New DataFormItem()
			Dim value As Object = Nothing

			value = Me.ID
			dfi.SetValueIfNotNull("ID", value)
			value = Me.EDUCATIONALINVOLVEMENTTYPECODEID
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", value)
			value = Me.EDUCATIONALINVOLVEMENTNAMEID
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", value)
			' The dates are handed over as the string from ToStorageString, not as the FuzzyDate
			' itself; SetValues has a String branch for values of that kind.
			value = Me.DATEFROM.ToStorageString
			dfi.SetValueIfNotNull("DATEFROM", value)
			value = Me.DATETO.ToStorageString
			dfi.SetValueIfNotNull("DATETO", value)
			value = Me.EDUCATIONALINSTITUTIONID
			dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", value)
			value = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", value)
			value = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", value)
			value = Me.EDUCATIONALPROGRAMCODEID
			dfi.SetValueIfNotNull("EDUCATIONALPROGRAMCODEID", value)
			value = Me.EDUCATIONALCOLLEGECODEID
			dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", value)
			value = Me.EDUCATIONALDIVISIONCODEID
			dfi.SetValueIfNotNull("EDUCATIONALDIVISIONCODEID", value)
			value = Me.EDUCATIONALDEPARTMENTCODEID
			dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", value)
			value = Me.EDUCATIONALSUBDEPARTMENTCODEID
			dfi.SetValueIfNotNull("EDUCATIONALSUBDEPARTMENTCODEID", value)
			value = Me.ACADEMICCATALOGPROGRAMID
			dfi.SetValueIfNotNull("ACADEMICCATALOGPROGRAMID", value)
			value = Me.ACADEMICCATALOGCOLLEGEID
			dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", value)
			value = Me.ACADEMICCATALOGDIVISIONID
			dfi.SetValueIfNotNull("ACADEMICCATALOGDIVISIONID", value)
			value = Me.ACADEMICCATALOGDEPARTMENTID
			dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", value)
			value = Me.ACADEMICCATALOGSUBDEPARTMENTID
			dfi.SetValueIfNotNull("ACADEMICCATALOGSUBDEPARTMENTID", value)
			value = Me.POSITION
			dfi.SetValueIfNotNull("POSITION", value)

			Return dfi

		End Function

	End Class

	''' <summary>
	''' Row of the alternate-lookup-ID collection: a Guid identifier, a Guid type code and the
	''' lookup value as a string.
	''' </summary>
	Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

#Region " Private Fields "
		Private _ID As System.Nullable(Of System.Guid)
		Private _ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
		Private _ALTERNATELOOKUPID As System.String
#End Region

#Region " Public Properties"
		Public Property ID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ID = value
			End Set
		End Property

		Public Property ALTERNATELOOKUPIDTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ALTERNATELOOKUPIDTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ALTERNATELOOKUPIDTYPECODEID = value
			End Set
		End Property

		Public Property ALTERNATELOOKUPID() As System.String
			Get
				Return Me._ALTERNATELOOKUPID
			End Get
			Set(ByVal value As System.String)
				Me._ALTERNATELOOKUPID = value
			End Set
		End Property

#End Region

		''' <summary>
		''' Follows the same pattern as the educational row. Only ALTERNATELOOKUPID goes through the
		''' string temp, which is reset first, and a name missing from dfi leaves its property as it
		''' was.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim value As Object = Nothing
			Dim valueFieldValue As DataFormFieldValue = Nothing

			' Temp vars
			Dim tempGuid As Guid = Guid.Empty
			Dim tempString As String = Nothing

			If dfi.TryGetValueForPropertyAssignment("ID", tempGuid) Then
				Me.ID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", tempGuid) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = tempGuid
			End If

			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", tempString) Then
				Me.ALTERNATELOOKUPID = tempString
			End If

		End Sub

		''' <summary>
		''' Emits the three values under their property names; an unset Guid is boxed to Nothing
		''' before it is passed on.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem

			Dim dfi As New DataFormItem()
			Dim value As Object = Nothing

			value = Me.ID
			dfi.SetValueIfNotNull("ID", value)
			value = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)
			value = Me.ALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", value)

			Return dfi

		End Function

	End Class

	''' <summary>
	''' Row of the tax-declaration collection. Besides Guid keys and three nullable DateTime values
	''' it holds two enum codes, which, unlike the Nullable fields, are value types that always hold
	''' some value.
	''' </summary>
	Public NotInheritable Class TAXDECLARATIONS_DATAITEM

#Region " Private Fields "
		Private _ID As System.Nullable(Of System.Guid)
		Private _CHARITYCLAIMREFERENCENUMBERID As System.Nullable(Of System.Guid)
		Private _DECLARATIONMADE As System.Nullable(Of System.DateTime)
		Private _DECLARATIONSTARTS As System.Nullable(Of System.DateTime)
		Private _DECLARATIONENDS As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Defaults to Written (0), so a row whose item never supplied DECLARATIONINDICATORCODE
		''' still carries and saves Written.
		''' </summary>
		Private _DECLARATIONINDICATORCODE As DECLARATIONINDICATORCODEVALUES = DECLARATIONINDICATORCODEVALUES.Written
		Private _DECLARATIONSOURCECODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Defaults to Unknown (2) rather than No, the enum's zero member, so a row whose item
		''' never supplied this code is saved as Unknown.
		''' </summary>
		Private _PAYSTAXCODE As PAYSTAXCODEVALUES = PAYSTAXCODEVALUES.Unknown
#End Region

#Region " Public Properties"
		Public Property ID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ID = value
			End Set
		End Property

		Public Property CHARITYCLAIMREFERENCENUMBERID() As System.Nullable(Of System.Guid)
			Get
				Return Me._CHARITYCLAIMREFERENCENUMBERID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._CHARITYCLAIMREFERENCENUMBERID = value
			End Set
		End Property

		Public Property DECLARATIONMADE() As System.Nullable(Of System.DateTime)
			Get
				Return Me._DECLARATIONMADE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me._DECLARATIONMADE = value
			End Set
		End Property

		Public Property DECLARATIONSTARTS() As System.Nullable(Of System.DateTime)
			Get
				Return Me._DECLARATIONSTARTS
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me._DECLARATIONSTARTS = value
			End Set
		End Property

		Public Property DECLARATIONENDS() As System.Nullable(Of System.DateTime)
			Get
				Return Me._DECLARATIONENDS
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me._DECLARATIONENDS = value
			End Set
		End Property

		Public Property DECLARATIONINDICATORCODE() As DECLARATIONINDICATORCODEVALUES
			Get
				Return Me._DECLARATIONINDICATORCODE
			End Get
			Set(ByVal value As DECLARATIONINDICATORCODEVALUES)
				Me._DECLARATIONINDICATORCODE = value
			End Set
		End Property

		Public Property DECLARATIONSOURCECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._DECLARATIONSOURCECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._DECLARATIONSOURCECODEID = value
			End Set
		End Property

		Public Property PAYSTAXCODE() As PAYSTAXCODEVALUES
			Get
				Return Me._PAYSTAXCODE
			End Get
			Set(ByVal value As PAYSTAXCODEVALUES)
				Me._PAYSTAXCODE = value
			End Set
		End Property

#End Region

		''' <summary>
		''' Reads the row from dfi. Dates use a Nullable(Of DateTime) temp, so a successful read
		''' copies whatever the temp holds, including no value, whereas a Guid read always yields a
		''' value. The date temp is not cleared between the three date reads.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim value As Object = Nothing
			Dim valueFieldValue As DataFormFieldValue = Nothing

			' Temp vars
			Dim tempGuid As Guid = Guid.Empty
			Dim tempNullableDateTime As Nullable(Of DateTime)
			Dim tempByte As Byte = Nothing

			If dfi.TryGetValueForPropertyAssignment("ID", tempGuid) Then
				Me.ID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", tempGuid) Then
				Me.CHARITYCLAIMREFERENCENUMBERID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", tempNullableDateTime) Then
				Me.DECLARATIONMADE = tempNullableDateTime
			End If

			If dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", tempNullableDateTime) Then
				Me.DECLARATIONSTARTS = tempNullableDateTime
			End If

			If dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", tempNullableDateTime) Then
				Me.DECLARATIONENDS = tempNullableDateTime
			End If

			' Enum codes are read as a Byte and cast to the enum. CType does no range check: a
			' byte of 1 gives Oral, but a byte of 7 gives an enum holding 7, which matches no
			' named member. Setting tempByte to Nothing makes it 0.
			tempByte = Nothing
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", tempByte) Then
				Me.DECLARATIONINDICATORCODE = CType(tempByte, DECLARATIONINDICATORCODEVALUES)
			End If

			If dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", tempGuid) Then
				Me.DECLARATIONSOURCECODEID = tempGuid
			End If

			' PAYSTAXCODE takes the same byte-to-enum path, where 0 gives No, 1 Yes and 2 Unknown.
			' A failed read keeps the current value, which is Unknown on a new row.
			tempByte = Nothing
			If dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", tempByte) Then
				Me.PAYSTAXCODE = CType(tempByte, PAYSTAXCODEVALUES)
			End If

		End Sub

		''' <summary>
		''' The two enum properties are value types, so boxing never gives Nothing and both codes
		''' are always passed on, even when only their field defaults were set. They are boxed as
		''' their enum types, not as the Byte that SetValues reads. The nullable dates and Guids are
		''' passed as Nothing when empty.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem

			Dim dfi As New DataFormItem()
			Dim value As Object = Nothing

			value = Me.ID
			dfi.SetValueIfNotNull("ID", value)
			value = Me.CHARITYCLAIMREFERENCENUMBERID
			dfi.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", value)
			value = Me.DECLARATIONMADE
			dfi.SetValueIfNotNull("DECLARATIONMADE", value)
			value = Me.DECLARATIONSTARTS
			dfi.SetValueIfNotNull("DECLARATIONSTARTS", value)
			value = Me.DECLARATIONENDS
			dfi.SetValueIfNotNull("DECLARATIONENDS", value)
			value = Me.DECLARATIONINDICATORCODE
			dfi.SetValueIfNotNull("DECLARATIONINDICATORCODE", value)
			value = Me.DECLARATIONSOURCECODEID
			dfi.SetValueIfNotNull("DECLARATIONSOURCECODEID", value)
			value = Me.PAYSTAXCODE
			dfi.SetValueIfNotNull("PAYSTAXCODE", value)

			Return dfi

		End Function

#Region "Property Value Enumerations"
		''' <summary>
		''' Named values for DECLARATIONINDICATORCODE. SetValues fills the field from a Byte, so
		''' only values 0 to 255 can arrive that way, even though the enum is backed by Integer.
		''' </summary>
		Public Enum DECLARATIONINDICATORCODEVALUES As Integer
			Written = 0
			Oral = 1
			Internet = 2
		End Enum
#End Region

#Region "Property Value Enumerations"
		Public Enum PAYSTAXCODEVALUES As Integer
			No = 0
			Yes = 1
			Unknown = 2
		End Enum
#End Region

	End Class

	''' <summary>
	''' Row of the solicit-code collection: a code Guid, nullable start and end dates, free-text
	''' COMMENTS and a nullable Int32 SEQUENCE.
	''' </summary>
	Public NotInheritable Class SOLICITCODES_DATAITEM

#Region " Private Fields "
		Private _ID As System.Nullable(Of System.Guid)
		Private _SOLICITCODEID As System.Nullable(Of System.Guid)
		Private _STARTDATE As System.Nullable(Of System.DateTime)
		Private _ENDDATE As System.Nullable(Of System.DateTime)
		Private _COMMENTS As System.String
		''' <summary>
		''' SEQUENCE is nullable, so a row can exist and be saved without an order value; nothing in
		''' this class assigns one on its own.
		''' </summary>
		Private _SEQUENCE As System.Nullable(Of System.Int32)
#End Region

#Region " Public Properties"
		Public Property ID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ID = value
			End Set
		End Property

		Public Property SOLICITCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._SOLICITCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._SOLICITCODEID = value
			End Set
		End Property

		Public Property STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return Me._STARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me._STARTDATE = value
			End Set
		End Property

		Public Property ENDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return Me._ENDDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me._ENDDATE = value
			End Set
		End Property

		Public Property COMMENTS() As System.String
			Get
				Return Me._COMMENTS
			End Get
			Set(ByVal value As System.String)
				Me._COMMENTS = value
			End Set
		End Property

		Public Property SEQUENCE() As System.Nullable(Of System.Int32)
			Get
				Return Me._SEQUENCE
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				Me._SEQUENCE = value
			End Set
		End Property

#End Region

		''' <summary>
		''' Reads the row from dfi. Every field except SEQUENCE uses
		''' TryGetValueForPropertyAssignment, and, as in the other rows, a field absent from dfi
		''' keeps its current value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim value As Object = Nothing
			Dim valueFieldValue As DataFormFieldValue = Nothing

			' Temp vars
			Dim tempGuid As Guid = Guid.Empty
			Dim tempNullableDateTime As Nullable(Of DateTime)
			Dim tempString As String = Nothing

			If dfi.TryGetValueForPropertyAssignment("ID", tempGuid) Then
				Me.ID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", tempGuid) Then
				Me.SOLICITCODEID = tempGuid
			End If

			If dfi.TryGetValueForPropertyAssignment("STARTDATE", tempNullableDateTime) Then
				Me.STARTDATE = tempNullableDateTime
			End If

			If dfi.TryGetValueForPropertyAssignment("ENDDATE", tempNullableDateTime) Then
				Me.ENDDATE = tempNullableDateTime
			End If

			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", tempString) Then
				Me.COMMENTS = tempString
			End If

			' SEQUENCE is unpacked by hand like the FuzzyDate fields: a Nothing wrapper, a Nothing
			' value or DBNull.Value leaves it unchanged.
			value = Nothing
			valueFieldValue = Nothing
			If dfi.TryGetValue("SEQUENCE", valueFieldValue) Then
				If Not (valueFieldValue Is Nothing) Then
					value = valueFieldValue.Value
					If Not (value Is Nothing) _
									AndAlso Not (value Is DBNull.Value) Then
						' A string goes through DataListUtility.DataListStringValueToInt;
						' otherwise CType to Int32? is applied, so a boxed Integer 3 sets SEQUENCE
						' to 3, and an object that CType can't convert raises an exception.
						If TypeOf value Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
							Me.SEQUENCE = CType(value, Int32?)
						End If
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' Builds the save item with all six values under their property names. A SEQUENCE,
		''' STARTDATE or ENDDATE with no value is boxed to Nothing before SetValueIfNotNull receives
		''' it.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem

			Dim dfi As New DataFormItem()
			Dim value As Object = Nothing

			value = Me.ID
			dfi.SetValueIfNotNull("ID", value)
			value = Me.SOLICITCODEID
			dfi.SetValueIfNotNull("SOLICITCODEID", value)
			value = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", value)
			value = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", value)
			value = Me.COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", value)
			value = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", value)

			Return dfi

		End Function

	End Class

End Class
End Namespace
