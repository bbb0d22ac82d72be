' Holds four nested row classes inside the partial add-form data class: an educational involvement
' row, an alternate lookup ID row, a tax declaration row and a solicit code row. Each row class
' moves values between its typed properties and a DataFormItem keyed by field name. SetValues
' fills the properties from an existing item, and BuildDataFormItemForSave builds a new item from
' the current properties. Both methods in a class use the same field-name strings, so renaming a
' property means changing both string keys to keep reading and saving in step.
#If Not BBNS Then
Option Strict On
Option Explicit On
#End If

Namespace AddForms.Constituent

Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	''' <summary>
	''' One educational involvement row; the Guid fields are Nullable so a field that was never
	''' supplied stays distinct from Guid.Empty.
	''' </summary>
	Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

#Region "Properties"

		Public Property [ID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALINVOLVEMENTTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALINVOLVEMENTNAMEID]() As System.Nullable(Of System.Guid)
		Public Property [DATEFROM]() As FuzzyDate
		Public Property [DATETO]() As FuzzyDate
		Public Property [EDUCATIONALINSTITUTIONID]() As System.Nullable(Of System.Guid)
		Public Property [COMMENT]() As String
		Public Property [EDUCATIONALINVOLVEMENTAWARDCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALPROGRAMCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALCOLLEGECODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALDIVISIONCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALDEPARTMENTCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALSUBDEPARTMENTCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ACADEMICCATALOGPROGRAMID]() As System.Nullable(Of System.Guid)
		Public Property [ACADEMICCATALOGCOLLEGEID]() As System.Nullable(Of System.Guid)
		Public Property [ACADEMICCATALOGDIVISIONID]() As System.Nullable(Of System.Guid)
		Public Property [ACADEMICCATALOGDEPARTMENTID]() As System.Nullable(Of System.Guid)
		Public Property [ACADEMICCATALOGSUBDEPARTMENTID]() As System.Nullable(Of System.Guid)
		Public Property [POSITION]() As String

#End Region

