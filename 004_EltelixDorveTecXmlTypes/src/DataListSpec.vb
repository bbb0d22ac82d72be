' Defines a data list specification that XmlSerializer reads and writes in the
' bb_dorvetec_datalist namespace, made up of an implementation element, parameters, output fields
' and optional feed and alert settings. CreateFromXML deserializes a spec and, when asked, checks
' it against a schema set shared by the type and then runs Validate. Validate covers the rules
' between fields that the schema cannot express, checking parameters, the implementation, alert
' settings, each output field and the context in that order. It throws a plain Exception whose
' message names the offending field at the first rule that fails. The private helpers match field
' IDs without regard to case and signal failure only by throwing.
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Linq
Imports Eltelix.DorveTec.XmlTypes.DataForms

''' <summary>
''' Definition of a data list, read from and written to XML in the bb_dorvetec_datalist namespace. The
''' schema cannot express every rule between fields, so Validate checks those rules in code.
''' </summary>
<Serializable(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType([Namespace]:="bb_dorvetec_datalist"), _
 System.Xml.Serialization.XmlRoot([Namespace]:="bb_dorvetec_datalist", IsNullable:=False)> _
Public NotInheritable Class DataListSpec
	Inherits CatalogBase

	''' <summary>
	''' The schema set is built once, on first use of the type, from these four schema files. Only
	''' the validating path of CreateFromXML uses it.
	''' </summary>
	Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = CreateSchemaSet("DataListSpec.xsd", "CommonTypes.xsd", "PageDefinitionSpec.xsd", "microsoft.wsdl.types.xsd")

	Public ResourceFile As ComponentIdentifier

	Public RSSFeed As DataListRSSFeedType

	Public EmailFeedAlert As DataListFeedAlertType

	Public TaskReminderAlert As DataListTaskReminderAlertType

	''' <summary>
	''' The element name decides which implementation type is created: SPDataList gives an
	''' SPCatalogImplementation and CLRDataList gives a CLRCatalogImplementation. ImplementationType
	''' is derived from whichever object ends up here.
	''' </summary>
	<System.Xml.Serialization.XmlElement("SPDataList", GetType(SPCatalogImplementation)), _
	 System.Xml.Serialization.XmlElement("CLRDataList", GetType(CLRCatalogImplementation))> _
	Public Item As Object

	Public Context As ContextInformation

	Public SiteSecurity As DataListSpecSiteSecurity

	Public Parameters As DataListParameterInfo

	Public Output As DataListOutputType

	''' <summary>
	''' This element lives in the page definition namespace rather than the data list namespace, so
	''' its XML must use that namespace or it is not read into this field.
	''' </summary>
	<System.Xml.Serialization.XmlElement([Namespace]:="bb_dorvetec_pagedefinition")> _
	Public AlterExistingPages As AlterExistingPagesDescriptor

	Public LastUpdatedSource As DataLastUpdatedSource

	''' <summary>
	''' Unlike the other flags, this attribute is namespace-qualified in the common types namespace.
	''' </summary>
	<System.Xml.Serialization.XmlAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")> _
	Public SecurityUIFolder As String

	''' <summary>
	''' XmlSerializer omits an attribute whose value equals its DefaultValue, and a missing
	''' attribute leaves the value set by the constructor. The constructor must therefore assign
	''' this same default, or a true value would be lost on a round trip.
	''' </summary>
	<System.Xml.Serialization.XmlAttribute(), System.ComponentModel.DefaultValue(True)> _
	Public SecurityUIDisplayFeature As Boolean

	<System.ComponentModel.DefaultValue(False), System.Xml.Serialization.XmlAttribute()> _
	Public BPSecurityContextIDIsParameterSetID As Boolean

	<System.Xml.Serialization.XmlAttribute(), System.ComponentModel.DefaultValue(False)> _
	Public SkipOutputSchemaValidation As Boolean

	<System.ComponentModel.DefaultValue(False), System.Xml.Serialization.XmlAttribute()> _
	Public NoSecurityRequired As Boolean

	<System.Xml.Serialization.XmlAttribute(), System.ComponentModel.DefaultValue("")> _
	Public NameUIOverride As String

	<System.ComponentModel.DefaultValue(""), System.Xml.Serialization.XmlAttribute()> _
	Public MartKey As String

	''' <summary>
	''' Each assignment mirrors the DefaultValue on its field, so an attribute omitted from the XML
	''' reads back as the value it had when it was written.
	''' </summary>
	Public Sub New()
		MyBase.New()
		Me.SecurityUIDisplayFeature = True
		Me.BPSecurityContextIDIsParameterSetID = False
		Me.SkipOutputSchemaValidation = False
		Me.NoSecurityRequired = False
		Me.NameUIOverride = ""
		Me.MartKey = ""
	End Sub

	''' <summary>
	''' With bValidate false, the XML is deserialized without a schema and no rule checks run. With
	''' true, the shared schema set goes to the deserializer first and then Validate runs.
	''' Exceptions from either step reach the caller.
	''' </summary>
	Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As DataListSpec
		If bValidate = False Then
			Return Common.CreateFromXML(Of DataListSpec)(xml)
		Else
			Dim spec As DataListSpec = Common.CreateFromXML(Of DataListSpec)(xml, _schemaSet)
			Validate(spec)
			Return spec
		End If
	End Function

	''' <summary>
	''' Throws on the first failing rule instead of collecting errors, so a spec that breaks several
	''' rules reports only the earliest in this order. A null spec is not guarded against.
	''' </summary>
	Public Shared Sub Validate(ByVal spec As DataListSpec)
		If (Not (spec.Parameters) Is Nothing) AndAlso (Not (spec.Parameters.FormMetaData) Is Nothing) Then
			' All Metadata validation
			FormMetaData.CreateFromXML(ObjectToXML(spec.Parameters.FormMetaData))
			' Validate SummaryFields
			If (Not (spec.Parameters.SummaryFields) Is Nothing) Then
				' Every summary field ID must resolve to a form field in the parameter metadata.
				' The first ID that does not resolve stops validation.
				For Each SummaryField As String In spec.Parameters.SummaryFields
					Dim f As FormField = spec.Parameters.FormMetaData.GetFormFieldByID(SummaryField)
					If f Is Nothing Then Throw New Exception([String].Format("The SummaryFieldID value '{0}' does not match any FormField in the Parameters form metadata element.", SummaryField))
				Next
			End If
		End If

		If spec.ImplementationType = CatalogImplementationType.SP Then
			' The cast relies on ImplementationType being SP only when Item holds an
			' SPCatalogImplementation.
			Dim imp As SPCatalogImplementation = DirectCast(spec.Item, SPCatalogImplementation)

			' This is an ordinal, case-sensitive substring test after trimming the name. For
			' example, SPName " USP_A " passes only if "USP_A" appears verbatim somewhere in the
			' create SQL, and "usp_a" would not match it.
			If (Not imp.CreateProcedureSQL.Contains(Trim(imp.SPName))) Then
				Throw New Exception("The SPName attribute specified is not a part of the CreateProcedureSQL element.")
			End If

			' The remaining implementation rules are delegated, and they depend on the catalog
			' type.
			SPCatalogImplementation.Validate(imp, spec.CatalogType)
		End If
		If (spec.EmailFeedAlert IsNot Nothing) Then
			' An email feed alert needs two hidden date parameters that bound the data window.
			ValidateEmailFeedSettingsAgainstParameters(spec.EmailFeedAlert, spec.Parameters)
		End If

		If (spec.TaskReminderAlert IsNot Nothing) Then
			' Task reminders need a fixed set of output columns, so only the output fields are
			' checked here.
			ValidateTaskReminderAlertSettings(spec.Output.OutputFields)
		End If

		' Validate display sequence for output fields.  If one column has a DisplaySquence attribute, they all
		' need to.
		Dim bDisplaySequenceSet As Boolean
		Dim iColumnsWithDisplaySequence As Integer
		' Each output field is checked against the other output fields, the resource file setting
		' and the summary fields, and the first violation throws.
		For Each OutputField As DataListOutputFieldType In spec.Output.OutputFields

			'Check for stale GroupCaptionField
			If OutputField.GroupCaptionField IsNot Nothing AndAlso Not ColumnExists(OutputField.GroupCaptionField, spec.Output.OutputFields) Then
				' A group caption must name another column in this same output, matched without
				' regard to case.
				Throw New Exception(String.Format("OutputField '{0}' references missing field '{1}'.", OutputField.FieldID, OutputField.GroupCaptionField))
			End If


			' The date-as-datetime display option is only allowed on Date columns.
			If OutputField.DisplayDateAsDateTime = True Then
				If OutputField.DataType <> FormFieldDataType.Date Then
					Throw New Exception(String.Format("OutputField '{0}' has DisplayDateAsDateTime set to true, but the datatype for the field, '{1}', does not support this option.", OutputField.FieldID, OutputField.DataType.ToString))
				End If
			End If

			' A currency field is only valid on Money columns. The column it names must itself
			' exist among the outputs with type Guid, unless its ID is empty.
			If OutputField.CurrencyField IsNot Nothing Then
				If OutputField.DataType <> FormFieldDataType.Money Then
					Throw New Exception(String.Format("OutputField '{0}' has a CurrencyField specified, but the datatype for the field, '{1}', does not support this option.", OutputField.FieldID, OutputField.DataType.ToString))
				End If

				ValidateColumnExists(OutputField.FieldID, OutputField.CurrencyField.CurrencyFieldID, FormFieldDataType.Guid, spec.Output.OutputFields)
			End If

			' Validate ResourceKey setting.
			If spec.ResourceFile Is Nothing Then
				' Len treats a missing key as length zero, so only a non-empty key requires the
				' ResourceFile element.
				If Len(OutputField.CaptionResourceKey) > 0 Then
					Throw New Exception("A resourcekey has been specified for an OutputField element but the ResourceFile element has not been defined for this Search List.")
				End If
			End If


			' The counter counts every field visited so far, not only those with a sequence, which
			' makes this an all-or-none rule. For fields A (no sequence) then B (sequence), the
			' count at B is 1 and the flag is False, so it throws at B.
			If OutputField.DisplaySequenceSpecified Then
				If iColumnsWithDisplaySequence > 0 AndAlso Not bDisplaySequenceSet Then
					Throw New Exception(String.Format("OutputField '{0}' has a value defined for DisplaySequence but there are other output fields that do not have a value specified.  If the default order of the output needs to be changed, then a value must be specified for all fields.", OutputField.FieldID))
				End If

				bDisplaySequenceSet = True
			Else
				' This is the reverse case: once any earlier field set a sequence, a later field
				' without one throws. For A (sequence) then B (none), it throws at B.
				If bDisplaySequenceSet Then
					Throw New Exception(String.Format("OutputField '{0}' does not have a value defined for DisplaySequence but there are other output fields that do have a value specified.  If the default order of the output needs to be changed, then a value must be specified for all fields.", OutputField.FieldID))
				End If
			End If

			' A caption summary field must be one of the data list's summary fields.
			ValidateCaptionSummaryField(spec, OutputField)

			' Instead of forcing users to use the image links as key, both the ImageLinkFieldID and the IsImageKey flag are required
			'To make changing the image from here on easier.
			If Not String.IsNullOrEmpty(OutputField.ImageLinkField) Then
				' An image link must point at an existing output column, and the field must also
				' be flagged as the image key.
				If Not DataListSpec.ColumnExists(OutputField.ImageLinkField, spec.Output.OutputFields) Then
					Throw New Exception(String.Format("OutputField '{0}' references missing field '{1}'.", OutputField.FieldID, OutputField.ImageLinkField))
				End If

				If Not OutputField.IsImageKey Then
					Throw New Exception(String.Format("OutputField '{0}' specifies an ImageLinkFieldID but IsImageKey is false.", OutputField.FieldID))
				End If
			End If

			' This increment runs for every field, which is what lets the sequence checks above
			' detect an earlier field of the opposite kind.
			iColumnsWithDisplaySequence += 1
		Next

		' Setting this flag without a Context element is rejected.
		If spec.BPSecurityContextIDIsParameterSetID AndAlso spec.Context Is Nothing Then
			Throw New Exception("The <Context> element must be specified for datalists with the 'BPSecurityContextIDIsParameterSetID' indicator set.")
		End If

		If spec.Context IsNot Nothing Then
			' Only SP-based specs require a non-empty RecordIDParameter on the context. CLR specs
			' accept an empty one.
			If spec.ImplementationType = CatalogImplementationType.SP AndAlso String.IsNullOrEmpty(spec.Context.RecordIDParameter) Then
				Throw New Exception("The Context element RecordIDParameter attribute is required for SP-based specs.")
			End If
		End If

	End Sub

	''' <summary>
	''' Both window parameter names must be set and must each match a parameter form field by
	''' upper-cased comparison. Every matching field must be a hidden Date field. If both names are
	''' the same, one field satisfies both checks.
	''' </summary>
	Private Shared Sub ValidateEmailFeedSettingsAgainstParameters(ByVal feedAlertDefinition As DataListFeedAlertType, ByVal parameters As DataListParameterInfo)
		If feedAlertDefinition Is Nothing Then Exit Sub

		If String.IsNullOrEmpty(feedAlertDefinition.DataWindowOpenParameter) Then
			Throw New Exception("The email feed alert definition requires a DataWindowOpenParameter.")
		End If

		If String.IsNullOrEmpty(feedAlertDefinition.DataWindowCloseParameter) Then
			Throw New Exception("The email feed alert definition requires a DataWindowCloseParameter.")
		End If

		' A missing parameter section, missing metadata and missing form fields all give the same
		' message, because each means no window parameters can exist.
		If parameters Is Nothing Then
			Throw New Exception("The datalist must have DataWindowOpen and DataWindowClose parameter specified because it requests EmailFeedAlert support.")
		End If

		Dim Metadata As FormMetaData = parameters.FormMetaData
		If Metadata Is Nothing OrElse Metadata.FormFields Is Nothing Then
			Throw New Exception("The datalist must have DataWindowOpen and DataWindowClose parameter specified because it requests EmailFeedAlert support.")
		End If

		Dim bHasWindowOpen = False
		Dim bHasWindowClose = False
		For Each field As FormField In Metadata.FormFields
			' Every field with a matching name is checked, not just the first, so a duplicate
			' match with the wrong type or visibility still throws.
			If field.FieldID.ToUpper = feedAlertDefinition.DataWindowOpenParameter.ToUpper Then
				bHasWindowOpen = True
				If field.DataType <> FormFieldDataType.Date Then Throw New Exception("The parameter '" & field.FieldID & "' is used as the email feed alert DataWindowOpenParameter, so it must be a date type.")
				If Not field.Hidden Then Throw New Exception("The parameter '" & field.FieldID & "' is used as the email feed alert DataWindowOpenParameter, so it must be hidden.")
			End If

			If field.FieldID.ToUpper = feedAlertDefinition.DataWindowCloseParameter.ToUpper Then
				bHasWindowClose = True
				If field.DataType <> FormFieldDataType.Date Then Throw New Exception("The parameter '" & field.FieldID & "' is used as the email feed alert DataWindowCloseParameter, so it must be a date type.")
				If Not field.Hidden Then Throw New Exception("The parameter '" & field.FieldID & "' is used as the email feed alert DataWindowCloseParameter, so it must be hidden.")
			End If
		Next

		' The loop only records matches, so absence is reported here after all fields have been
		' seen, with the open parameter checked before the close parameter.
		If Not bHasWindowOpen Then Throw New Exception("The datalist must have a parameter corresponding to '" & feedAlertDefinition.DataWindowOpenParameter & "', the email feed alert DataWindowOpenParameter.")
		If Not bHasWindowClose Then Throw New Exception("The datalist must have a parameter corresponding to '" & feedAlertDefinition.DataWindowCloseParameter & "', the email feed alert DataWindowCloseParameter.")
	End Sub

	''' <summary>
	''' Eleven columns are required, each with an exact type, and the first missing or mistyped
	''' column throws. For example, DATEDUE must be FuzzyDate and a Date column named DATEDUE fails.
	''' </summary>
	Private Shared Sub ValidateTaskReminderAlertSettings(ByVal outputFields As DataListOutputFieldType())

		ValidateColumnAndType("ID", FormFieldDataType.Guid, outputFields)

		ValidateColumnAndType("REMINDERNAME", FormFieldDataType.String, outputFields)
		ValidateColumnAndType("REMINDERDATE", FormFieldDataType.Date, outputFields)

		ValidateColumnAndType("SUBJECT", FormFieldDataType.String, outputFields)
		ValidateColumnAndType("NOTES", FormFieldDataType.String, outputFields)
		ValidateColumnAndType("DATEDUE", FormFieldDataType.FuzzyDate, outputFields)
		ValidateColumnAndType("OWNER", FormFieldDataType.String, outputFields)

		ValidateColumnAndType("PARENTRECORDNAME", FormFieldDataType.String, outputFields)
		ValidateColumnAndType("APPUSERID", FormFieldDataType.Guid, outputFields)
		ValidateColumnAndType("LINKCONTEXTRECORDID", FormFieldDataType.Guid, outputFields)
		ValidateColumnAndType("EMAILBODYCONTEXTLINKPAGEID", FormFieldDataType.Guid, outputFields)
	End Sub

	''' <summary>
	''' Skipped when no caption summary ID is set. When the spec has no parameters or no summary
	''' fields, any non-empty ID fails, because nothing can match it.
	''' </summary>
	Private Shared Sub ValidateCaptionSummaryField(ByVal spec As DataListSpec, ByVal f As DataListOutputFieldType)
		Dim sCaptionSummaryFieldID As String = f.CaptionSummaryFieldID
		If Len(sCaptionSummaryFieldID) = 0 Then Exit Sub

		Dim bFound As Boolean
		If Not spec.Parameters Is Nothing AndAlso Not spec.Parameters.SummaryFields Is Nothing Then
			For Each sSummaryField As String In spec.Parameters.SummaryFields
				If String.Equals(sSummaryField, sCaptionSummaryFieldID, StringComparison.OrdinalIgnoreCase) Then
					bFound = True
					Exit For
				End If
			Next
		End If

		If Not bFound Then
			Throw New Exception(String.Format("OutputField '{0}' specifies a CaptionSummaryFieldID '{1}' that does not exist as a summary field in the data list.", f.FieldID, sCaptionSummaryFieldID))
		End If

	End Sub

	''' <summary>
	''' Only the first output field whose ID matches, ignoring case, is type-checked before the
	''' method returns. A later duplicate with another type is never seen. An empty array throws as
	''' a missing field.
	''' </summary>
	Private Shared Sub ValidateColumnAndType(ByVal fieldID As String, ByVal type As FormFieldDataType, ByVal outputFields As DataListOutputFieldType())
		For Each f As DataListOutputFieldType In outputFields
			If String.Equals(fieldID, f.FieldID, StringComparison.OrdinalIgnoreCase) Then
				If f.DataType <> type Then
					Throw New Exception(String.Format("The field '{0}' must be a '{1}'.", fieldID, type))
				End If

				Exit Sub
			End If
		Next

		Throw New Exception(String.Format("The field '{0}' does not exist as an output field.", fieldID))
	End Sub

	''' <summary>
	''' Behaves like ValidateColumnAndType but names the referring field in its message and does
	''' nothing when the referenced ID is empty.
	''' </summary>
	Private Shared Sub ValidateColumnExists(ByVal parentFieldID As String, ByVal referencedFieldID As String, ByVal requiredType As FormFieldDataType, ByVal outputFields As DataListOutputFieldType())
		If Len(referencedFieldID) = 0 Then Exit Sub

		For Each f As DataListOutputFieldType In outputFields
			If String.Equals(referencedFieldID, f.FieldID, StringComparison.OrdinalIgnoreCase) Then
				If f.DataType <> requiredType Then
					Throw New Exception(String.Format("The field '{0}' must be a '{1}'.", referencedFieldID, requiredType))
				End If

				Exit Sub
			End If
		Next

		Throw New Exception(String.Format("The field '{0}' referenced by '{1}' does not exist as an output field.", referencedFieldID, parentFieldID))
	End Sub

	''' <summary>
	''' Linear case-insensitive scan that returns True on the first match. An empty array returns
	''' False, and a null array is not guarded.
	''' </summary>
	Public Shared Function ColumnExists(ByVal column As String, ByVal fields As DataListOutputFieldType()) As Boolean
		For Each fld As DataListOutputFieldType In fields
			If String.Equals(fld.FieldID, column, StringComparison.OrdinalIgnoreCase) Then
				Return True
			End If
		Next

		Return False
	End Function

	''' <summary>
	''' Computed from Item on every read rather than stored, so replacing Item changes the result.
	''' </summary>
	Public ReadOnly Property ImplementationType() As CatalogImplementationType
		Get
			Return GetCatalogImplementationType(Me.Item)
		End Get
	End Property

	<System.Xml.Serialization.XmlIgnore()> _
	Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
		Get
			' True only for the CLR implementation type, so an SP spec or any other type reports
			' False.
			Return (Me.ImplementationType = CatalogImplementationType.CLR)
		End Get
	End Property

	<System.Xml.Serialization.XmlIgnore()> _
	Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
		Get
			' Len counts a null override as zero, so null and empty both mean no override.
			Return Len(Me.NameUIOverride) > 0
		End Get
	End Property

	<System.Xml.Serialization.XmlIgnore()> _
	Public Overrides ReadOnly Property UIName() As String
		Get
			' The override wins whenever it is non-empty; otherwise the catalog Name is shown. For
			' example, NameUIOverride "" with Name "Events" returns "Events".
			If Len(Me.NameUIOverride) > 0 Then
				Return Me.NameUIOverride
			Else
				Return Me.Name
			End If
		End Get
	End Property
End Class
