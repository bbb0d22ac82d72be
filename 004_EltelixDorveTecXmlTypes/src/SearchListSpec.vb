' Reads a search list definition from XML into SearchListSpec and checks it against rules that
' span several of its elements. CreateFromXML deserializes the text through Common. When asked to
' validate, it uses the type's cached schema set and then runs Validate. Validate looks up fields
' by ID through FindFilterField and FindOutputField, which search FormMetaData.FormFields and
' Output.OutputFields case-insensitively. It throws a plain Exception at the first rule that
' fails. SearchListConfigurableOptions holds the optional filter and output field IDs, which
' Validate checks against the same lookups.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports System.Xml.Schema

   ''' <summary>
   ''' Defines a database-driven search list.
   ''' </summary>
<System.SerializableAttribute(),  _
	DebuggerStepThroughAttribute(),  _
	GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
	XmlRootAttribute(Namespace:="bb_dorvetec_searchlist",  _
	IsNullable:=false),  _
	XmlTypeAttribute(Namespace:="bb_dorvetec_searchlist"),  _
	DesignerCategoryAttribute("code")>  _
	Public NotInheritable Class SearchListSpec
       Inherits CatalogBase

       ''' <summary>
       ''' Built once for the type from the search list schema, the common types schema and the WSDL
       ''' types schema. Only the validating branch of CreateFromXML uses it.
       ''' </summary>
       Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet("SearchListSpec.xsd", _
                                                                                   "CommonTypes.xsd", _
                                                                                   "microsoft.wsdl.types.xsd")

       ''' <summary>
       ''' Validate requires this element whenever NameResourceKey or any output field's
       ''' CaptionResourceKey is non-empty.
       ''' </summary>
       Public ResourceFile As ComponentIdentifier

       ''' <summary>
       ''' The XML element name picks the runtime type: an SPSearchList element yields an
       ''' SPCatalogImplementation, and a CLRSearchList element yields a CLRCatalogImplementation.
       ''' ImplementationType and Validate work from whichever one was loaded.
       ''' </summary>
       <XmlElementAttribute("SPSearchList", GetType(SPCatalogImplementation)), _
        XmlElementAttribute("CLRSearchList", GetType(CLRCatalogImplementation))> _
       Public Item As Object

       ''' <summary>
       ''' The filter form. FilterFieldExists and FindFilterField search its FormFields. When it is
       ''' Nothing, every filter field lookup fails.
       ''' </summary>
       <XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
       Public FormMetaData As FormMetaData

       ''' <summary>
       ''' Holds the output field list. PrimaryKeyField, TranslationField and the optional output
       ''' field IDs must all name one of these fields.
       ''' </summary>
       Public Output As SearchListOutputType

       Public LookupView As SearchListLookupView

       Public OptionalFields As SearchListConfigurableOptions

       ''' <summary>
       ''' Written as a wrapper element with one PersistentFieldID child per entry. Validate
       ''' requires each ID to match a form field, ignoring case.
       ''' </summary>
       <XmlArrayItem("PersistentFieldID", IsNullable:=False)> _
       Public PersistentFields() As String

       <XmlAttributeAttribute()> _
       Public RecordType As String

       <XmlAttributeAttribute()> _
       Public TranslationFunctionID As System.Guid

       ''' <summary>
       ''' Checked only when FormMetaData is present. It must then match a form field ID, ignoring
       ''' case.
       ''' </summary>
       <XmlAttributeAttribute()> _
       Public QuickFindCriteriaFieldID As String

       ''' <summary>
       ''' Must name a form field whose DataType is Boolean. Validate checks this only when
       ''' FormMetaData is present.
       ''' </summary>
       <XmlAttributeAttribute()> _
       Public ExactMatchFieldID As String

       ''' <summary>
       ''' May only be set together with ExactMatchFieldID, and must itself match a form field.
       ''' </summary>
       <XmlAttributeAttribute()> _
       Public ExactMatchCriteriaFieldID As String

       ''' <summary>
       ''' With DefaultValue "", XmlSerializer leaves the attribute out when the value is "". The
       ''' constructor sets the same value, so a round trip keeps the field unchanged.
       ''' </summary>
       <XmlAttributeAttribute(), _
        DefaultValueAttribute("")> _
       Public NameResourceKey As String

       <XmlAttributeAttribute()> _
       Public ImageKey As String

       <DefaultValueAttribute(""), _
        XmlAttributeAttribute()> _
       Public HelpKey As String

       <DefaultValueAttribute(False), _
        XmlAttributeAttribute()> _
       Public NoSecurityRequired As Boolean

       ''' <summary>
       ''' Unlike the other attributes, this one is namespace-qualified in the common types
       ''' namespace.
       ''' </summary>
       <XmlAttributeAttribute(Form:=XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")> _
       Public SecurityUIFolder As String

       ''' <summary>
       ''' XmlSerializer does not apply DefaultValue when reading. A missing attribute therefore
       ''' keeps the True that the constructor assigns, and is not reset to False.
       ''' </summary>
       <DefaultValueAttribute(True), _
        XmlAttributeAttribute()> _
       Public SecurityUIDisplayFeature As Boolean

       <XmlAttributeAttribute()> _
       Public DetailViewFormInstanceId As System.Guid

       <DefaultValueAttribute(""), _
        XmlAttributeAttribute()> _
       Public NameUIOverride As String

       ''' <summary>
       ''' Gives each field that has a DefaultValue attribute that same value. Defaults that are
       ''' omitted from the XML then match what the serializer assumes when writing.
       ''' </summary>
       Public Sub New()
           Me.NameResourceKey = ""
           Me.HelpKey = ""
           Me.NoSecurityRequired = False
           Me.SecurityUIDisplayFeature = True
           Me.NameUIOverride = ""
       End Sub

       ''' <summary>
       ''' Creates the SearchListSpec instance from the provided XML.
       ''' </summary>
       ''' <param name="xml">The XML representation of the SearchListSpec.</param>
       ''' <param name="bValidate">Whether or not to validate the spec XML.</param>
       ''' <returns>An instance of the SearchListSpec class.</returns>
       ''' <remarks></remarks>
	Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As SearchListSpec
           ' Without validation, the XML is only deserialized. None of the cross-element rules in
           ' Validate run.
           If Not bValidate Then
               Return Common.CreateFromXML(Of SearchListSpec)(xml)
           Else
               ' Uses the overload that takes the cached schema set. The semantic rules in
               ' Validate run only after deserialization succeeds.
               Dim spec As SearchListSpec = Common.CreateFromXML(Of SearchListSpec)(xml, _schemaSet)
               Validate(spec)
               Return spec
           End If
       End Function

       ''' <summary>
       ''' Validates the Search List spec.
       ''' </summary>
       ''' <param name="spec">The Search List spec.</param>
       ''' <remarks></remarks>
       Public Shared Sub Validate(ByVal spec As SearchListSpec)
           ' Len treats Nothing as length 0, so a missing NameResourceKey passes. ResourceFile is
           ' required only when a key is actually given.
           If spec.ResourceFile Is Nothing AndAlso Len(spec.NameResourceKey) > 0 Then
               Throw New Exception("A resourcekey has been specified but the ResourceFile element has not been defined for this Search List.")
           End If

           ' The stored procedure rules apply only when Item holds the SP form of the
           ' implementation.
           If spec.ImplementationType = CatalogImplementationType.SP Then
               Dim imp As SPCatalogImplementation = CType(spec.Item, SPCatalogImplementation)
               If Not imp Is Nothing Then
                   ' Trims the procedure name and does an ordinal, case-sensitive substring
                   ' search. For example, SPName " USP_GETLIST " passes only if CreateProcedureSQL
                   ' contains "USP_GETLIST" with the same casing.
                   If Not imp.CreateProcedureSQL.Contains(Trim(imp.SPName)) Then
                       Throw New Exception("The SPName attribute '" & imp.SPName & "' specified is not a part of the CreateProcedureSQL element.")
                   End If
               End If

               ' Runs after the name check and also receives the catalog type, so it can apply
               ' rules that depend on the kind of catalog.
               SPCatalogImplementation.Validate(imp, spec.CatalogType)
           End If

           ' Every check in this block depends on the form metadata. Without FormMetaData, the
           ' quick find and exact match IDs are not checked at all.
           If Not spec.FormMetaData Is Nothing Then
               FormMetaData.Validate(spec.FormMetaData)

               'QuickFindCriteriaFieldID should point to a form field.
               If Len(spec.QuickFindCriteriaFieldID) > 0 Then
                   ' The match ignores case, so "lastname" matches a form field with ID
                   ' "LastName".
                   If Not spec.FilterFieldExists(spec.QuickFindCriteriaFieldID) Then
                       Throw New Exception("The QuickFindCriteriaFieldID value, '" & spec.QuickFindCriteriaFieldID & "', does not match any FormField in this Search List.")
                   End If
               End If

               ' Search lists reject this dialog setting outright, even though
               ' FormMetaData.Validate accepted it.
               If spec.FormMetaData.FixedDialog Then
                   Throw New Exception("The FixedDialog attribute does not apply to Search Lists.")
               End If

               If (spec.FormMetaData.HideBackgroundPanel) Then
                   Throw New Exception("The HideBackgroundPanel attribute does not apply to Search Lists.")
               End If

               If Not String.IsNullOrEmpty(spec.ExactMatchFieldID) Then
                   ' Looks the field up once so that both its existence and its data type can be
                   ' checked.
                   Dim boolExactMatchCheckbox As FormField = spec.FindFilterField(spec.ExactMatchFieldID)
                   If (boolExactMatchCheckbox Is Nothing) Then
                       Throw New Exception(String.Format("The ExactMatchFieldID value '{0}' does not match any FormField in this Search List.", spec.ExactMatchFieldID))
                   End If

                   ' The exact match switch has to be a checkbox-style field. Any DataType other
                   ' than Boolean is rejected.
                   If (boolExactMatchCheckbox.DataType <> FormFieldDataType.Boolean) Then
                       Throw New Exception(String.Format("The ExactMatchFieldID value '{0}' refers to a FormField that is not a boolean field.", spec.ExactMatchFieldID))
                   End If
               End If

               If Not String.IsNullOrEmpty(spec.ExactMatchCriteriaFieldID) Then
                   ' The existence check comes before the pairing check. An unknown criteria field
                   ' is therefore reported even when ExactMatchFieldID is also empty.
                   If Not spec.FilterFieldExists(spec.ExactMatchCriteriaFieldID) Then
                       Throw New Exception(String.Format("The ExactMatchCriteriaFieldID value '{0}' does not match any FormField in this Search List.", spec.ExactMatchCriteriaFieldID))
                   End If

                   ' A criteria field is meaningless without the exact match switch that goes with
                   ' it.
                   If String.IsNullOrEmpty(spec.ExactMatchFieldID) Then
                       Throw New Exception("An ExactMatchCriteriaFieldID has been specified for this Search List but the ExactMatchFieldID has not been defined.")
                   End If
               End If
           End If

           If Not spec.Output Is Nothing Then
               ' Checked only when a primary key field is named, and the name must appear in
               ' Output.OutputFields. Example: PrimaryKeyField "ID" passes if an output field has
               ' FieldID "id".
               If Len(spec.Output.PrimaryKeyField) > 0 AndAlso Not spec.OutputFieldExists(spec.Output.PrimaryKeyField) Then
                   Throw New Exception("The PrimaryKeyField '" & spec.Output.PrimaryKeyField & "', was not found among the Output field list.")
               End If

               ' Same rule as the primary key check, applied to TranslationField.
               If Len(spec.Output.TranslationField) > 0 AndAlso Not spec.OutputFieldExists(spec.Output.TranslationField) Then
                   Throw New Exception("The TranslationField '" & spec.Output.TranslationField & "', was not found among the Output field list.")
               End If

               If Not spec.Output.OutputFields Is Nothing Then
                   For Each outputField As SearchListOutputFieldType In spec.Output.OutputFields
                       If Not outputField.CurrencyField Is Nothing Then
                           ' Only Money fields may carry a currency reference. A Decimal field
                           ' with a CurrencyField throws here.
                           If Not outputField.DataType = FormFieldDataType.Money Then
                               Throw New Exception(String.Format("OutputField '{0}' has a CurrencyField specified, but the datatype for the field, '{1}', does not support this option.", _
                                                                 outputField.FieldID, _
                                                                 outputField.DataType.ToString))
                           End If

                           ' The referenced currency field must be a Guid output field. Example:
                           ' output field "Amount" with CurrencyFieldID "CurrencyID" passes only
                           ' if an output field "CurrencyID" exists with DataType Guid.
                           SearchListSpec.ValidateColumnExists(outputField.FieldID, _
                                                               outputField.CurrencyField.CurrencyFieldID, _
                                                               FormFieldDataType.Guid, _
                                                               spec.Output.OutputFields)
                       End If
                       ' Showing a time part is allowed only for Date fields.
                       If outputField.DisplayDateAsDateTime AndAlso _
                          Not outputField.DataType = FormFieldDataType.Date Then
                           Throw New Exception(String.Format("OutputField '{0}' has DisplayDateAsDateTime set to true, but the datatype for the field, '{1}', does not support this option.", _
                                                             outputField.FieldID, _
                                                             outputField.DataType.ToString))
                       End If
                       ' The same resource file rule as for NameResourceKey, applied to each
                       ' output caption.
                       If spec.ResourceFile Is Nothing AndAlso Len(outputField.CaptionResourceKey) > 0 Then
                           Throw New Exception("A resourcekey has been specified for an OutputField element but the ResourceFile element has not been defined for this Search List.")
                       End If
                   Next
               End If

           End If

           If Not spec.OptionalFields Is Nothing Then
               If Not spec.OptionalFields.FilterFields Is Nothing Then
                   ' Each optional filter ID must be a form field. When FormMetaData is missing,
                   ' any entry here throws.
                   For Each fieldID As String In spec.OptionalFields.FilterFields
                       If Not spec.FilterFieldExists(fieldID) Then
                           Throw New Exception(String.Format("Field '{0}' is defined as an optional filter field but this field does not exist as part of the form metadata.", fieldID))
                       End If
                   Next
               End If
               If Not spec.OptionalFields.OutputFields Is Nothing Then
                   For Each fieldID As String In spec.OptionalFields.OutputFields
                       ' Each optional output ID must match an output field, ignoring case.
                       If Not spec.OutputFieldExists(fieldID) Then
                           Throw New Exception(String.Format("Field '{0}' is defined as an optional output field but this field does not exist as part of the output definition.", fieldID))
                       End If
                   Next
               End If
           End If

           If Not spec.PersistentFields Is Nothing Then
               ' Persistent fields are filter fields. As with optional filters, any entry throws
               ' when FormMetaData is missing.
               For Each fieldID As String In spec.PersistentFields
                   If Not spec.FilterFieldExists(fieldID) Then
                       Throw New Exception(String.Format("Field '{0}' is defined as a persistent field but this field does not exist as part of the form metadata.", fieldID))
                   End If
               Next
           End If
       End Sub

       ''' <summary>
       ''' Returns the type of implementation for the current SearchListSpec object.
       ''' </summary>
       ''' <value></value>
       ''' <returns></returns>
       ''' <remarks>Value is based on the to whichever element in the Item property is populated.</remarks>
	Public ReadOnly Property ImplementationType() As CatalogImplementationType
		Get
               ' Delegates to Common with Item, whose runtime type was fixed by the element name
               ' chosen during deserialization.
               Return Common.GetCatalogImplementationType(Item)
		End Get
	End Property

       ''' <summary>
       ''' Returns true if the spec has CLR code.
       ''' </summary>
       ''' <value></value>
       ''' <returns></returns>
       ''' <remarks></remarks>
	<XmlIgnore()>  _
	Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
		Get
               ' True only when Item resolved to the CLR implementation.
               Return ImplementationType = CatalogImplementationType.CLR
		End Get
       End Property

       'Throws an error if the field does not exist or the column definition doesn't match the required type.
       Private Shared Sub ValidateColumnExists(ByVal parentFieldID As String, _
                                          ByVal referencedFieldID As String, _
                                          ByVal requiredType As FormFieldDataType, _
                                          ByVal outputFields() As SearchListOutputFieldType)
           ' An empty or missing reference needs no check, so the method returns without error.
           ' For this reason Validate's currency check passes when CurrencyFieldID is blank.
           If Len(referencedFieldID) = 0 Then Exit Sub

           For Each outputField As SearchListOutputFieldType In outputFields
               ' The first output field whose ID matches, ignoring case, decides the outcome. Any
               ' later duplicates are never examined.
               If String.Equals(referencedFieldID, outputField.FieldID, StringComparison.OrdinalIgnoreCase) Then
                   If outputField.DataType <> requiredType Then
                       Throw New Exception(String.Format("The field '{0}' must be a '{1}'.", _
                                                         referencedFieldID, _
                                                         requiredType))
                   Else
                       Exit Sub
                   End If
               End If
           Next

           ' Reached only when no output field matched the referenced ID.
           Throw New Exception(String.Format("The field '{0}' referenced by '{1}' does not exist as an output field.", _
                                             referencedFieldID, _
                                             parentFieldID))
       End Sub

       ''' <summary>
	''' Determines if the OutputFields element contains the fieldID value.
	''' </summary>
	''' <param name="fieldID"></param>
	''' <returns></returns>
	''' <remarks>This field may or may not have a column defined for it in the page definition.</remarks>
	Public Function OutputFieldExists(ByVal fieldID As String) As Boolean
           ' Existence is defined as FindOutputField returning a field. The check therefore
           ' ignores case and is False when Output or its field list is missing.
           Return Not FindOutputField(fieldID) Is Nothing
       End Function

       ''' <summary>
       ''' Finds the output field definition that matches the fieldID.
       ''' </summary>
       ''' <param name="fieldID"></param>
	''' <returns></returns>
	''' <remarks>Used to determine if a DataListColumn element has an associated Column element.</remarks>
       Public Function FindOutputField(ByVal fieldID As String) As SearchListOutputFieldType
           ' Both Output and its field list may be absent. The method then returns Nothing instead
           ' of failing.
           If Not Output Is Nothing AndAlso Not Output.OutputFields Is Nothing Then
               For Each i As SearchListOutputFieldType In Output.OutputFields
                   ' Uses a case-insensitive ordinal comparison and returns the first field that
                   ' matches.
                   If String.Equals(i.FieldID, fieldID, StringComparison.OrdinalIgnoreCase) Then
                       Return i
                   End If
               Next
           End If
           Return Nothing
       End Function

       Public Function FilterFieldExists(ByVal fieldID As String) As Boolean
           ' Existence is defined as FindFilterField returning a field, with the same
           ' case-insensitive matching.
           Return Not FindFilterField(fieldID) Is Nothing
       End Function

       Public Function FindFilterField(ByVal fieldID As String) As FormField
           ' Returns Nothing when there is no form metadata. Validate depends on this to report
           ' fields listed in optional or persistent lists as missing.
           If Not FormMetaData Is Nothing Then
               For Each i As FormField In Me.FormMetaData.FormFields
                   ' Uses a case-insensitive ordinal comparison and returns the first matching
                   ' form field.
                   If String.Equals(i.FieldID, fieldID, StringComparison.OrdinalIgnoreCase) Then
                       Return i
                   End If
               Next
           End If
           Return Nothing
       End Function

       ''' <summary>
       ''' Returns true if a custom UI name has been provided.
       ''' </summary>
       ''' <value></value>
       ''' <returns></returns>
       ''' <remarks></remarks>
       <XmlIgnore()> _
       Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
           Get
               ' Len treats Nothing as 0, so both Nothing and "" mean no override.
               Return Len(Me.NameUIOverride) > 0
           End Get
       End Property

       ''' <summary>
       ''' Returns the value of NameUIOverride if provided; otherwise this returns the Name.
       ''' </summary>
       ''' <value></value>
       ''' <returns></returns>
       ''' <remarks></remarks>
       <XmlIgnore()> _
       Public Overrides ReadOnly Property UIName() As String
           Get
               ' Uses the same test as HasNameUIOverride, so the two properties always agree on
               ' whether the override applies.
               If Len(Me.NameUIOverride) > 0 Then
                   Return Me.NameUIOverride
               Else
                   ' Falls back to the catalog name held by the base class.
                   Return MyBase.Name
               End If
           End Get
       End Property
   End Class

   ''' <summary>
   ''' Defines the configurable filter and output fields that can be added/removed.
   ''' </summary>
   <System.SerializableAttribute(),
       DebuggerStepThroughAttribute(),
       GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
       XmlTypeAttribute(Namespace:="bb_dorvetec_searchlist"),
       DesignerCategoryAttribute("code")>
   Public NotInheritable Class SearchListConfigurableOptions
       ''' <summary>
       ''' Written as a wrapper element with FilterFieldID children. SearchListSpec.Validate
       ''' requires each one to match a form field.
       ''' </summary>
       <XmlArrayItem("FilterFieldID", IsNullable:=False)>
       Public FilterFields() As String
       ''' <summary>
       ''' Written as a wrapper element with OutputFieldID children. SearchListSpec.Validate
       ''' requires each one to match an output field.
       ''' </summary>
       <XmlArrayItem("OutputFieldID", IsNullable:=False)>
       Public OutputFields() As String


       ''' <summary>
       ''' Whether the output field is considered optional (configurable).
       ''' </summary>
       ''' <param name="fieldID"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function OutputFieldIsOptional(ByVal fieldID As String) As Boolean
           ' A missing list means no output field is optional. Otherwise any case-insensitive
           ' match returns True.
           If Not Me.OutputFields Is Nothing Then
               For Each i As String In Me.OutputFields
                   If String.Equals(i, fieldID, StringComparison.OrdinalIgnoreCase) Then Return True
               Next
           End If
           Return False
       End Function

       Public Function FilterFieldIsOptional(ByVal fieldID As String) As Boolean
           ' Same lookup as OutputFieldIsOptional, run over the filter field IDs.
           If Not Me.FilterFields Is Nothing Then
               For Each i As String In Me.FilterFields
                   If String.Equals(i, fieldID, StringComparison.OrdinalIgnoreCase) Then Return True
               Next
           End If
           Return False
       End Function
   End Class