#Region "Implementation"
		''' <summary>
		''' Each field is assigned only when the lookup on dfi reports success; otherwise the
		''' property keeps whatever value it already had, so a partial item does not clear the
		''' fields it lacks.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing, dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing, strValue As String = Nothing, guValue As System.Guid = System.Guid.Empty
			' The Guid buffer is reset before every lookup so each read starts from Guid.Empty
			' rather than from the previous field's value.
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ID", guValue) Then
				Me.[ID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", guValue) Then
				Me.[EDUCATIONALINVOLVEMENTTYPECODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", guValue) Then
				Me.[EDUCATIONALINVOLVEMENTNAMEID] = guValue
			End If
			objValue = Nothing
			dffv = Nothing
			' Dates are read from the raw field value rather than through the typed helper because
			' the value may arrive either as a string or as a FuzzyDate; a string is parsed with
			' DataListStringValueToFuzzyDate, anything else is cast, and Nothing or DBNull leaves
			' DATEFROM unchanged.
			If dfi.TryGetValue("DATEFROM", dffv) Then
				If dffv IsNot Nothing Then
					objValue = Nothing
					objValue = dffv.Value
					If objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value Then
						If TypeOf (objValue) Is String Then
							Me.[DATEFROM] = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue, String))
						Else
							Me.[DATEFROM] = CType(objValue, FuzzyDate)
						End If
					End If
				End If
			End If
			objValue = Nothing
			dffv = Nothing
			' DATETO follows the same string-or-FuzzyDate path as DATEFROM, with its own reset of
			' objValue and dffv so nothing carries over from the DATEFROM read.
			If dfi.TryGetValue("DATETO", dffv) Then
				If dffv IsNot Nothing Then
					objValue = Nothing
					objValue = dffv.Value
					If objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value Then
						If TypeOf (objValue) Is String Then
							Me.[DATETO] = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue, String))
						Else
							Me.[DATETO] = CType(objValue, FuzzyDate)
						End If
					End If
				End If
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guValue) Then
				Me.[EDUCATIONALINSTITUTIONID] = guValue
			End If
			' The string buffer is reset to Nothing before each string field, as the Guid buffer
			' is for Guid fields.
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
				Me.[COMMENT] = strValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", guValue) Then
				Me.[EDUCATIONALINVOLVEMENTAWARDCODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALPROGRAMCODEID", guValue) Then
				Me.[EDUCATIONALPROGRAMCODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guValue) Then
				Me.[EDUCATIONALCOLLEGECODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDIVISIONCODEID", guValue) Then
				Me.[EDUCATIONALDIVISIONCODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guValue) Then
				Me.[EDUCATIONALDEPARTMENTCODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALSUBDEPARTMENTCODEID", guValue) Then
				Me.[EDUCATIONALSUBDEPARTMENTCODEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGPROGRAMID", guValue) Then
				Me.[ACADEMICCATALOGPROGRAMID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guValue) Then
				Me.[ACADEMICCATALOGCOLLEGEID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDIVISIONID", guValue) Then
				Me.[ACADEMICCATALOGDIVISIONID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guValue) Then
				Me.[ACADEMICCATALOGDEPARTMENTID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGSUBDEPARTMENTID", guValue) Then
				Me.[ACADEMICCATALOGSUBDEPARTMENTID] = guValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSITION", strValue) Then
				Me.[POSITION] = strValue
			End If
		End Sub
		''' <summary>
		''' Builds a fresh DataFormItem on every call, so the result holds only what the current
		''' properties hold; each property is boxed into objValue first, and an unset Nullable(Of
		''' Guid) boxes to Nothing before it reaches SetValueIfNotNull.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem, objValue As Object = Nothing
			objValue = Me.[ID]
			dfi.SetValueIfNotNull("ID", objValue)
			objValue = Me.[EDUCATIONALINVOLVEMENTTYPECODEID]
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", objValue)
			objValue = Me.[EDUCATIONALINVOLVEMENTNAMEID]
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", objValue)
			' Fuzzy dates are written as their storage string, so a saved item carries strings for
			' DATEFROM and DATETO, which SetValues reads back through its String branch.
			objValue = Me.[DATEFROM].ToStorageString()
			dfi.SetValueIfNotNull("DATEFROM", objValue)
			objValue = Me.[DATETO].ToStorageString()
			dfi.SetValueIfNotNull("DATETO", objValue)
			objValue = Me.[EDUCATIONALINSTITUTIONID]
			dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", objValue)
			objValue = Me.[COMMENT]
			dfi.SetValueIfNotNull("COMMENT", objValue)
			objValue = Me.[EDUCATIONALINVOLVEMENTAWARDCODEID]
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", objValue)
			objValue = Me.[EDUCATIONALPROGRAMCODEID]
			dfi.SetValueIfNotNull("EDUCATIONALPROGRAMCODEID", objValue)
			objValue = Me.[EDUCATIONALCOLLEGECODEID]
			dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", objValue)
			objValue = Me.[EDUCATIONALDIVISIONCODEID]
			dfi.SetValueIfNotNull("EDUCATIONALDIVISIONCODEID", objValue)
			objValue = Me.[EDUCATIONALDEPARTMENTCODEID]
			dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", objValue)
			objValue = Me.[EDUCATIONALSUBDEPARTMENTCODEID]
			dfi.SetValueIfNotNull("EDUCATIONALSUBDEPARTMENTCODEID", objValue)
			objValue = Me.[ACADEMICCATALOGPROGRAMID]
			dfi.SetValueIfNotNull("ACADEMICCATALOGPROGRAMID", objValue)
			objValue = Me.[ACADEMICCATALOGCOLLEGEID]
			dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", objValue)
			objValue = Me.[ACADEMICCATALOGDIVISIONID]
			dfi.SetValueIfNotNull("ACADEMICCATALOGDIVISIONID", objValue)
			objValue = Me.[ACADEMICCATALOGDEPARTMENTID]
			dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", objValue)
			objValue = Me.[ACADEMICCATALOGSUBDEPARTMENTID]
			dfi.SetValueIfNotNull("ACADEMICCATALOGSUBDEPARTMENTID", objValue)
			objValue = Me.[POSITION]
			dfi.SetValueIfNotNull("POSITION", objValue)
			Return dfi
		End Function
#End Region

	End Class

	''' <summary>
	''' One alternate lookup ID row: a code ID choosing the kind of lookup ID plus the lookup ID
	''' text itself.
	''' </summary>
	Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

#Region "Properties"

		Public Property [ID]() As System.Nullable(Of System.Guid)
		Public Property [ALTERNATELOOKUPIDCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ALTERNATELOOKUPID]() As String

#End Region

#Region "Implementation"
		''' <summary>
		''' Same read pattern as the other rows: three lookups, each assigning only on success.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing, dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing, strValue As String = Nothing, guValue As System.Guid = System.Guid.Empty
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ID", guValue) Then
				Me.[ID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDCODEID", guValue) Then
				Me.[ALTERNATELOOKUPIDCODEID] = guValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
				Me.[ALTERNATELOOKUPID] = strValue
			End If
		End Sub
		''' <summary>
		''' Writes the same three field names that SetValues reads, so an item built here can be fed
		''' back to SetValues.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem, objValue As Object = Nothing
			objValue = Me.[ID]
			dfi.SetValueIfNotNull("ID", objValue)
			objValue = Me.[ALTERNATELOOKUPIDCODEID]
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDCODEID", objValue)
			objValue = Me.[ALTERNATELOOKUPID]
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", objValue)
			Return dfi
		End Function
#End Region

	End Class

	''' <summary>
	''' One tax declaration row; its two coded fields are enums whose numeric values are exchanged
	''' with the form item as bytes.
	''' </summary>
	Public NotInheritable Class TAXDECLARATIONS_DATAITEM

#Region "Enumerations"

		''' <summary>
		''' The numeric values 0, 1 and 2 are what pass through the Byte conversion in SetValues, so
		''' changing or reordering them changes how stored codes are read.
		''' </summary>
		Public Enum DECLARATIONINDICATORCODEVALUES
			Written = 0
			Oral = 1
			Internet = 2
		End Enum
		Public Enum PAYSTAXCODEVALUES
			No = 0
			Yes = 1
			Unknown = 2
		End Enum

#End Region

#Region "Properties"

		Public Property [ID]() As System.Nullable(Of System.Guid)
		Public Property [CHARITYCLAIMREFERENCENUMBERID]() As System.Nullable(Of System.Guid)
		Public Property [DECLARATIONMADE]() As System.Nullable(Of Date)
		Public Property [DECLARATIONSTARTS]() As System.Nullable(Of Date)
		Public Property [DECLARATIONENDS]() As System.Nullable(Of Date)
		''' <summary>
		''' Defaults are Written (0) for the indicator and Unknown (2) for PAYSTAXCODE; these are
		''' what remain when the item has no value for the field.
		''' </summary>
		Public Property [DECLARATIONINDICATORCODE]() As DECLARATIONINDICATORCODEVALUES = DECLARATIONINDICATORCODEVALUES.Written
		Public Property [DECLARATIONSOURCECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PAYSTAXCODE]() As PAYSTAXCODEVALUES = PAYSTAXCODEVALUES.Unknown

#End Region

#Region "Implementation"
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' dtValue is shared by the three date reads and byValue by the two enum reads.
			Dim objValue As Object = Nothing, dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing, strValue As String = Nothing, guValue As System.Guid = System.Guid.Empty, dtValue As Nullable(Of System.DateTime) = Nothing, byValue As Byte = 0
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ID", guValue) Then
				Me.[ID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", guValue) Then
				Me.[CHARITYCLAIMREFERENCENUMBERID] = guValue
			End If
			' Date fields are read straight into a Nullable(Of DateTime), unlike the fuzzy dates
			' above, so no string parsing is done here.
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", dtValue) Then
				Me.[DECLARATIONMADE] = dtValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", dtValue) Then
				Me.[DECLARATIONSTARTS] = dtValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", dtValue) Then
				Me.[DECLARATIONENDS] = dtValue
			End If
			' byValue is seeded with the current enum value as a byte; on a successful lookup the
			' byte read is cast back to the enum, so a stored 2 becomes Internet, while on failure
			' the property keeps its value. The enum cast does not check range, so a byte such as
			' 5 becomes an enum value with no name.
			byValue = CType(Me.[DECLARATIONINDICATORCODE], Byte)
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", byValue) Then
				Me.[DECLARATIONINDICATORCODE] = CType(byValue, DECLARATIONINDICATORCODEVALUES)
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", guValue) Then
				Me.[DECLARATIONSOURCECODEID] = guValue
			End If
			' Same byte round trip for PAYSTAXCODE; a stored 1 becomes Yes.
			byValue = CType(Me.[PAYSTAXCODE], Byte)
			If dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", byValue) Then
				Me.[PAYSTAXCODE] = CType(byValue, PAYSTAXCODEVALUES)
			End If
		End Sub
		''' <summary>
		''' Writes the same eight field names SetValues reads.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem, objValue As Object = Nothing
			objValue = Me.[ID]
			dfi.SetValueIfNotNull("ID", objValue)
			objValue = Me.[CHARITYCLAIMREFERENCENUMBERID]
			dfi.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", objValue)
			objValue = Me.[DECLARATIONMADE]
			dfi.SetValueIfNotNull("DECLARATIONMADE", objValue)
			objValue = Me.[DECLARATIONSTARTS]
			dfi.SetValueIfNotNull("DECLARATIONSTARTS", objValue)
			objValue = Me.[DECLARATIONENDS]
			dfi.SetValueIfNotNull("DECLARATIONENDS", objValue)
			' The enum is boxed as the enum type, not as a Byte, and since an enum property is
			' never Nothing it is always handed to SetValueIfNotNull as a value.
			objValue = Me.[DECLARATIONINDICATORCODE]
			dfi.SetValueIfNotNull("DECLARATIONINDICATORCODE", objValue)
			objValue = Me.[DECLARATIONSOURCECODEID]
			dfi.SetValueIfNotNull("DECLARATIONSOURCECODEID", objValue)
			objValue = Me.[PAYSTAXCODE]
			dfi.SetValueIfNotNull("PAYSTAXCODE", objValue)
			Return dfi
		End Function
#End Region

	End Class

	''' <summary>
	''' One solicit code row with an optional date range, comments and a nullable sequence number.
	''' </summary>
	Public NotInheritable Class SOLICITCODES_DATAITEM

#Region "Properties"

		Public Property [ID]() As System.Nullable(Of System.Guid)
		Public Property [SOLICITCODEID]() As System.Nullable(Of System.Guid)
		Public Property [STARTDATE]() As System.Nullable(Of Date)
		Public Property [ENDDATE]() As System.Nullable(Of Date)
		Public Property [COMMENTS]() As String
		Public Property [SEQUENCE]() As System.Nullable(Of Integer)

#End Region

#Region "Implementation"
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' STARTDATE and ENDDATE share dtValue; the Guid and string buffers are reset before
			' each use as in the other rows.
			Dim objValue As Object = Nothing, dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing, strValue As String = Nothing, guValue As System.Guid = System.Guid.Empty, dtValue As Nullable(Of System.DateTime) = Nothing
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ID", guValue) Then
				Me.[ID] = guValue
			End If
			guValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", guValue) Then
				Me.[SOLICITCODEID] = guValue
			End If
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtValue) Then
				Me.[STARTDATE] = dtValue
			End If
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtValue) Then
				Me.[ENDDATE] = dtValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", strValue) Then
				Me.[COMMENTS] = strValue
			End If
			objValue = Nothing
			dffv = Nothing
			' SEQUENCE is read from the raw value like the fuzzy dates: a string goes through
			' DataListStringValueToInt, other values go through CType, which in Visual Basic also
			' converts other boxed numbers, so a boxed Long 3 becomes 3; Nothing or DBNull leaves
			' SEQUENCE unchanged.
			If dfi.TryGetValue("SEQUENCE", dffv) Then
				If dffv IsNot Nothing Then
					objValue = Nothing
					objValue = dffv.Value
					If objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value Then
						If TypeOf (objValue) Is String Then
							Me.[SEQUENCE] = DataListUtility.DataListStringValueToInt(CType(objValue, String))
						Else
							Me.[SEQUENCE] = CType(objValue, Integer)
						End If
					End If
				End If
			End If
		End Sub
		''' <summary>
		''' SEQUENCE is saved as a boxed Integer, or as Nothing when unset, rather than as a string,
		''' so on a later SetValues it takes the CType branch instead of the string parser.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem, objValue As Object = Nothing
			objValue = Me.[ID]
			dfi.SetValueIfNotNull("ID", objValue)
			objValue = Me.[SOLICITCODEID]
			dfi.SetValueIfNotNull("SOLICITCODEID", objValue)
			objValue = Me.[STARTDATE]
			dfi.SetValueIfNotNull("STARTDATE", objValue)
			objValue = Me.[ENDDATE]
			dfi.SetValueIfNotNull("ENDDATE", objValue)
			objValue = Me.[COMMENTS]
			dfi.SetValueIfNotNull("COMMENTS", objValue)
			objValue = Me.[SEQUENCE]
			dfi.SetValueIfNotNull("SEQUENCE", objValue)
			Return dfi
		End Function
#End Region

	End Class

End Class

End Namespace
