Option Explicit On
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' One constituent batch row held as client-side data. Scalar fields map one to one to form
	''' fields of the same name. The repeating sections are arrays of the nested _DATAITEM classes.
	''' SetValues reads a DataFormItem in, and BuildDataFormItemForSave writes one back. The field
	''' names in the two must match exactly for a load followed by a save to carry every value
	''' through.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowEditForm6Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Read as a byte and cast to this enum, so the numbers, not the names, are what travel to
		''' and from the form. Renumbering a member changes what is saved. CType does no range
		''' check, so a byte outside 0 to 3 becomes an enum value with no name rather than an error.
		''' </summary>
		Public Enum ISORGANIZATIONVALUES As Integer
			''' <summary>
			''' The member values are the bytes that SetValues casts from, so a byte of 0 from the
			''' form becomes Individual and a byte of 3 becomes Constituent_Group.
			''' BuildDataFormItemForSave boxes the enum back out, so the same number goes out again
			''' on save.
			''' </summary>
			Individual = 0
			Organization = 1
			Household = 2
			''' <summary>
			''' Enum.ToString returns the identifier as written, so any code that prints this member
			''' shows Constituent_Group with its underscore, not a label with a space.
			''' </summary>
			Constituent_Group = 3
		End Enum

		''' <summary>
		''' Same byte rule as ISORGANIZATIONVALUES. Because the property is not Nullable, 0 is also
		''' what it holds when the field was never loaded, so an absent gender reads as Unknown.
		''' </summary>
		Public Enum GENDERCODEVALUES As Integer
			''' <summary>
			''' SetValues reads GENDERCODE into a Byte and then casts it. A byte of 2 becomes
			''' Female. A byte of 7 would become an unnamed GENDERCODEVALUES holding 7, and it would
			''' be boxed back out as 7 on save.
			''' </summary>
			Unknown = 0
			Male = 1
			Female = 2
		End Enum

		''' <summary>
		''' Same byte rule. An unloaded status holds 0, which is None, and is saved as None.
		''' </summary>
		Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES As Integer
			''' <summary>
			''' A byte of 3 from the form becomes Graduated. The cast in SetValues maps numbers
			''' straight across with no lookup table, so the numbers given to these members are the
			''' whole mapping.
			''' </summary>
			None = 0
			Currently_Attending = 1
			Incomplete = 2
			Graduated = 3
		End Enum

		''' <summary>
		''' A separate type from GENDERCODEVALUES, though the numbers match. SPOUSE_GENDERCODE must
		''' be cast to this type, not to GENDERCODEVALUES.
		''' </summary>
		Public Enum SPOUSE_GENDERCODEVALUES As Integer
			''' <summary>
			''' The code does not enforce that these numbers stay equal to those in
			''' GENDERCODEVALUES. The same byte means the same gender for SPOUSE_GENDERCODE and
			''' GENDERCODE only while the two lists stay in step.
			''' </summary>
			Unknown = 0
			Male = 1
			Female = 2
		End Enum


#Region " Data item classes "
		''' <summary>
		''' One row of the PHONES section. It reads and writes the same five field names the server
		''' form uses.
		''' </summary>
		Public NotInheritable Class PHONES_DATAITEM

			''' <summary>
			''' Every new item starts with Nothing here. The section loop in the outer SetValues
			''' builds a new PHONES_DATAITEM for each entry, so ID holds a Guid only when this row's
			''' own read of ID succeeded.
			''' </summary>
			Public Property [ID]() As System.Nullable(Of System.Guid)
			Public Property [PHONETYPECODEID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' NUMBER is kept as text, with no parsing or format check in this class. Whatever
			''' string the read yields is stored, and it is written back unchanged by
			''' BuildDataFormItemForSave.
			''' </summary>
			Public Property [NUMBER]() As String
			''' <summary>
			''' A successful read of False stores False here. That stays distinct from the Nothing
			''' of a row whose ISPRIMARY was never read, and the two cases also box differently on
			''' save.
			''' </summary>
			Public Property [ISPRIMARY]() As System.Nullable(Of Boolean)
			''' <summary>
			''' SEQUENCE is the only field in this row that goes through the text-or-number path in
			''' SetValues. The other four fields are read with TryGetValueForPropertyAssignment into
			''' typed temporaries.
			''' </summary>
			Public Property [SEQUENCE]() As System.Nullable(Of Integer)

			''' <summary>
			''' Each field is assigned only when the read succeeds. Anything else keeps its current
			''' value, which is Nothing on a freshly created item.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' objectValue and dataFormFieldValue serve only the SEQUENCE read at the end of
				' this method. Each typed temporary below serves the reads of one field type and
				' is reset before each of its reads.
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				Dim strValue As String = Nothing
				Dim dtValue As System.Nullable(Of Date)
				Dim blnValue As Boolean
				' Reset before each read, so the variable never still holds the previous field's
				' ID when this field is tried.
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					' The Guid is widened into Nullable(Of Guid) here, so after this line
					' ID.HasValue is True for whatever Guid the read produced.
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", sngValue) Then
					Me.PHONETYPECODEID = sngValue
				End If
				strValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
					Me.NUMBER = strValue
				End If
				blnValue = False
				' blnValue starts each read as False. If the read succeeds with False, ISPRIMARY
				' becomes False. If the read fails, ISPRIMARY keeps Nothing, so a failed read and
				' a False read still end differently.
				If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", blnValue) Then
					Me.ISPRIMARY = blnValue
				End If
				objectValue = Nothing
				dataFormFieldValue = Nothing
				' SEQUENCE is read through TryGetValue instead, so that it can arrive in either
				' form. Text is parsed by DataListUtility, and anything else is cast to
				' Nullable(Of Integer). Nothing and DBNull both leave SEQUENCE unchanged.
				If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then
					' If a successful TryGetValue ever hands back Nothing, this check keeps the
					' .Value access on the next line from throwing a NullReferenceException.
					If Not (dataFormFieldValue Is Nothing) Then
						objectValue = dataFormFieldValue.Value
						If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
							' Worked case: a field value holding the text "4" goes to
							' DataListStringValueToInt. A boxed Integer 4 takes the Else branch
							' and is converted by CType. Either form can therefore fill SEQUENCE.
							If TypeOf (objectValue) Is String Then
								Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
							Else
								' CType from Object to Nullable(Of Integer) throws
								' InvalidCastException when the boxed value cannot be converted.
								' Such a value ends this SetValues call and also ends the section
								' loop in the outer SetValues that called it.
								Me.SEQUENCE = CType(objectValue, System.Nullable(Of Integer))
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Builds a new item on every call. Boxing a Nullable with no value gives Nothing, so
			''' unset fields are passed on as Nothing rather than as 0, False or Guid.Empty.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' The five names written here mirror the five names read in SetValues. That match
				' is what lets a row that is loaded and then saved keep every one of its values.
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				' When ID has a value, boxing unwraps it. SetValueIfNotNull therefore receives a
				' plain boxed Guid, not a Nullable wrapper.
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[PHONETYPECODEID]
				dataFormItem.SetValueIfNotNull("PHONETYPECODEID", objectValue)
				objectValue = Me.[NUMBER]
				dataFormItem.SetValueIfNotNull("NUMBER", objectValue)
				objectValue = Me.[ISPRIMARY]
				dataFormItem.SetValueIfNotNull("ISPRIMARY", objectValue)
				objectValue = Me.[SEQUENCE]
				' SEQUENCE goes back as a boxed Integer even when it was loaded from text. A row
				' read in the text form is therefore written in the numeric form.
				dataFormItem.SetValueIfNotNull("SEQUENCE", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' One row of the CONSTITUENCY section: a code, an optional date range and a sequence. The
		''' sequence may arrive as text or as a number.
		''' </summary>
		Public NotInheritable Class CONSTITUENCY_DATAITEM

			Public Property [ID]() As System.Nullable(Of System.Guid)
			Public Property [CONSTITUENCYCODEID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' DATEFROM and DATETO are ordinary Nullable dates, not FuzzyDate. Unlike the
			''' involvement rows, they go out on save as boxed Date values rather than as storage
			''' strings.
			''' </summary>
			Public Property [DATEFROM]() As System.Nullable(Of Date)
			Public Property [DATETO]() As System.Nullable(Of Date)
			Public Property [SEQUENCE]() As System.Nullable(Of Integer)

			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				' dtValue has no initializer, so when SetValues begins it is a Nullable with no
				' value. It is handed by reference to the two date reads below.
				Dim dtValue As System.Nullable(Of Date)
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", sngValue) Then
					Me.CONSTITUENCYCODEID = sngValue
				End If
				' dtValue is copied to the property only when the read returns True. An absent
				' date leaves DATEFROM as it was.
				If dfi.TryGetValueForPropertyAssignment("DATEFROM", dtValue) Then
					Me.DATEFROM = dtValue
				End If
				' Same rule as DATEFROM: DATETO is set only on a successful read.
				If dfi.TryGetValueForPropertyAssignment("DATETO", dtValue) Then
					Me.DATETO = dtValue
				End If
				objectValue = Nothing
				dataFormFieldValue = Nothing
				' This is the same text-or-number read as the SEQUENCE of the PHONES row. A DBNull
				' value is skipped, so on a freshly built row SEQUENCE stays Nothing.
				If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then
					If Not (dataFormFieldValue Is Nothing) Then
						objectValue = dataFormFieldValue.Value
						If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
							If TypeOf (objectValue) Is String Then
								Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
							Else
								Me.SEQUENCE = CType(objectValue, System.Nullable(Of Integer))
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Same rule as the other rows: unset Nullable fields box to Nothing and are passed on
			''' as Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' Each of the five names written here must equal the name read in SetValues.
				' DATEFROM and DATETO go out as boxed Date values, or as Nothing when they hold no
				' value.
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[CONSTITUENCYCODEID]
				dataFormItem.SetValueIfNotNull("CONSTITUENCYCODEID", objectValue)
				objectValue = Me.[DATEFROM]
				dataFormItem.SetValueIfNotNull("DATEFROM", objectValue)
				objectValue = Me.[DATETO]
				dataFormItem.SetValueIfNotNull("DATETO", objectValue)
				objectValue = Me.[SEQUENCE]
				dataFormItem.SetValueIfNotNull("SEQUENCE", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' One row of the INTEREST section: an interest code and free-text note.
		''' </summary>
		Public NotInheritable Class INTEREST_DATAITEM

			Public Property [ID]() As System.Nullable(Of System.Guid)
			Public Property [CONSTITUENTINTERESTCODEID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' NOTE is copied exactly as read and written back exactly as held. This class applies
			''' no length or content rule to it.
			''' </summary>
			Public Property [NOTE]() As String

			''' <summary>
			''' Each of the three fields is read on its own. A row whose item holds only NOTE
			''' therefore ends with ID and CONSTITUENTINTERESTCODEID still Nothing, and it sends
			''' them as Nothing on save.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				Dim strValue As String = Nothing
				Dim dtValue As System.Nullable(Of Date)
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", sngValue) Then
					Me.CONSTITUENTINTERESTCODEID = sngValue
				End If
				strValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("NOTE", strValue) Then
					Me.NOTE = strValue
				End If
			End Sub

			''' <summary>
			''' Even when all three fields are Nothing, this returns a new DataFormItem that is not
			''' Nothing. The saved INTEREST array therefore has exactly one entry per row in the
			''' INTEREST field.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[CONSTITUENTINTERESTCODEID]
				dataFormItem.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", objectValue)
				objectValue = Me.[NOTE]
				dataFormItem.SetValueIfNotNull("NOTE", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' A member row has no ID of its own. It is identified only by CONSTITUENTID.
		''' </summary>
		Public NotInheritable Class GROUPMEMBERS_DATAITEM

			''' <summary>
			''' With no row ID, a member row is told apart only by CONSTITUENTID. Nothing in this
			''' class checks for two rows with the same CONSTITUENTID, so both are loaded and both
			''' are saved.
			''' </summary>
			Public Property [CONSTITUENTID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' This holds Nothing when the item had no usable ISPRIMARY. A successful read stores
			''' True or False, and either one boxes to a Boolean on save.
			''' </summary>
			Public Property [ISPRIMARY]() As System.Nullable(Of Boolean)

			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				Dim blnValue As Boolean
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", sngValue) Then
					Me.CONSTITUENTID = sngValue
				End If
				blnValue = False
				If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", blnValue) Then
					Me.ISPRIMARY = blnValue
				End If
			End Sub

			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[CONSTITUENTID]
				dataFormItem.SetValueIfNotNull("CONSTITUENTID", objectValue)
				objectValue = Me.[ISPRIMARY]
				dataFormItem.SetValueIfNotNull("ISPRIMARY", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' Holds academic catalog IDs. UNAFFILIATEDADDITIONALINFORMATION_DATAITEM uses code IDs
		''' under different field names, so the two must not be swapped.
		''' </summary>
		Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

			Public Property [ID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' College, department and degree type are held as three separate IDs. This class
			''' checks no link between them, so any combination that is read is saved back
			''' unchanged.
			''' </summary>
			Public Property [ACADEMICCATALOGCOLLEGEID]() As System.Nullable(Of System.Guid)
			Public Property [ACADEMICCATALOGDEPARTMENTID]() As System.Nullable(Of System.Guid)
			Public Property [ACADEMICCATALOGDEGREETYPEID]() As System.Nullable(Of System.Guid)

			''' <summary>
			''' There are four Guid reads, each in the reset-then-try form. A row whose item lacks
			''' one of the catalog fields keeps Nothing for that field, and the item built on save
			''' carries Nothing for it.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", sngValue) Then
					Me.ACADEMICCATALOGCOLLEGEID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", sngValue) Then
					Me.ACADEMICCATALOGDEPARTMENTID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", sngValue) Then
					Me.ACADEMICCATALOGDEGREETYPEID = sngValue
				End If
			End Sub

			''' <summary>
			''' The names written here are the ACADEMICCATALOG names that SetValues reads. Writing
			''' the EDUCATIONAL code-ID names instead would make the saved item carry fields this
			''' row never loaded.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[ACADEMICCATALOGCOLLEGEID]
				dataFormItem.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", objectValue)
				objectValue = Me.[ACADEMICCATALOGDEPARTMENTID]
				dataFormItem.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", objectValue)
				objectValue = Me.[ACADEMICCATALOGDEGREETYPEID]
				dataFormItem.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' The code-ID counterpart of AFFILIATEDADDITIONALINFORMATION_DATAITEM. Its field names
		''' differ, and each class writes only its own names.
		''' </summary>
		Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

			Public Property [ID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' This field is the counterpart of ACADEMICCATALOGCOLLEGEID in the affiliated row. The
			''' outer class keeps the two kinds of row in separate arrays, so a row of one kind is
			''' loaded only into its own type.
			''' </summary>
			Public Property [EDUCATIONALCOLLEGECODEID]() As System.Nullable(Of System.Guid)
			Public Property [EDUCATIONALDEPARTMENTCODEID]() As System.Nullable(Of System.Guid)
			Public Property [EDUCATIONALDEGREETYPECODEID]() As System.Nullable(Of System.Guid)

			''' <summary>
			''' This is the same four-read pattern as the affiliated row. Only the field names
			''' passed to TryGetValueForPropertyAssignment differ.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", sngValue) Then
					Me.EDUCATIONALCOLLEGECODEID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", sngValue) Then
					Me.EDUCATIONALDEPARTMENTCODEID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", sngValue) Then
					Me.EDUCATIONALDEGREETYPECODEID = sngValue
				End If
			End Sub

			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[EDUCATIONALCOLLEGECODEID]
				dataFormItem.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", objectValue)
				objectValue = Me.[EDUCATIONALDEPARTMENTCODEID]
				dataFormItem.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", objectValue)
				objectValue = Me.[EDUCATIONALDEGREETYPECODEID]
				dataFormItem.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' One row of the EDUCATIONALINVOLVEMENT section. Its two dates are FuzzyDate values, read
		''' from text or as objects and written back as storage strings.
		''' </summary>
		Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

			Public Property [ID]() As System.Nullable(Of System.Guid)
			Public Property [EDUCATIONALINVOLVEMENTTYPECODEID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' NAME is a free-text field read with the string pattern. It is stored independently
			''' of KEYNAME and the other name fields of the outer row.
			''' </summary>
			Public Property [NAME]() As String
			''' <summary>
			''' DATEFROM is declared as FuzzyDate rather than as a Nullable, so this row keeps no
			''' separate flag recording whether a date was loaded. Only the FuzzyDate value itself
			''' is held.
			''' </summary>
			Public Property [DATEFROM]() As FuzzyDate
			Public Property [DATETO]() As FuzzyDate
			Public Property [EDUCATIONALINSTITUTIONID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' COMMENT is read after both dates. Each field here is read on its own and none
			''' depends on another, so the order of the reads does not change the result.
			''' </summary>
			Public Property [COMMENT]() As String
			Public Property [EDUCATIONALINVOLVEMENTAWARDCODEID]() As System.Nullable(Of System.Guid)

			''' <summary>
			''' Six of the eight fields go through TryGetValueForPropertyAssignment. The two dates
			''' go through TryGetValue so that each date can be accepted either as text or as an
			''' object.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				Dim strValue As String = Nothing
				Dim dtValue As System.Nullable(Of Date)
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", sngValue) Then
					Me.EDUCATIONALINVOLVEMENTTYPECODEID = sngValue
				End If
				strValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
					Me.NAME = strValue
				End If
				' The date may come as text or as a FuzzyDate object. Text is parsed by
				' DataListUtility, and anything else is cast. Both paths end up as a FuzzyDate.
				objectValue = Nothing
				dataFormFieldValue = Nothing
				If dfi.TryGetValue("DATEFROM", dataFormFieldValue) Then
					If Not (dataFormFieldValue Is Nothing) Then
						objectValue = dataFormFieldValue.Value
						' Nothing and DBNull are both treated as absent. DBNull.Value is a single
						' shared instance, so the IsNot reference test is enough to detect it.
						If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
							If TypeOf (objectValue) Is String Then
								Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
							Else
								' CType to FuzzyDate throws InvalidCastException when the value
								' cannot be converted. The exception ends SetValues for this row
								' and also ends the loop over the EDUCATIONALINVOLVEMENT section.
								Me.DATEFROM = CType(objectValue, FuzzyDate)
							End If
						End If
					End If
				End If
				objectValue = Nothing
				dataFormFieldValue = Nothing
				' Same two-form read as DATEFROM. Nothing or DBNull leaves DATETO unchanged.
				If dfi.TryGetValue("DATETO", dataFormFieldValue) Then
					If Not (dataFormFieldValue Is Nothing) Then
						objectValue = dataFormFieldValue.Value
						If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
							If TypeOf (objectValue) Is String Then
								Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
							Else
								Me.DATETO = CType(objectValue, FuzzyDate)
							End If
						End If
					End If
				End If
				sngValue = System.Guid.Empty
				' The institution, comment and award are read after the dates. Each read is
				' independent, so a row that lacks the institution still takes its comment and
				' award.
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", sngValue) Then
					Me.EDUCATIONALINSTITUTIONID = sngValue
				End If
				strValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
					Me.COMMENT = strValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", sngValue) Then
					Me.EDUCATIONALINVOLVEMENTAWARDCODEID = sngValue
				End If
			End Sub

			''' <summary>
			''' The outer builder calls this once for each element of EDUCATIONALINVOLVEMENT, in
			''' array order, and collects the items it returns into that section's array.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[EDUCATIONALINVOLVEMENTTYPECODEID]
				dataFormItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", objectValue)
				objectValue = Me.[NAME]
				dataFormItem.SetValueIfNotNull("NAME", objectValue)
				' Sent as the text from ToStorageString, not as the FuzzyDate object.
				' ToStorageString is called on the property directly, even when no date was
				' loaded. The read path above accepts either text or a FuzzyDate.
				objectValue = Me.[DATEFROM].ToStorageString()
				dataFormItem.SetValueIfNotNull("DATEFROM", objectValue)
				' Same storage-string conversion as DATEFROM.
				objectValue = Me.[DATETO].ToStorageString()
				dataFormItem.SetValueIfNotNull("DATETO", objectValue)
				objectValue = Me.[EDUCATIONALINSTITUTIONID]
				dataFormItem.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", objectValue)
				objectValue = Me.[COMMENT]
				dataFormItem.SetValueIfNotNull("COMMENT", objectValue)
				objectValue = Me.[EDUCATIONALINVOLVEMENTAWARDCODEID]
				dataFormItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", objectValue)
				Return dataFormItem
			End Function

		End Class

		''' <summary>
		''' One row of the ALTERNATELOOKUPIDS section: a type code plus the lookup value as text.
		''' </summary>
		Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

			Public Property [ID]() As System.Nullable(Of System.Guid)
			Public Property [ALTERNATELOOKUPIDTYPECODEID]() As System.Nullable(Of System.Guid)
			''' <summary>
			''' The lookup value stays text. This class does no parsing or trimming on it, and it is
			''' written back exactly as read.
			''' </summary>
			Public Property [ALTERNATELOOKUPID]() As String

			''' <summary>
			''' ID, type code and lookup value are each read independently. A row whose item is
			''' missing the type code still keeps its lookup text.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim sngValue As System.Guid
				Dim strValue As String = Nothing
				Dim dtValue As System.Nullable(Of Date)
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", sngValue) Then
					Me.ID = sngValue
				End If
				sngValue = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", sngValue) Then
					Me.ALTERNATELOOKUPIDTYPECODEID = sngValue
				End If
				strValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
					Me.ALTERNATELOOKUPID = strValue
				End If
			End Sub

			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim objectValue As Object = Nothing
				objectValue = Me.[ID]
				dataFormItem.SetValueIfNotNull("ID", objectValue)
				objectValue = Me.[ALTERNATELOOKUPIDTYPECODEID]
				dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", objectValue)
				objectValue = Me.[ALTERNATELOOKUPID]
				dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPID", objectValue)
				Return dataFormItem
			End Function

		End Class
#End Region

		''' <summary>
		''' Not Nullable, unlike most fields, so it cannot represent "not loaded". It holds 0
		''' (Individual) until set.
		''' </summary>
		Public Property [ISORGANIZATION]() As ISORGANIZATIONVALUES
		''' <summary>
		''' KEYNAME and the name fields below it are plain strings read with the strValue pattern.
		''' None of them is checked against ISORGANIZATION, so a row of any kind may carry FIRSTNAME
		''' text.
		''' </summary>
		Public Property [KEYNAME]() As String
		Public Property [FIRSTNAME]() As String
		Public Property [MIDDLENAME]() As String
		Public Property [MAIDENNAME]() As String
		Public Property [NICKNAME]() As String
		''' <summary>
		''' Guid code fields such as TITLECODEID hold Nothing until they are read. SetValues widens
		''' the Guid it reads into the Nullable only when the read succeeds.
		''' </summary>
		Public Property [TITLECODEID]() As System.Nullable(Of System.Guid)
		Public Property [SUFFIXCODEID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' BIRTHDATE is loaded from text or from a FuzzyDate object, and it is saved as the text
		''' from ToStorageString. Its loaded form and its saved form can therefore differ.
		''' </summary>
		Public Property [BIRTHDATE]() As FuzzyDate
		''' <summary>
		''' Not Nullable. It holds 0 (Unknown) until set and is always passed on save.
		''' </summary>
		Public Property [GENDERCODE]() As GENDERCODEVALUES
		Public Property [WEBADDRESS]() As String
		Public Property [INDUSTRYCODEID]() As System.Nullable(Of System.Guid)
		Public Property [PARENTCORPID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' NUMEMPLOYEES and NUMSUBSIDIARIES accept text or a number on load and go back as boxed
		''' Integer values. A number loaded from text is therefore saved in numeric form.
		''' </summary>
		Public Property [NUMEMPLOYEES]() As System.Nullable(Of Integer)
		Public Property [NUMSUBSIDIARIES]() As System.Nullable(Of Integer)
		''' <summary>
		''' The ADDRESS_ properties form one flat address on the row, with no nested address object.
		''' Each part is read and saved under its own field name.
		''' </summary>
		Public Property [ADDRESS_ADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_COUNTRYID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_ADDRESSBLOCK]() As String
		Public Property [ADDRESS_CITY]() As String
		Public Property [ADDRESS_STATEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_POSTCODE]() As String
		''' <summary>
		''' This is a Nullable Boolean. It holds Nothing until a read succeeds, and after that it
		''' holds True or False.
		''' </summary>
		Public Property [ADDRESS_DONOTMAIL]() As System.Nullable(Of Boolean)
		Public Property [ADDRESS_COUNTYCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_OMITFROMVALIDATION]() As System.Nullable(Of Boolean)
		Public Property [ADDRESS_CONGRESSIONALDISTRICTCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_STATEHOUSEDISTRICTCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_STATESENATEDISTRICTCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_LOCALPRECINCTCODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_INFOSOURCECODEID]() As System.Nullable(Of System.Guid)
		Public Property [ADDRESS_REGIONCODEID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' This is a plain Nullable(Of Date) read through TryGetValueForPropertyAssignment. The
		''' FuzzyDate and MonthDay fields go through TryGetValue instead, and they are saved as
		''' storage strings.
		''' </summary>
		Public Property [ADDRESS_LASTVALIDATIONATTEMPTDATE]() As System.Nullable(Of Date)
		Public Property [ADDRESS_VALIDATIONMESSAGE]() As String
		''' <summary>
		''' This is an integer read through the same text-or-number path as NUMEMPLOYEES, and it is
		''' saved as a boxed Integer.
		''' </summary>
		Public Property [ADDRESS_CERTIFICATIONDATA]() As System.Nullable(Of Integer)
		''' <summary>
		''' PHONES and the other section arrays are public fields, not properties. Nothing means the
		''' section was never loaded. An empty array means it was loaded with no rows.
		''' </summary>
		Public [PHONES] As ConstituentBatchRowEditForm6Data.PHONES_DATAITEM()
		Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [EMAILADDRESS_EMAILADDRESS]() As String
		''' <summary>
		''' CUSTOMIDENTIFIER is kept as text with no conversion, and it round-trips unchanged
		''' between SetValues and the builder.
		''' </summary>
		Public Property [CUSTOMIDENTIFIER]() As String
		Public Property [SEQUENCE]() As System.Nullable(Of Integer)
		Public Property [ADDRESS_CART]() As String
		Public Property [ADDRESS_DPC]() As String
		Public Property [ADDRESS_LOT]() As String
		''' <summary>
		''' Month and day only. Read from text through DataListUtility or as a MonthDay object, and
		''' written back as its storage string.
		''' </summary>
		Public Property [ADDRESS_STARTDATE]() As MonthDay
		''' <summary>
		''' ADDRESS_ENDDATE gets the same MonthDay handling as ADDRESS_STARTDATE. Start and end are
		''' read independently, and nothing in this class compares the two.
		''' </summary>
		Public Property [ADDRESS_ENDDATE]() As MonthDay
		Public Property [PRIMARYADDRESSEE_NAMEFORMATTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYSALUTATION_NAMEFORMATTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYSALUTATION_NAMEFORMATFUNCTIONID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' ISDECEASED and DECEASEDDATE are separate fields. This class does not tie a deceased date
		''' to a True flag, either on load or on save.
		''' </summary>
		Public Property [ISDECEASED]() As System.Nullable(Of Boolean)
		Public Property [DECEASEDDATE]() As FuzzyDate
		''' <summary>
		''' The EDUCATIONALHISTORY_ properties form one flat educational history entry on the row.
		''' That entry is separate from the EDUCATIONALINVOLVEMENT array further down.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_ISPRIMARYRECORD]() As System.Nullable(Of Boolean)
		''' <summary>
		''' Not Nullable. It holds 0 (None) until set and is always passed on save.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE]() As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
		''' <summary>
		''' CLASSOF and PREFERREDCLASSYEAR are both integers read through the text-or-number path.
		''' They are stored separately, and neither is derived from the other.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_CLASSOF]() As System.Nullable(Of Integer)
		Public Property [EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_STARTDATE]() As FuzzyDate
		''' <summary>
		''' The SPOUSE_ properties mirror the main name, gender, birth date and email fields under
		''' prefixed names. Each is read and saved on its own, with no nested object.
		''' </summary>
		Public Property [SPOUSEID]() As System.Nullable(Of System.Guid)
		Public Property [SPOUSE_RELATIONSHIPTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [SPOUSE_RECIPROCALTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [SPOUSE_KEYNAME]() As String
		Public Property [SPOUSE_FIRSTNAME]() As String
		Public Property [SPOUSE_MIDDLENAME]() As String
		Public Property [SPOUSE_MAIDENNAME]() As String
		Public Property [SPOUSE_NICKNAME]() As String
		Public Property [SPOUSE_TITLECODEID]() As System.Nullable(Of System.Guid)
		Public Property [SPOUSE_SUFFIXCODEID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' Not Nullable, and typed with the spouse enum. It holds 0 (Unknown) until set.
		''' </summary>
		Public Property [SPOUSE_GENDERCODE]() As SPOUSE_GENDERCODEVALUES
		Public Property [SPOUSE_BIRTHDATE]() As FuzzyDate
		Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESS]() As String
		''' <summary>
		''' The three SPOUSE_COPY_ flags are plain Nullable Booleans. This class does no copying of
		''' its own; it only carries the flags through load and save.
		''' </summary>
		Public Property [SPOUSE_COPY_ADDRESS]() As System.Nullable(Of Boolean)
		Public Property [SPOUSE_COPY_PHONENUMBER]() As System.Nullable(Of Boolean)
		Public Property [SPOUSE_COPY_EMAILADDRESS]() As System.Nullable(Of Boolean)
		''' <summary>
		''' The PRIMARYBUSINESS_ properties mirror the organization fields of the main row under
		''' prefixed names. They include their own address block, phone and email fields.
		''' </summary>
		Public Property [PRIMARYBUSINESSID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_KEYNAME]() As String
		Public Property [PRIMARYBUSINESS_PHONE_PHONETYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_PHONE_NUMBER]() As String
		Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_ADDRESS_COUNTRYID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_CITY]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_STATEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_ADDRESS_POSTCODE]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_CART]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_DPC]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_LOT]() As String
		Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAIL]() As System.Nullable(Of Boolean)
		Public Property [PRIMARYBUSINESS_INDUSTRYCODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_NUMEMPLOYEES]() As System.Nullable(Of Integer)
		Public Property [PRIMARYBUSINESS_NUMSUBSIDIARIES]() As System.Nullable(Of Integer)
		Public Property [PRIMARYBUSINESS_WEBADDRESS]() As String
		Public Property [PRIMARYBUSINESS_PARENTCORPID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' These section arrays are public fields. Callers can replace them or edit their elements
		''' directly, and a later save reads whatever array the field holds at that moment.
		''' </summary>
		Public [CONSTITUENCY] As ConstituentBatchRowEditForm6Data.CONSTITUENCY_DATAITEM()
		Public [INTEREST] As ConstituentBatchRowEditForm6Data.INTEREST_DATAITEM()
		Public Property [CONSTIT_SECURITY_ATTRIBUTEID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' GROUPTYPEID, GROUPSTARTDATE, GROUPDESCRIPTION and GROUPMEMBERS are read and saved
		''' whatever ISORGANIZATION holds. No field in this class is skipped by row type.
		''' </summary>
		Public Property [GROUPTYPEID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' This is a plain Nullable(Of Date), so it is written back as a boxed Date and not as a
		''' storage string.
		''' </summary>
		Public Property [GROUPSTARTDATE]() As System.Nullable(Of Date)
		Public Property [GROUPDESCRIPTION]() As String
		Public [GROUPMEMBERS] As ConstituentBatchRowEditForm6Data.GROUPMEMBERS_DATAITEM()
		Public Property [ADDRESS_DONOTMAILREASONCODEID]() As System.Nullable(Of System.Guid)
		Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID]() As System.Nullable(Of System.Guid)
		''' <summary>
		''' Academic catalog IDs and educational code IDs sit side by side here, as they do in the
		''' two additional-information arrays. Each is read and saved under its own name.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_PREFERREDCLASSYEAR]() As System.Nullable(Of Integer)
		Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE]() As FuzzyDate
		Public Property [EDUCATIONALHISTORY_COMMENT]() As String
		''' <summary>
		''' The two arrays hold different row types. A row is placed in one or the other according
		''' to the section it was read from.
		''' </summary>
		Public [AFFILIATEDADDITIONALINFORMATION] As ConstituentBatchRowEditForm6Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
		Public [UNAFFILIATEDADDITIONALINFORMATION] As ConstituentBatchRowEditForm6Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
		Public [EDUCATIONALINVOLVEMENT] As ConstituentBatchRowEditForm6Data.EDUCATIONALINVOLVEMENT_DATAITEM()
		''' <summary>
		''' This is read from text or from a FuzzyDate object like BIRTHDATE, and it is written back
		''' as storage text.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_DATEGRADUATED]() As FuzzyDate
		Public Property [EDUCATIONALHISTORY_DATELEFT]() As FuzzyDate
		Public Property [EDUCATIONALHISTORY_LEVELCODEID]() As System.Nullable(Of System.Guid)
		Public Property [EDUCATIONALHISTORY_REASONCODEID]() As System.Nullable(Of System.Guid)
		Public [ALTERNATELOOKUPIDS] As ConstituentBatchRowEditForm6Data.ALTERNATELOOKUPIDS_DATAITEM()
		Public Property [PRIMARYBUSINESS_ISPRIMARYORGANIZATION]() As System.Nullable(Of Boolean)
		''' <summary>
		''' ISPRIMARYORGANIZATION is distinct from PRIMARYBUSINESS_ISPRIMARYORGANIZATION just above.
		''' It is the last field read in SetValues and the last field written by the builder.
		''' </summary>
		Public Property [ISPRIMARYORGANIZATION]() As System.Nullable(Of Boolean)

		''' <summary>
		''' Ties every instance to ConstituentBatchRowEditForm6's SpecId, whatever the record.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' SpecId is read from the ConstituentBatchRowEditForm6 type on each access. No
				' per-instance value is stored, so loading different data never changes this ID.
				Return ConstituentBatchRowEditForm6.SpecId
			End Get
		End Property

		''' <summary>
		''' Returns a new item on each call. Changes made to this object afterward do not reach an
		''' item already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' This is the only public way to reach the private builder. Each call runs the full
			' walk over every field, including every section array.
			Return Me.BuildDataFormItemForSave()
		End Function

#Region " Constructors "
		''' <summary>
		''' Passes Nothing as the record ID. All fields start at their defaults.
		''' </summary>
		Public Sub New()
			' The CType gives Nothing the type String, which selects the base constructor overload
			' that takes a String. Without it, a bare Nothing could match more than one overload.
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' request must not be Nothing, because its RecordID is read first. A reply that is
		''' Nothing, or that has no DataFormItem, leaves every field at its default.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' VB requires the base constructor call to come first. That is why the record ID is
			' taken from request before reply is looked at.
			MyBase.New(request.RecordID)
			' AndAlso short-circuits, so reply.DataFormItem is read only when reply itself is not
			' Nothing.
			If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then
				' Every field is still at its default at this point, so the merge rule of
				' SetValues amounts to a plain load here.
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' A Nothing item is ignored, and all fields keep their defaults.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' No MyBase.New call is written, so VB runs the parameterless base constructor before
			' this check.
			If Not (dfi Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' The XML text is handed to the base class. This class does no parsing of its own.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' As with the other constructors that take no reply, the parameterless base
			' constructor runs first. The text then goes to the base overload of
			' SetValuesFromDataFormItem that takes a String.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
#End Region

		''' <summary>
		''' Merges rather than replaces. A field is assigned only when dfi holds a usable value for
		''' it, so a field missing from dfi, or Nothing or DBNull in it, keeps whatever this object
		''' already held. dfi must not be Nothing, since every read calls into it.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' These locals are shared scratch space for every read in the method. Each read resets
			' its temporary before use, so the order of fields in this method does not change what
			' ends up stored.
			Dim objectValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim dtValue As System.Nullable(Of Date)
			Dim sngValue As System.Guid
			Dim strValue As String = Nothing
			Dim blnValue As Boolean
			objectValue = Nothing
			' byteValue is shared by the three enum fields and is set back to 0 before each later
			' enum read.
			Dim byteValue As Byte = 0
			' Worked case: a byte of 1 gives Organization. If ISORGANIZATION is absent from dfi,
			' the If body is skipped and the property keeps its earlier value.
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", byteValue) Then
				' Cast without a range check. A byte the enum does not name is stored as an
				' unnamed value.
				Me.ISORGANIZATION = CType(byteValue, ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES)
			End If
			strValue = Nothing
			' KEYNAME is read before the other names, but nothing depends on that order. Each
			' string read stands alone, with strValue cleared first.
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
				Me.KEYNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
				Me.FIRSTNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) Then
				Me.MIDDLENAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) Then
				Me.MAIDENNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) Then
				Me.NICKNAME = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", sngValue) Then
				Me.TITLECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", sngValue) Then
				Me.SUFFIXCODEID = sngValue
			End If
			' BIRTHDATE may arrive as a storage string or as a FuzzyDate. Nothing and DBNull leave
			' it unchanged.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("BIRTHDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					' Testing for DBNull as well as Nothing matters here. A DBNull that got past
					' this check would reach the CType to FuzzyDate and throw.
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.BIRTHDATE = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			byteValue = 0
			' Worked case: a byte of 2 gives Female. A failed read leaves GENDERCODE at whatever
			' it held, which on a fresh object is 0.
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
				' Cast without a range check, like ISORGANIZATION.
				Me.GENDERCODE = CType(byteValue, ConstituentBatchRowEditForm6Data.GENDERCODEVALUES)
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) Then
				Me.WEBADDRESS = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", sngValue) Then
				Me.INDUSTRYCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", sngValue) Then
				Me.PARENTCORPID = sngValue
			End If
			' Integer fields take either text, which DataListUtility parses, or a boxed number,
			' which is cast. Nothing and DBNull leave the field unchanged.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Worked case: the text "250" is passed to DataListStringValueToInt and its result is
			' stored. A boxed Integer 250 is converted by CType instead. Both paths end in
			' NUMEMPLOYEES.
			If dfi.TryGetValue("NUMEMPLOYEES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.NUMEMPLOYEES = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("NUMSUBSIDIARIES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.NUMSUBSIDIARIES = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			' Each part of the address is read independently. A load that carries only some parts
			' updates only those parts, so a partial address merges into the parts already held.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", sngValue) Then
				Me.ADDRESS_ADDRESSTYPECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", sngValue) Then
				Me.ADDRESS_COUNTRYID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", strValue) Then
				Me.ADDRESS_ADDRESSBLOCK = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", strValue) Then
				Me.ADDRESS_CITY = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", sngValue) Then
				Me.ADDRESS_STATEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", strValue) Then
				Me.ADDRESS_POSTCODE = strValue
			End If
			blnValue = False
			' Booleans are read into blnValue and widened into the Nullable. A False that is read
			' is kept as False, and a failed read leaves the flag as it was.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", blnValue) Then
				Me.ADDRESS_DONOTMAIL = blnValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", sngValue) Then
				Me.ADDRESS_COUNTYCODEID = sngValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", blnValue) Then
				Me.ADDRESS_OMITFROMVALIDATION = blnValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", sngValue) Then
				Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", sngValue) Then
				Me.ADDRESS_STATEHOUSEDISTRICTCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", sngValue) Then
				Me.ADDRESS_STATESENATEDISTRICTCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", sngValue) Then
				Me.ADDRESS_LOCALPRECINCTCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", sngValue) Then
				Me.ADDRESS_INFOSOURCECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", sngValue) Then
				Me.ADDRESS_REGIONCODEID = sngValue
			End If
			' Copied only when the read returns True, so an absent date leaves the property as it
			' was.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dtValue) Then
				Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = dtValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", strValue) Then
				Me.ADDRESS_VALIDATIONMESSAGE = strValue
			End If
			' Same text-or-number handling as NUMEMPLOYEES.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.ADDRESS_CERTIFICATIONDATA = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			' If the section is Nothing, is DBNull or has no Items, PHONES keeps its earlier
			' array. Otherwise the array is replaced as a whole, in the order of Items, and no
			' earlier rows are merged in.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Worked case: a PHONES section whose Items holds three entries replaces PHONES with a
			' new three-element array, even if PHONES held five rows before. No new row is matched
			' to an earlier one by ID.
			If dfi.TryGetValue("PHONES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' objectValue is declared As Object, so .Items is a late-bound call
						' resolved at run time. It compiles only while Option Strict stays off,
						' and it throws at run time if the section value has no Items member.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.PHONES_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.PHONES_DATAITEM
							' Every element must be a DataFormItem. For Each converts each element
							' to the loop variable's type and throws InvalidCastException on
							' anything else.
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								' A new item is made for each entry, so values from an earlier row
								' cannot leak into this one through the merge rule of
								' PHONES_DATAITEM.SetValues.
								listItem = New ConstituentBatchRowEditForm6Data.PHONES_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							' An empty Items list yields an empty array, not Nothing. An empty
							' array still replaces PHONES.
							objectValue = list.ToArray()
							' CType on an array that already has this type is only a reference
							' conversion. The array built by ToArray becomes the field without
							' being copied again.
							Me.PHONES = CType(objectValue, ConstituentBatchRowEditForm6Data.PHONES_DATAITEM())
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", sngValue) Then
				Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", strValue) Then
				Me.EMAILADDRESS_EMAILADDRESS = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", strValue) Then
				Me.CUSTOMIDENTIFIER = strValue
			End If
			' The row-level SEQUENCE, separate from the SEQUENCE on each phone and constituency
			' row.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.SEQUENCE = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", strValue) Then
				Me.ADDRESS_CART = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", strValue) Then
				Me.ADDRESS_DPC = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", strValue) Then
				Me.ADDRESS_LOT = strValue
			End If
			' MonthDay fields follow the same pattern: text goes through
			' DataListStringValueToMonthDay, and anything else is cast.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("ADDRESS_STARTDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(objectValue, String))
						Else
							Me.ADDRESS_STARTDATE = CType(objectValue, MonthDay)
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' ADDRESS_ENDDATE is read separately from ADDRESS_STARTDATE. A load that carries only
			' the end date changes only the end date.
			If dfi.TryGetValue("ADDRESS_ENDDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(objectValue, String))
						Else
							Me.ADDRESS_ENDDATE = CType(objectValue, MonthDay)
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			' The addressee and salutation fields come in pairs of a type and a function. Each of
			' the four IDs is read on its own, so one half of a pair can change while the other
			' keeps its earlier value.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", sngValue) Then
				Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", sngValue) Then
				Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", sngValue) Then
				Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", sngValue) Then
				Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = sngValue
			End If
			blnValue = False
			' ISDECEASED and DECEASEDDATE are read independently. A load may set one of them and
			' leave the other as it was.
			If dfi.TryGetValueForPropertyAssignment("ISDECEASED", blnValue) Then
				Me.ISDECEASED = blnValue
			End If
			' Same FuzzyDate handling as BIRTHDATE.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("DECEASEDDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.DECEASEDDATE = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", sngValue) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = sngValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", blnValue) Then
				Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = blnValue
			End If
			byteValue = 0
			' Worked case: a byte of 1 gives Currently_Attending and a byte of 3 gives Graduated.
			' A failed read leaves the status as it was.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", byteValue) Then
				' Cast without a range check. Values outside 0 to 3 keep their number but have no
				' enum name.
				Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(byteValue, ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' This is the same text-or-number read as NUMEMPLOYEES. A class year given as the text
			' "4" and one given as a boxed Integer 4 both end up in the same Nullable(Of Integer)
			' field.
			If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.EDUCATIONALHISTORY_CLASSOF = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", sngValue) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = sngValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' This is the same FuzzyDate read as BIRTHDATE, here for the start date of the flat
			' educational history entry.
			If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.EDUCATIONALHISTORY_STARTDATE = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			' SPOUSEID is read like any other Guid. No spouse field is skipped when SPOUSEID is
			' absent, so spouse names can load without a spouse ID.
			If dfi.TryGetValueForPropertyAssignment("SPOUSEID", sngValue) Then
				Me.SPOUSEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", sngValue) Then
				Me.SPOUSE_RELATIONSHIPTYPECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", sngValue) Then
				Me.SPOUSE_RECIPROCALTYPECODEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", strValue) Then
				Me.SPOUSE_KEYNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strValue) Then
				Me.SPOUSE_FIRSTNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strValue) Then
				Me.SPOUSE_MIDDLENAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strValue) Then
				Me.SPOUSE_MAIDENNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strValue) Then
				Me.SPOUSE_NICKNAME = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", sngValue) Then
				Me.SPOUSE_TITLECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", sngValue) Then
				Me.SPOUSE_SUFFIXCODEID = sngValue
			End If
			byteValue = 0
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
				' Cast to the spouse enum, not to GENDERCODEVALUES.
				Me.SPOUSE_GENDERCODE = CType(byteValue, ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES)
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' SPOUSE_BIRTHDATE follows the BIRTHDATE pattern but is a separate field. A load that
			' carries only the spouse date leaves BIRTHDATE unchanged.
			If dfi.TryGetValue("SPOUSE_BIRTHDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.SPOUSE_BIRTHDATE = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", sngValue) Then
				Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", strValue) Then
				Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = strValue
			End If
			' The three copy flags are read one after another, with blnValue reset to False before
			' each. A True read for one flag therefore never carries into a failed read of the
			' next.
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", blnValue) Then
				Me.SPOUSE_COPY_ADDRESS = blnValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", blnValue) Then
				Me.SPOUSE_COPY_PHONENUMBER = blnValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", blnValue) Then
				Me.SPOUSE_COPY_EMAILADDRESS = blnValue
			End If
			sngValue = System.Guid.Empty
			' The primary business fields are read whatever ISORGANIZATION holds. This method
			' never chooses between individual fields and organization fields.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", sngValue) Then
				Me.PRIMARYBUSINESSID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", sngValue) Then
				Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", sngValue) Then
				Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", strValue) Then
				Me.PRIMARYBUSINESS_KEYNAME = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", sngValue) Then
				Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", strValue) Then
				Me.PRIMARYBUSINESS_PHONE_NUMBER = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", sngValue) Then
				Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", strValue) Then
				Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", sngValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", sngValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", strValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", strValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_CITY = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", sngValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_STATEID = sngValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", strValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", strValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_CART = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", strValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_DPC = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", strValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_LOT = strValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", blnValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = blnValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", sngValue) Then
				Me.PRIMARYBUSINESS_INDUSTRYCODEID = sngValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' This is the same text-or-number read as the main NUMEMPLOYEES, kept in its own field
			' for the primary business.
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", strValue) Then
				Me.PRIMARYBUSINESS_WEBADDRESS = strValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", sngValue) Then
				Me.PRIMARYBUSINESS_PARENTCORPID = sngValue
			End If
			' Same section handling as PHONES: the array is replaced whole, in Items order, and
			' left as it was when the section is missing.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Worked case: an item whose CONSTITUENCY section lists two rows gives a two-element
			' array in that order. The DATEFROM and DATETO of each element come only from that
			' element's own item.
			If dfi.TryGetValue("CONSTITUENCY", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read, so it needs Option Strict to stay off.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.CONSTITUENCY_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.CONSTITUENCY_DATAITEM
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.CONSTITUENCY_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.CONSTITUENCY = CType(objectValue, ConstituentBatchRowEditForm6Data.CONSTITUENCY_DATAITEM())
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' One INTEREST row is built per entry, and each row holds only ID, code and note.
			' Other fields in an entry are not read by INTEREST_DATAITEM.SetValues.
			If dfi.TryGetValue("INTEREST", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.INTEREST_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.INTEREST_DATAITEM
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.INTEREST_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.INTEREST = CType(objectValue, ConstituentBatchRowEditForm6Data.INTEREST_DATAITEM())
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", sngValue) Then
				Me.CONSTIT_SECURITY_ATTRIBUTEID = sngValue
			End If
			sngValue = System.Guid.Empty
			' Group fields are read with no test of ISORGANIZATION, so a row of any kind may carry
			' a group type, start date and description.
			If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", sngValue) Then
				Me.GROUPTYPEID = sngValue
			End If
			' dtValue is copied only when the read succeeds. An absent start date leaves
			' GROUPSTARTDATE as it was.
			If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dtValue) Then
				Me.GROUPSTARTDATE = dtValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", strValue) Then
				Me.GROUPDESCRIPTION = strValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Same section handling as PHONES.
			If dfi.TryGetValue("GROUPMEMBERS", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.GROUPMEMBERS_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.GROUPMEMBERS_DATAITEM
							' Each entry yields a GROUPMEMBERS_DATAITEM with only CONSTITUENTID
							' and ISPRIMARY. INTEREST_DATAITEM aside, any other fields in the
							' entry are not read by its SetValues.
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.GROUPMEMBERS_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.GROUPMEMBERS = CType(objectValue, ConstituentBatchRowEditForm6Data.GROUPMEMBERS_DATAITEM())
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			' The two do-not-mail reason codes are read far from the ADDRESS_DONOTMAIL flags. Each
			' read stands alone, so their position in this method has no effect.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", sngValue) Then
				Me.ADDRESS_DONOTMAILREASONCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", sngValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", sngValue) Then
				Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", sngValue) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", sngValue) Then
				Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", sngValue) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = sngValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' The preferred class year uses the text-or-number read, and it is stored apart from
			' EDUCATIONALHISTORY_CLASSOF.
			If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(objectValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", sngValue) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = sngValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' The source date follows the FuzzyDate pattern and is read from text or from an
			' object. DBNull leaves it as it was.
			If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", strValue) Then
				Me.EDUCATIONALHISTORY_COMMENT = strValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Worked case: an AFFILIATEDADDITIONALINFORMATION section with one entry gives a
			' one-element array of the catalog-ID row type. UNAFFILIATEDADDITIONALINFORMATION is
			' read separately below, so loading one section leaves the other array untouched.
			If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.AFFILIATEDADDITIONALINFORMATION = CType(objectValue, ConstituentBatchRowEditForm6Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.UNAFFILIATEDADDITIONALINFORMATION = CType(objectValue, ConstituentBatchRowEditForm6Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Each involvement row parses its own FuzzyDate fields in its SetValues.
			If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.EDUCATIONALINVOLVEMENT_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.EDUCATIONALINVOLVEMENT_DATAITEM
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.EDUCATIONALINVOLVEMENT_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.EDUCATIONALINVOLVEMENT = CType(objectValue, ConstituentBatchRowEditForm6Data.EDUCATIONALINVOLVEMENT_DATAITEM())
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' The graduation date and leaving date are read after the involvement array. Each
			' follows the BIRTHDATE pattern and is independent of the other.
			If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						If TypeOf (objectValue) Is String Then
							Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(objectValue, String))
						Else
							Me.EDUCATIONALHISTORY_DATELEFT = CType(objectValue, FuzzyDate)
						End If
					End If
				End If
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", sngValue) Then
				Me.EDUCATIONALHISTORY_LEVELCODEID = sngValue
			End If
			sngValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", sngValue) Then
				Me.EDUCATIONALHISTORY_REASONCODEID = sngValue
			End If
			objectValue = Nothing
			dataFormFieldValue = Nothing
			' ALTERNATELOOKUPIDS is the last section read. Like every section here, it replaces
			' the array only when the section holds an Items list that is not Nothing.
			If dfi.TryGetValue("ALTERNATELOOKUPIDS", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso (objectValue IsNot DBNull.Value) Then
						' Late-bound like the PHONES read.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm6Data.ALTERNATELOOKUPIDS_DATAITEM)()
							Dim listItem As ConstituentBatchRowEditForm6Data.ALTERNATELOOKUPIDS_DATAITEM
							For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objectValue, System.Collections.IEnumerable)
								listItem = New ConstituentBatchRowEditForm6Data.ALTERNATELOOKUPIDS_DATAITEM()
								listItem.SetValues(dataFormItem)
								list.Add(listItem)
							Next
							objectValue = list.ToArray()
							Me.ALTERNATELOOKUPIDS = CType(objectValue, ConstituentBatchRowEditForm6Data.ALTERNATELOOKUPIDS_DATAITEM())
						End If
					End If
				End If
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", blnValue) Then
				Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = blnValue
			End If
			blnValue = False
			' This is the final read. When SetValues returns, every field that dfi did not supply
			' still holds what it held before the call.
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", blnValue) Then
				Me.ISPRIMARYORGANIZATION = blnValue
			End If
		End Sub

		''' <summary>
		''' Every field name here must match the one read in SetValues. A mismatch means a loaded
		''' value is dropped or saved under another field.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' The new item is filled one field at a time and then returned. Building it only reads
			' this object's fields and changes none of them.
			Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objectValue As Object = Nothing
			' A boxed enum is never Nothing, so ISORGANIZATION is always passed on, even when it
			' was never loaded. In that case it goes out as 0, which is Individual.
			objectValue = Me.[ISORGANIZATION]
			dataFormItem.SetValueIfNotNull("ISORGANIZATION", objectValue)
			objectValue = Me.[KEYNAME]
			' A string boxes as itself. A KEYNAME that was never read stays Nothing and reaches
			' SetValueIfNotNull as Nothing.
			dataFormItem.SetValueIfNotNull("KEYNAME", objectValue)
			objectValue = Me.[FIRSTNAME]
			dataFormItem.SetValueIfNotNull("FIRSTNAME", objectValue)
			objectValue = Me.[MIDDLENAME]
			dataFormItem.SetValueIfNotNull("MIDDLENAME", objectValue)
			objectValue = Me.[MAIDENNAME]
			dataFormItem.SetValueIfNotNull("MAIDENNAME", objectValue)
			objectValue = Me.[NICKNAME]
			dataFormItem.SetValueIfNotNull("NICKNAME", objectValue)
			objectValue = Me.[TITLECODEID]
			dataFormItem.SetValueIfNotNull("TITLECODEID", objectValue)
			objectValue = Me.[SUFFIXCODEID]
			dataFormItem.SetValueIfNotNull("SUFFIXCODEID", objectValue)
			' Sent as text from ToStorageString. ToStorageString is called on the property
			' directly, even when no birth date was loaded.
			objectValue = Me.[BIRTHDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("BIRTHDATE", objectValue)
			' Always passed on, because a boxed enum is never Nothing.
			objectValue = Me.[GENDERCODE]
			dataFormItem.SetValueIfNotNull("GENDERCODE", objectValue)
			objectValue = Me.[WEBADDRESS]
			dataFormItem.SetValueIfNotNull("WEBADDRESS", objectValue)
			objectValue = Me.[INDUSTRYCODEID]
			dataFormItem.SetValueIfNotNull("INDUSTRYCODEID", objectValue)
			objectValue = Me.[PARENTCORPID]
			dataFormItem.SetValueIfNotNull("PARENTCORPID", objectValue)
			objectValue = Me.[NUMEMPLOYEES]
			' NUMEMPLOYEES goes out as a boxed Integer, whether it was loaded from text or from a
			' number.
			dataFormItem.SetValueIfNotNull("NUMEMPLOYEES", objectValue)
			objectValue = Me.[NUMSUBSIDIARIES]
			dataFormItem.SetValueIfNotNull("NUMSUBSIDIARIES", objectValue)
			objectValue = Me.[ADDRESS_ADDRESSTYPECODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", objectValue)
			objectValue = Me.[ADDRESS_COUNTRYID]
			dataFormItem.SetValueIfNotNull("ADDRESS_COUNTRYID", objectValue)
			objectValue = Me.[ADDRESS_ADDRESSBLOCK]
			dataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", objectValue)
			objectValue = Me.[ADDRESS_CITY]
			dataFormItem.SetValueIfNotNull("ADDRESS_CITY", objectValue)
			objectValue = Me.[ADDRESS_STATEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_STATEID", objectValue)
			objectValue = Me.[ADDRESS_POSTCODE]
			dataFormItem.SetValueIfNotNull("ADDRESS_POSTCODE", objectValue)
			objectValue = Me.[ADDRESS_DONOTMAIL]
			dataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", objectValue)
			objectValue = Me.[ADDRESS_COUNTYCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_COUNTYCODEID", objectValue)
			objectValue = Me.[ADDRESS_OMITFROMVALIDATION]
			dataFormItem.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", objectValue)
			objectValue = Me.[ADDRESS_CONGRESSIONALDISTRICTCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", objectValue)
			objectValue = Me.[ADDRESS_STATEHOUSEDISTRICTCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", objectValue)
			objectValue = Me.[ADDRESS_STATESENATEDISTRICTCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", objectValue)
			objectValue = Me.[ADDRESS_LOCALPRECINCTCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", objectValue)
			objectValue = Me.[ADDRESS_INFOSOURCECODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", objectValue)
			objectValue = Me.[ADDRESS_REGIONCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_REGIONCODEID", objectValue)
			objectValue = Me.[ADDRESS_LASTVALIDATIONATTEMPTDATE]
			' A plain Date goes out boxed. It is not turned into a storage string the way the
			' FuzzyDate fields are.
			dataFormItem.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", objectValue)
			objectValue = Me.[ADDRESS_VALIDATIONMESSAGE]
			dataFormItem.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", objectValue)
			objectValue = Me.[ADDRESS_CERTIFICATIONDATA]
			dataFormItem.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", objectValue)
			' Each row becomes its own DataFormItem, in array order. A Nothing element in the
			' array throws when its BuildDataFormItemForSave is called. When PHONES itself is
			' Nothing, objectValue stays Nothing and is passed on as Nothing.
			objectValue = Me.[PHONES]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' Worked case: PHONES with two rows yields a two-element DataFormItem array, and
				' element 0 is built from PHONES(0). An empty PHONES yields an empty array, which
				' is still a value and not Nothing.
				For Each listItem As ConstituentBatchRowEditForm6Data.PHONES_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				' objectValue now holds a DataFormItem array, not the row array. The section is
				' therefore sent as items and not as PHONES_DATAITEM objects.
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("PHONES", objectValue)
			objectValue = Me.[EMAILADDRESS_EMAILADDRESSTYPECODEID]
			dataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", objectValue)
			objectValue = Me.[EMAILADDRESS_EMAILADDRESS]
			dataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", objectValue)
			objectValue = Me.[CUSTOMIDENTIFIER]
			dataFormItem.SetValueIfNotNull("CUSTOMIDENTIFIER", objectValue)
			objectValue = Me.[SEQUENCE]
			' The row-level SEQUENCE goes out as a boxed Integer. It is separate from the SEQUENCE
			' each row carries inside PHONES and CONSTITUENCY.
			dataFormItem.SetValueIfNotNull("SEQUENCE", objectValue)
			objectValue = Me.[ADDRESS_CART]
			dataFormItem.SetValueIfNotNull("ADDRESS_CART", objectValue)
			objectValue = Me.[ADDRESS_DPC]
			dataFormItem.SetValueIfNotNull("ADDRESS_DPC", objectValue)
			objectValue = Me.[ADDRESS_LOT]
			dataFormItem.SetValueIfNotNull("ADDRESS_LOT", objectValue)
			' MonthDay values are sent as their storage strings, and ToStorageString is called on
			' the property directly.
			objectValue = Me.[ADDRESS_STARTDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("ADDRESS_STARTDATE", objectValue)
			objectValue = Me.[ADDRESS_ENDDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("ADDRESS_ENDDATE", objectValue)
			objectValue = Me.[PRIMARYADDRESSEE_NAMEFORMATTYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", objectValue)
			objectValue = Me.[PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID]
			dataFormItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", objectValue)
			objectValue = Me.[PRIMARYSALUTATION_NAMEFORMATTYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", objectValue)
			objectValue = Me.[PRIMARYSALUTATION_NAMEFORMATFUNCTIONID]
			dataFormItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", objectValue)
			objectValue = Me.[ISDECEASED]
			dataFormItem.SetValueIfNotNull("ISDECEASED", objectValue)
			' DECEASEDDATE and the other FuzzyDate fields below go through ToStorageString in the
			' same way as BIRTHDATE, so each is sent as text.
			objectValue = Me.[DECEASEDDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("DECEASEDDATE", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_ISPRIMARYRECORD]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", objectValue)
			' Always passed on, as 0 (None) when never loaded.
			objectValue = Me.[EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_CLASSOF]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_STARTDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", objectValue)
			objectValue = Me.[SPOUSEID]
			dataFormItem.SetValueIfNotNull("SPOUSEID", objectValue)
			objectValue = Me.[SPOUSE_RELATIONSHIPTYPECODEID]
			dataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", objectValue)
			objectValue = Me.[SPOUSE_RECIPROCALTYPECODEID]
			dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", objectValue)
			objectValue = Me.[SPOUSE_KEYNAME]
			dataFormItem.SetValueIfNotNull("SPOUSE_KEYNAME", objectValue)
			objectValue = Me.[SPOUSE_FIRSTNAME]
			dataFormItem.SetValueIfNotNull("SPOUSE_FIRSTNAME", objectValue)
			objectValue = Me.[SPOUSE_MIDDLENAME]
			dataFormItem.SetValueIfNotNull("SPOUSE_MIDDLENAME", objectValue)
			objectValue = Me.[SPOUSE_MAIDENNAME]
			dataFormItem.SetValueIfNotNull("SPOUSE_MAIDENNAME", objectValue)
			objectValue = Me.[SPOUSE_NICKNAME]
			dataFormItem.SetValueIfNotNull("SPOUSE_NICKNAME", objectValue)
			objectValue = Me.[SPOUSE_TITLECODEID]
			dataFormItem.SetValueIfNotNull("SPOUSE_TITLECODEID", objectValue)
			objectValue = Me.[SPOUSE_SUFFIXCODEID]
			dataFormItem.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", objectValue)
			' Always passed on, as 0 (Unknown) when never loaded.
			objectValue = Me.[SPOUSE_GENDERCODE]
			dataFormItem.SetValueIfNotNull("SPOUSE_GENDERCODE", objectValue)
			objectValue = Me.[SPOUSE_BIRTHDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("SPOUSE_BIRTHDATE", objectValue)
			objectValue = Me.[SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID]
			dataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", objectValue)
			objectValue = Me.[SPOUSE_EMAILADDRESS_EMAILADDRESS]
			dataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", objectValue)
			objectValue = Me.[SPOUSE_COPY_ADDRESS]
			dataFormItem.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", objectValue)
			objectValue = Me.[SPOUSE_COPY_PHONENUMBER]
			dataFormItem.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", objectValue)
			objectValue = Me.[SPOUSE_COPY_EMAILADDRESS]
			dataFormItem.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", objectValue)
			objectValue = Me.[PRIMARYBUSINESSID]
			' The primary business fields are written whatever ISORGANIZATION holds. Nothing here
			' drops either the organization fields or the individual fields by row type.
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESSID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_RELATIONSHIPTYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_RECIPROCALTYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_KEYNAME]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_PHONE_PHONETYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_PHONE_NUMBER]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_COUNTRYID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_CITY]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_STATEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_POSTCODE]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_CART]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_DPC]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_LOT]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_DONOTMAIL]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_INDUSTRYCODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_NUMEMPLOYEES]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_NUMSUBSIDIARIES]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_WEBADDRESS]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_PARENTCORPID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", objectValue)
			' Same conversion as PHONES: one item per row, in array order. A Nothing element
			' throws.
			objectValue = Me.[CONSTITUENCY]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each listItem As ConstituentBatchRowEditForm6Data.CONSTITUENCY_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("CONSTITUENCY", objectValue)
			objectValue = Me.[INTEREST]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' Each element of INTEREST becomes a three-field item, in array order. A Nothing
				' array is passed on unchanged as Nothing.
				For Each listItem As ConstituentBatchRowEditForm6Data.INTEREST_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("INTEREST", objectValue)
			objectValue = Me.[CONSTIT_SECURITY_ATTRIBUTEID]
			dataFormItem.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", objectValue)
			objectValue = Me.[GROUPTYPEID]
			dataFormItem.SetValueIfNotNull("GROUPTYPEID", objectValue)
			objectValue = Me.[GROUPSTARTDATE]
			' GROUPSTARTDATE is a plain Nullable Date and goes out boxed, with no storage-string
			' step.
			dataFormItem.SetValueIfNotNull("GROUPSTARTDATE", objectValue)
			objectValue = Me.[GROUPDESCRIPTION]
			dataFormItem.SetValueIfNotNull("GROUPDESCRIPTION", objectValue)
			' Same conversion as PHONES. Each member item carries only CONSTITUENTID and
			' ISPRIMARY.
			objectValue = Me.[GROUPMEMBERS]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each listItem As ConstituentBatchRowEditForm6Data.GROUPMEMBERS_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("GROUPMEMBERS", objectValue)
			objectValue = Me.[ADDRESS_DONOTMAILREASONCODEID]
			dataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_PREFERREDCLASSYEAR]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE].ToStorageString()
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_COMMENT]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", objectValue)
			' Same conversion as PHONES, with the academic catalog field names.
			objectValue = Me.[AFFILIATEDADDITIONALINFORMATION]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each listItem As ConstituentBatchRowEditForm6Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", objectValue)
			' Same conversion as PHONES, with the code-ID field names.
			objectValue = Me.[UNAFFILIATEDADDITIONALINFORMATION]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each listItem As ConstituentBatchRowEditForm6Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", objectValue)
			' Same conversion as PHONES. Each row turns its own dates into storage strings.
			objectValue = Me.[EDUCATIONALINVOLVEMENT]
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each listItem As ConstituentBatchRowEditForm6Data.EDUCATIONALINVOLVEMENT_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", objectValue)
			' The graduation and leaving dates both go through ToStorageString, like BIRTHDATE, so
			' each is sent as text.
			objectValue = Me.[EDUCATIONALHISTORY_DATEGRADUATED].ToStorageString()
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_DATELEFT].ToStorageString()
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_LEVELCODEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", objectValue)
			objectValue = Me.[EDUCATIONALHISTORY_REASONCODEID]
			dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", objectValue)
			objectValue = Me.[ALTERNATELOOKUPIDS]
			' ALTERNATELOOKUPIDS is the last section written. A Nothing array is passed on as
			' Nothing, while an empty one becomes an empty DataFormItem array.
			If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				Dim itemForSave As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each listItem As ConstituentBatchRowEditForm6Data.ALTERNATELOOKUPIDS_DATAITEM In CType(objectValue, System.Collections.IEnumerable)
					itemForSave = listItem.BuildDataFormItemForSave()
					list.Add(itemForSave)
				Next
				objectValue = list.ToArray()
			End If
			dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDS", objectValue)
			objectValue = Me.[PRIMARYBUSINESS_ISPRIMARYORGANIZATION]
			dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", objectValue)
			objectValue = Me.[ISPRIMARYORGANIZATION]
			' ISPRIMARYORGANIZATION closes the list, matching its place as the last read in
			' SetValues.
			dataFormItem.SetValueIfNotNull("ISPRIMARYORGANIZATION", objectValue)
			Return dataFormItem
		End Function

		''' <summary>
		''' Overrides the base-class hook and loads with the same merge rule as SetValues. Fields
		''' absent from dataFormItem keep their current values.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' dataFormItem must not be Nothing here, since SetValues reads from it at once. The
			' New(dfi) constructor checks for Nothing, but this override passes the value straight
			' on.
			Me.SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
