' Models a database table definition that can be read from and written to XML. An abstract field
' base has many concrete field subclasses, told apart by chains of TypeOf tests. FieldBaseType
' maps each concrete field class to its name, a display label and a database-level
' TableSpecFieldType, and AllowsNull and CanBeIndexed take their answers from that mapping.
' TableSpec.CreateFromXML deserialises a spec; when asked to validate, it checks the XML against a
' shared schema set, then runs Validate for the translation-field rules, then enforces the USR_
' naming rule. MergeWithExtension builds a new spec by reparsing the base spec and appending an
' extension's items after the base's own.
Imports System
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

''' <remarks/>
<System.SerializableAttribute(), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(XMLFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BooleanFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ComputedColumnFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DateFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DecimalFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ForeignKeyFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FuzzyDateFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GuidFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HierarchyFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HourMinuteFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MonthDayFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MemoFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MoneyFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(NumberFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SequenceFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TableSpecYearField)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EnumFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EncryptedFieldType)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EmailAddressFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebAddressFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ImageFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TableSpecBinaryField)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RowVersionFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DateWithTimeOffsetFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TextFieldType)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableFieldType)), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public MustInherit Class FieldBaseType

    <XmlAttribute> _
    Public Description As String

    ''' <summary>
    ''' Reads the Name member of the concrete subclass, since the base class declares no Name of its
    ''' own. The first TypeOf test that matches wins, so the order matters only if one listed type
    ''' derives from another. An unlisted subclass gets String.Empty, which Validate's
    ''' translation-field lookup can then never match, because that lookup only runs for a non-empty
    ''' TranslationField.
    ''' </summary>
    Public Function GetName() As String
        '     Maintenance:  When adding a new field type, add it here too
        If TypeOf Me Is BooleanFieldType Then Return DirectCast(Me, BooleanFieldType).Name
        If TypeOf Me Is CodeTableFieldType Then Return DirectCast(Me, CodeTableFieldType).Name
        If TypeOf Me Is ComputedColumnFieldType Then Return DirectCast(Me, ComputedColumnFieldType).Name
        If TypeOf Me Is DateFieldType Then Return DirectCast(Me, DateFieldType).Name
        If TypeOf Me Is DecimalFieldType Then Return DirectCast(Me, DecimalFieldType).Name
        If TypeOf Me Is ForeignKeyFieldType Then Return DirectCast(Me, ForeignKeyFieldType).Name
        If TypeOf Me Is FuzzyDateFieldType Then Return DirectCast(Me, FuzzyDateFieldType).Name
        If TypeOf Me Is HourMinuteFieldType Then Return DirectCast(Me, HourMinuteFieldType).Name
        If TypeOf Me Is MonthDayFieldType Then Return DirectCast(Me, MonthDayFieldType).Name
        If TypeOf Me Is MemoFieldType Then Return DirectCast(Me, MemoFieldType).Name
        If TypeOf Me Is MoneyFieldType Then Return DirectCast(Me, MoneyFieldType).Name
        If TypeOf Me Is NumberFieldType Then Return DirectCast(Me, NumberFieldType).Name
        If TypeOf Me Is SequenceFieldType Then Return DirectCast(Me, SequenceFieldType).Name
        If TypeOf Me Is EnumFieldType Then Return DirectCast(Me, EnumFieldType).Name
        If TypeOf Me Is TextFieldType Then Return DirectCast(Me, TextFieldType).Name
        If TypeOf Me Is XMLFieldType Then Return DirectCast(Me, XMLFieldType).Name
        If TypeOf Me Is EmailAddressFieldType Then Return DirectCast(Me, EmailAddressFieldType).Name
        If TypeOf Me Is WebAddressFieldType Then Return DirectCast(Me, WebAddressFieldType).Name
        If TypeOf Me Is ImageFieldType Then Return DirectCast(Me, ImageFieldType).Name
        If TypeOf Me Is TableSpecBinaryField Then Return DirectCast(Me, TableSpecBinaryField).Name
        If TypeOf Me Is TableSpecYearField Then Return DirectCast(Me, TableSpecYearField).Name
        If TypeOf Me Is EncryptedFieldType Then Return DirectCast(Me, EncryptedFieldType).Name
        If TypeOf Me Is GuidFieldType Then Return DirectCast(Me, GuidFieldType).Name
        If TypeOf Me Is HierarchyFieldType Then Return DirectCast(Me, HierarchyFieldType).Name
        If TypeOf Me Is RowVersionFieldType Then Return DirectCast(Me, RowVersionFieldType).Name
        If TypeOf Me Is DateWithTimeOffsetFieldType Then Return DirectCast(Me, DateWithTimeOffsetFieldType).Name
        If TypeOf Me Is TimeFieldType Then Return DirectCast(Me, TimeFieldType).Name

        Return String.Empty
    End Function

    ''' <summary>
    ''' Display label for the kind of field. ImageFieldType and TableSpecBinaryField have no case
    ''' here, so they fall through to TypeName like any unlisted subclass, and the label becomes the
    ''' runtime class name, e.g. "ImageFieldType".
    ''' </summary>
    Public ReadOnly Property FriendlyName() As String
        Get
            If TypeOf Me Is BooleanFieldType Then Return "Boolean"
            If TypeOf Me Is CodeTableFieldType Then Return "Code Table"
            If TypeOf Me Is ComputedColumnFieldType Then Return "Computed Column"
            If TypeOf Me Is DateFieldType Then Return "Date"
            If TypeOf Me Is DecimalFieldType Then Return "Decimal"
            If TypeOf Me Is ForeignKeyFieldType Then Return "Foreign Key"
            If TypeOf Me Is FuzzyDateFieldType Then Return "Fuzzy Date"
            If TypeOf Me Is HourMinuteFieldType Then Return "Hour/Minute"
            If TypeOf Me Is MonthDayFieldType Then Return "Month/Day"
            If TypeOf Me Is MemoFieldType Then Return "Memo"
            If TypeOf Me Is MoneyFieldType Then Return "Money"
            If TypeOf Me Is NumberFieldType Then Return "Number"
            If TypeOf Me Is SequenceFieldType Then Return "Sequence"
            If TypeOf Me Is EnumFieldType Then Return "Enum"
            If TypeOf Me Is TextFieldType Then Return "Text"
            If TypeOf Me Is XMLFieldType Then Return "XML"
            If TypeOf Me Is EmailAddressFieldType Then Return "Email Address"
            If TypeOf Me Is WebAddressFieldType Then Return "Web Address"
            If TypeOf Me Is TableSpecYearField Then Return "Year"
            If TypeOf Me Is EncryptedFieldType Then Return "Encrypted"
            If TypeOf Me Is GuidFieldType Then Return "Guid"
            If TypeOf Me Is HierarchyFieldType Then Return "Hierarchy"
            If TypeOf Me Is RowVersionFieldType Then Return "Row Version"
            If TypeOf Me Is DateWithTimeOffsetFieldType Then Return "Date with Time Zone"
            If TypeOf Me Is TimeFieldType Then Return "Time"

            Return TypeName(Me)
        End Get
    End Property


    ''' <summary>
    ''' Works from DBFieldType, which returns each enum value only after the matching TypeOf test
    ''' passed, so every DirectCast below gets the type it expects. Nullability is the subclass's
    ''' Required flag inverted: Required True gives False.
    ''' </summary>
    Public ReadOnly Property AllowsNull() As Boolean
        Get
            Select Case DBFieldType
                Case TableSpecFieldType.CodeTableField
                    Return Not DirectCast(Me, CodeTableFieldType).Required
                Case TableSpecFieldType.DateField
                    Return Not DirectCast(Me, DateFieldType).Required
                Case TableSpecFieldType.FuzzyDateField
                    Return Not DirectCast(Me, FuzzyDateFieldType).Required
                Case TableSpecFieldType.HourMinuteField
                    Return Not DirectCast(Me, HourMinuteFieldType).Required
                Case TableSpecFieldType.MonthDayField
                    Return Not DirectCast(Me, MonthDayFieldType).Required
                Case TableSpecFieldType.XMLField
                    Return Not DirectCast(Me, XMLFieldType).Required
                Case TableSpecFieldType.EmailAddressField
                    Return Not DirectCast(Me, EmailAddressFieldType).Required
                Case TableSpecFieldType.WebAddressField
                    Return Not DirectCast(Me, WebAddressFieldType).Required
                Case TableSpecFieldType.ImageField
                    Return Not DirectCast(Me, ImageFieldType).Required
                Case TableSpecFieldType.BinaryField
                    Return Not DirectCast(Me, TableSpecBinaryField).Required
                Case TableSpecFieldType.YearField
                    Return Not DirectCast(Me, TableSpecYearField).Required
                Case TableSpecFieldType.EncryptedField '' Encyrpted fields are stored as byte arrays and you cannot set a byte array to null
                    ' Encrypted fields report nullable whatever their Required setting, because
                    ' this case never reads the subclass flag.
                    Return True
                Case TableSpecFieldType.GuidField
                    Return Not DirectCast(Me, GuidFieldType).Required
                Case TableSpecFieldType.DateWithTimeOffsetField
                    Return Not DirectCast(Me, DateWithTimeOffsetFieldType).Required
                Case TableSpecFieldType.TimeField
                    Return Not DirectCast(Me, TimeFieldType).Required

            End Select
            ' Reached for every kind without a case above, such as Boolean, Text, Number, Money,
            ' ForeignKey and Memo, and for the BooleanField value that DBFieldType gives
            ' unrecognised subclasses.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Decided per database kind. The kinds listed in the first case are indexable unconditionally.
    ''' Kinds with no case here (Boolean, HourMinute, MonthDay, Memo, Enum, XML, WebAddress, Image,
    ''' Binary, Year, Encrypted, RowVersion) fall to the final False.
    ''' </summary>
    Public ReadOnly Property CanBeIndexed() As Boolean
        Get
            Select Case DBFieldType
                Case TableSpecFieldType.CodeTableField, TableSpecFieldType.DateField, TableSpecFieldType.DecimalField, _
                        TableSpecFieldType.ForeignKeyField, TableSpecFieldType.FuzzyDateField, TableSpecFieldType.MoneyField, _
                        TableSpecFieldType.SequenceField, TableSpecFieldType.TextField, TableSpecFieldType.EmailAddressField, TableSpecFieldType.GuidField, _
                        TableSpecFieldType.HierarchyField, TableSpecFieldType.DateWithTimeOffsetField, TableSpecFieldType.TimeField
                    Return True
                Case TableSpecFieldType.NumberField
                    ' A number field counts as indexable only when its Identity member is Nothing;
                    ' any Identity value makes it False.
                    Return DirectCast(Me, NumberFieldType).Identity Is Nothing
                Case TableSpecFieldType.ComputedColumnField
                    ' Computed columns count as indexable only when they are marked Persisted.
                    Return DirectCast(Me, ComputedColumnFieldType).Persisted
            End Select
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the field type that is used at the database level.
    ''' Several different nucleus-level fields can have the same underlying database type.
    ''' </summary>
    Public ReadOnly Property DBFieldType() As TableSpecFieldType
        Get
            ' Each concrete subclass maps to the enum value of the same kind, tested in a fixed
            ' order where the first TypeOf match returns. When adding a field type, add a line
            ' here as well as in GetName, FriendlyName and the XmlInclude and XmlArrayItem
            ' attribute lists.
            If TypeOf Me Is BooleanFieldType Then Return TableSpecFieldType.BooleanField
            If TypeOf Me Is CodeTableFieldType Then Return TableSpecFieldType.CodeTableField
            If TypeOf Me Is ComputedColumnFieldType Then Return TableSpecFieldType.ComputedColumnField
            If TypeOf Me Is DateFieldType Then Return TableSpecFieldType.DateField
            If TypeOf Me Is DecimalFieldType Then Return TableSpecFieldType.DecimalField
            If TypeOf Me Is ForeignKeyFieldType Then Return TableSpecFieldType.ForeignKeyField
            If TypeOf Me Is FuzzyDateFieldType Then Return TableSpecFieldType.FuzzyDateField
            If TypeOf Me Is HourMinuteFieldType Then Return TableSpecFieldType.HourMinuteField
            If TypeOf Me Is MonthDayFieldType Then Return TableSpecFieldType.MonthDayField
            If TypeOf Me Is MemoFieldType Then Return TableSpecFieldType.MemoField
            If TypeOf Me Is MoneyFieldType Then Return TableSpecFieldType.MoneyField
            If TypeOf Me Is NumberFieldType Then Return TableSpecFieldType.NumberField
            If TypeOf Me Is SequenceFieldType Then Return TableSpecFieldType.SequenceField
            If TypeOf Me Is EnumFieldType Then Return TableSpecFieldType.EnumField
            If TypeOf Me Is TextFieldType Then Return TableSpecFieldType.TextField
            If TypeOf Me Is XMLFieldType Then Return TableSpecFieldType.XMLField
            If TypeOf Me Is EmailAddressFieldType Then Return TableSpecFieldType.EmailAddressField
            If TypeOf Me Is WebAddressFieldType Then Return TableSpecFieldType.WebAddressField
            If TypeOf Me Is ImageFieldType Then Return TableSpecFieldType.ImageField
            If TypeOf Me Is TableSpecBinaryField Then Return TableSpecFieldType.BinaryField
            If TypeOf Me Is TableSpecYearField Then Return TableSpecFieldType.YearField
            If TypeOf Me Is EncryptedFieldType Then Return TableSpecFieldType.EncryptedField
            If TypeOf Me Is GuidFieldType Then Return TableSpecFieldType.GuidField
            If TypeOf Me Is HierarchyFieldType Then Return TableSpecFieldType.HierarchyField
            If TypeOf Me Is RowVersionFieldType Then Return TableSpecFieldType.RowVersionField
            If TypeOf Me Is DateWithTimeOffsetFieldType Then Return TableSpecFieldType.DateWithTimeOffsetField
            If TypeOf Me Is TimeFieldType Then Return TableSpecFieldType.TimeField

            ' An unrecognised subclass falls back to BooleanField, so AllowsNull and CanBeIndexed
            ' treat it as a non-nullable, non-indexable Boolean instead of failing a cast.
            Return TableSpecFieldType.BooleanField
        End Get
    End Property

End Class


'-----------------------------------------------------------------------------
<System.SerializableAttribute(), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_table", IsNullable:=False), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Partial Public NotInheritable Class TableSpec
    Inherits CatalogBase

#Region " Shared Variables "
    ''' <summary>
    ''' Built once per application domain, when TableSpec is first used, from the three schema files
    ''' via Common.CreateSchemaSet. Every validating CreateFromXML call shares this one set.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet("TableSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
#End Region

#Region " Properties "
    ''' <summary>
    ''' Checked only by a validating CreateFromXML call: built-in tables must not start with "USR_",
    ''' and all other tables must.
    ''' </summary>
    <XmlAttribute> _
    Public Tablename As String

    ''' <summary>
    ''' Optional. When it is non-empty, Validate requires it to name a non-encrypted declared field,
    ''' a system column, or an enum field's name minus its last four characters, compared without
    ''' regard to case.
    ''' </summary>
    <XmlAttribute> _
    Public TranslationField As String

    ''' <summary>
    ''' With DefaultValue, XmlSerializer leaves the attribute out when the value equals the default,
    ''' and the initializer supplies that value when the attribute is absent. The attribute and the
    ''' initializer must therefore agree, here and on each defaulted member below.
    ''' </summary>
    <XmlAttribute, DefaultValue(False)> _
    Public CustomIdentifier As Boolean = False

    ''' <summary>The prefix for the base-10 digits that provide a prefix for the sequential key
    ''' that serves as the LookupID for each row of this table.
    ''' Ignored if  the table uses a custom identifier.
    ''' </summary>
    <XmlAttribute, DefaultValue("8")> _
    Public LookupIDPrefix As String = "8"

    ''' <summary>
    ''' Selects which side of the USR_ prefix rule a validating CreateFromXML enforces.
    ''' </summary>
    <XmlAttribute, DefaultValue(False)> _
    Public IsBuiltIn As Boolean = False

    <XmlAttribute, DefaultValue(False)> _
    Public IsCustomizable As Boolean = False

    <XmlAttribute> _
    Public PrimaryKeyAsForeignKeyTablename As String

    ''' <summary>
    ''' Passed to TSCommon.Validate. It also decides whether the audit columns (DATEADDED,
    ''' CHANGEDBYID, TS and the rest) are accepted as a translation field.
    ''' </summary>
    <XmlAttribute, DefaultValue(True)> _
    Public EnableAuditTrail As Boolean = True

    <DefaultValue(TableSpecFileGroup.DEFGROUP), XmlAttribute()> _
    Public FileGroup As TableSpecFileGroup = TableSpecFileGroup.DEFGROUP

    <XmlAttribute, DefaultValue(True)> _
    Public WarnOnMissingIndexes As Boolean = True

    <XmlAttribute, DefaultValue(False)> _
    Public UseNewSequentialId As Boolean = False

    <XmlAttribute, DefaultValue(False)> _
    Public DeferForeignKeyCreation As Boolean = False

    ''' <remarks/>
    <XmlArrayItemAttribute("TextField", GetType(TextFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("WebAddressField", GetType(WebAddressFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("TimeField", GetType(TimeFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("HierarchyField", GetType(HierarchyFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("BooleanField", GetType(BooleanFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("YearField", GetType(TableSpecYearField), IsNullable:=False), _
     XmlArrayItemAttribute("XMLField", GetType(XMLFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("SequenceField", GetType(SequenceFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("RowVersionField", GetType(RowVersionFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("NumberField", GetType(NumberFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("MonthDayField", GetType(MonthDayFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("MoneyField", GetType(MoneyFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("MemoField", GetType(MemoFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("ImageField", GetType(ImageFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("HourMinuteField", GetType(HourMinuteFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("BinaryField", GetType(TableSpecBinaryField), IsNullable:=False), _
     XmlArrayItemAttribute("GuidField", GetType(GuidFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("FuzzyDateField", GetType(FuzzyDateFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("ForeignKeyField", GetType(ForeignKeyFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("EnumField", GetType(EnumFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("EncryptedField", GetType(EncryptedFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("EmailAddressField", GetType(EmailAddressFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("DecimalField", GetType(DecimalFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("DateWithTimeOffsetField", GetType(DateWithTimeOffsetFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("DateField", GetType(DateFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("ComputedColumnField", GetType(ComputedColumnFieldType), IsNullable:=False), _
     XmlArrayItemAttribute("CodeTableField", GetType(CodeTableFieldType), IsNullable:=False)> _
    Public Fields() As FieldBaseType

    ''' <remarks/>
    <XmlArrayItemAttribute("CheckConstraint", IsNullable:=False)> _
    Public CheckConstraints() As CheckConstraintType

    ''' <remarks/>
    <XmlArrayItemAttribute("Index", IsNullable:=False)> _
    Public Indexes() As IndexType

    ''' <remarks/>
    <XmlArrayItemAttribute(IsNullable:=False)> _
    Public Triggers() As Trigger
#End Region

#Region " Methods "

    ''' <summary>
    ''' With bValidate False the XML is only deserialised: no schema check, no Validate and no
    ''' prefix rule run, which is how MergeWithExtension reparses specs. With True the checks run in
    ''' order (schema, then Validate, then the prefix test), and the first one that fails throws.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As TableSpec

        If bValidate = False Then
            Return Common.CreateFromXML(Of TableSpec)(xml)
        End If

        ' Passes the shared schema set along with the XML, so schema problems surface here before
        ' Validate sees the object.
        Dim oTS As TableSpec = Common.CreateFromXML(Of TableSpec)(xml, _schemaSet)

        Validate(oTS)

        If oTS.IsBuiltIn Then
            ' String.StartsWith is case-sensitive here. For example, with IsBuiltIn False,
            ' "USR_Notes" passes while "Notes" or "usr_Notes" throws below; a built-in table named
            ' "usr_Notes" is accepted.
            If oTS.Tablename.StartsWith("USR_") Then
                Throw New Exception("The table name of built-in tables cannot begin with 'USR_'")
            End If
        ElseIf Not oTS.Tablename.StartsWith("USR_") Then
            Throw New Exception("User-defined tables must begin with 'USR_'")
        End If

        Return oTS
    End Function

    ''' <summary>
    ''' Structural checks go to TSCommon.Validate first. TranslationField is then resolved through
    ''' three lookups, each tried only if the earlier ones found nothing, and an exception is thrown
    ''' if all three fail.
    ''' </summary>
    Public Shared Sub Validate(ByVal spec As TableSpec)
        Dim bTranslationFieldExists As Boolean = False
        TSCommon.Validate(spec.Fields, spec.Indexes, spec.Triggers, spec.Name, spec.EnableAuditTrail)
        ' Len counts Nothing as zero, so an absent or empty TranslationField skips every
        ' translation check.
        If Len(spec.TranslationField) > 0 Then
            'we need to go thru the list of field and make sure that we have the translationField name there!
            For Each oField As FieldBaseType In spec.Fields
                ' Both sides are upper-cased, so "name" matches a field called "Name". Only the
                ' first match is used; if that field is encrypted the method throws at once
                ' instead of trying the other lookups.
                If oField.GetName().ToUpper() = spec.TranslationField.ToUpper() Then
                    If TypeOf oField Is EncryptedFieldType Then
                        Throw New Exception(String.Format("The translation field specified, ""{0},"" is an encrypted field.  Encrypted fields cannot be specified as translation fields.", spec.TranslationField))
                    End If

                    bTranslationFieldExists = True
                    Exit For
                End If
            Next
            If Not bTranslationFieldExists Then
                Dim spec_TranslationField_Upper As String
                spec_TranslationField_Upper = spec.TranslationField.ToUpper()
                'arg, we didn't get a hit yet...check for a few system columns as well if audit trail is enabled
                Select Case spec_TranslationField_Upper
                    ' The identifier columns are accepted whatever the audit setting.
                    Case "ID", "CUSTOMIDENTIFIER", "LOOKUPID"
                        bTranslationFieldExists = True
                    Case "DATEADDED", "DATECHANGED", "ADDEDBYID", "CHANGEDBYID", "TS", "TSLONG"
                        ' Audit columns count only when EnableAuditTrail is True. With it False, a
                        ' TranslationField such as "DateAdded" leaves the flag False, and the enum
                        ' lookup runs next.
                        bTranslationFieldExists = spec.EnableAuditTrail
                End Select
            End If

            If Not bTranslationFieldExists Then
                For Each oField As FieldBaseType In spec.Fields
                    If TypeOf oField Is EnumFieldType Then
                        ' Compares against the enum field's name with its last four characters
                        ' removed. A field named "StatusCode" (10 characters) gives Left(name, 6)
                        ' = "Status", so the TranslationField "STATUS" matches it.
                        bTranslationFieldExists = spec.TranslationField.ToUpper() = Left(oField.GetName(), Len(oField.GetName()) - 4).ToUpper()
                        If bTranslationFieldExists Then
                            Exit For
                        End If
                    End If
                Next
            End If

            If Not bTranslationFieldExists Then
                Throw New Exception("The TranslationField '" & spec.TranslationField & "' must be present among the fields defined for the table.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Given a table spec and a table spec extension, returns a merged table spec
    ''' </summary>
    ''' <param name="oTableSpec">Table spec</param>
    ''' <param name="oTableSpecExtension">Table spec extension</param>
    ''' <returns>TableSpec</returns>
    Public Shared Function MergeWithExtension(oTableSpec As TableSpec, oTableSpecExtension As TableSpecExtension) As TableSpec
        ' Reparses the base spec's XML without validation, so the merged spec is a TableSpec
        ' object separate from oTableSpec. The arrays assembled below take their items from
        ' oTableSpec itself and from the extension, so those item objects are shared with both
        ' inputs.
        Dim oMergedSpec As TableSpec = TableSpec.CreateFromXML(oTableSpec.ToXml, False)
        ' A Nothing extension returns the reparsed base unchanged.
        If oTableSpecExtension IsNot Nothing Then
            ' Each collection is merged only when the extension has items for it. Base items keep
            ' their order and the extension's follow, with no de-duplication: a field declared in
            ' both appears twice.
            If oTableSpecExtension.Fields IsNot Nothing AndAlso oTableSpecExtension.Fields.Length > 0 Then
                Dim lstFields As New List(Of FieldBaseType)
                ' A missing or empty base array counts as empty, so the merged array then holds
                ' only the extension's items.
                If oTableSpec.Fields IsNot Nothing AndAlso oTableSpec.Fields.Length > 0 Then
                    lstFields.AddRange(oTableSpec.Fields)
                End If
                For Each oField As FieldBaseType In oTableSpecExtension.Fields
                    lstFields.Add(oField)
                Next
                oMergedSpec.Fields = lstFields.ToArray
                lstFields = Nothing
            End If
            ' Indexes use the same append pattern: base entries first, then extension entries.
            If oTableSpecExtension.Indexes IsNot Nothing AndAlso oTableSpecExtension.Indexes.Length > 0 Then
                Dim lstIndexes As New List(Of IndexType)
                If oTableSpec.Indexes IsNot Nothing AndAlso oTableSpec.Indexes.Length > 0 Then
                    lstIndexes.AddRange(oTableSpec.Indexes)
                End If
                For Each oIndex As IndexType In oTableSpecExtension.Indexes
                    lstIndexes.Add(oIndex)
                Next
                oMergedSpec.Indexes = lstIndexes.ToArray
                lstIndexes = Nothing
            End If
            ' Check constraints are appended in the same way; if the extension has none, the
            ' reparsed base array is kept.
            If oTableSpecExtension.CheckConstraints IsNot Nothing AndAlso oTableSpecExtension.CheckConstraints.Length > 0 Then
                Dim lstCheckConstraints As New List(Of CheckConstraintType)
                If oTableSpec.CheckConstraints IsNot Nothing AndAlso oTableSpec.CheckConstraints.Length > 0 Then
                    lstCheckConstraints.AddRange(oTableSpec.CheckConstraints)
                End If
                For Each oCheckConstraint As CheckConstraintType In oTableSpecExtension.CheckConstraints
                    lstCheckConstraints.Add(oCheckConstraint)
                Next
                oMergedSpec.CheckConstraints = lstCheckConstraints.ToArray
                lstCheckConstraints = Nothing
            End If
            ' Triggers follow the same rule; if the extension has none, the reparsed base array is
            ' kept.
            If oTableSpecExtension.Triggers IsNot Nothing AndAlso oTableSpecExtension.Triggers.Length > 0 Then
                Dim lstTriggers As New List(Of Trigger)
                If oTableSpec.Triggers IsNot Nothing AndAlso oTableSpec.Triggers.Length > 0 Then
                    lstTriggers.AddRange(oTableSpec.Triggers)
                End If
                For Each oTrigger As Trigger In oTableSpecExtension.Triggers
                    lstTriggers.Add(oTrigger)
                Next
                oMergedSpec.Triggers = lstTriggers.ToArray
                lstTriggers = Nothing
            End If
        End If
        ' The returned spec has not been run through the schema or Validate, so merged duplicates
        ' or conflicts are not detected here.
        Return oMergedSpec
    End Function

#End Region

End Class
