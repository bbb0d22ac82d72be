' Reads a user-defined table extension from XML in the bb_dorvetec_table namespace and checks it
' before use. Its fields, indexes, triggers and check constraints are serialized as arrays, and
' each field's element name selects its concrete field type. CreateFromXML either deserializes
' with no checks, or deserializes against the shared schema set and then runs Validate. Validate
' first passes the members to TSCommon.Validate. It then requires the "USR_" prefix on the table
' name and on every field, check constraint and trigger name, throwing on the first name that
' lacks it.
#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml

#End Region

''' <summary>
''' This class allows users to define and extend user-defined tables.
''' </summary>
<System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategory("code"), _
    System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_table"), _
    System.Xml.Serialization.XmlRoot(Namespace:="bb_dorvetec_table", IsNullable:=False), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class TableSpecExtension
    Inherits CatalogBase

#Region " Private Members "
    ''' <summary>
    ''' Built once for the type from the three named schema files and reused by every validating
    ''' CreateFromXML call, so the files are not reloaded for each spec.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = _
        Common.CreateSchemaSet("TableSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
#End Region

#Region " Public Members "

    ''' <summary>
    ''' The table fields.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItem("TextField", GetType(TextFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("EmailAddressField", GetType(EmailAddressFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("DecimalField", GetType(DecimalFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("HierarchyField", GetType(HierarchyFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("YearField", GetType(TableSpecYearField), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("BinaryField", GetType(TableSpecBinaryField), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("WebAddressField", GetType(WebAddressFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("TimeField", GetType(TimeFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("SequenceField", GetType(SequenceFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("RowVersionField", GetType(RowVersionFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("NumberField", GetType(NumberFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("MonthDayField", GetType(MonthDayFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("MoneyField", GetType(MoneyFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("MemoField", GetType(MemoFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("ImageField", GetType(ImageFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("HourMinuteField", GetType(HourMinuteFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("XMLField", GetType(XMLFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("BooleanField", GetType(BooleanFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("FuzzyDateField", GetType(FuzzyDateFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("ForeignKeyField", GetType(ForeignKeyFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("EnumField", GetType(EnumFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("EncryptedField", GetType(EncryptedFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("GuidField", GetType(GuidFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("DateWithTimeOffsetField", GetType(DateWithTimeOffsetFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("DateField", GetType(DateFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("ComputedColumnField", GetType(ComputedColumnFieldType), IsNullable:=False), _
    System.Xml.Serialization.XmlArrayItem("CodeTableField", GetType(CodeTableFieldType), IsNullable:=False)> _
    Public Fields() As FieldBaseType

    ''' <summary>
    ''' The table indexes.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItem("Index", IsNullable:=False)> _
    Public Indexes() As IndexType

    ''' <summary>
    ''' The table triggers; This member offers much flexibility but is hard to use. Use at your own risk.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItem(IsNullable:=False)> _
    Public Triggers() As Trigger

    ''' <summary>
    ''' The table check constraints.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItem("CheckConstraint", IsNullable:=False)> _
    Public CheckConstraints() As CheckConstraintType

    ''' <summary>
    ''' The name of the table.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Tablename As String

#End Region

#Region " Public Methods "
    ''' <summary>
    ''' With bValidate False the result can hold any structure and any names the serializer accepts,
    ''' because neither the schema nor Validate is applied on that path.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As TableSpecExtension
        If Not bValidate Then
            Return Common.CreateFromXML(Of TableSpecExtension)(xml)
        End If

        ' Schema checks are applied through the overload that takes the shared schema set, and the
        ' naming rules in Validate run only after an object has been built from the XML.
        Dim tspec As TableSpecExtension = Common.CreateFromXML(Of TableSpecExtension)(xml, _schemaSet)
        Validate(tspec)
        Return tspec
    End Function

    ''' <summary>
    ''' Validates a table spec.
    ''' </summary>
    Public Shared Sub Validate(ByVal oTableSpecExtension As TableSpecExtension)
        ' Shared checks run before the prefix rules, so a spec that fails both reports the
        ' TSCommon error first.
        TSCommon.Validate(oTableSpecExtension.Fields, oTableSpecExtension.Indexes, oTableSpecExtension.Triggers, oTableSpecExtension.Name)

        'Enforce name pattern for objects that end users can extend: only "USR_" prefix is allowed to avoid collisions with future db changes
        If Not oTableSpecExtension.Tablename.StartsWith("USR_") Then
            Throw New System.Exception("The TableSpecExtension facility is only available to user-defined tables and cannot be used with system-defined tables.")
        End If

        ' A missing array is skipped rather than treated as an error, and an empty array passes;
        ' check constraints and triggers below follow the same rule.
        If oTableSpecExtension.Fields IsNot Nothing Then
            For Each oField As FieldBaseType In oTableSpecExtension.Fields
                ' A field named "Notes" fails here, and the message suggests "USR_Notes". The test
                ' is case-sensitive, so "usr_Notes" also fails.
                If Not oField.GetName.StartsWith("USR_") Then
                    Throw New Exception("Invalid field name - '" & oField.GetName & "' should be named 'USR_" & oField.GetName & "' to avoid name collisions with future Eltelix updates.")
                End If
            Next
        End If
        ' Check constraints get the prefix test only here, since they are not among the members
        ' handed to TSCommon.Validate above.
        If oTableSpecExtension.CheckConstraints IsNot Nothing Then
            For Each oCheckConstraint As CheckConstraintType In oTableSpecExtension.CheckConstraints
                If Not oCheckConstraint.Name.StartsWith("USR_") Then
                    Throw New Exception("Invalid check constraint name - '" & oCheckConstraint.Name & "' should be named 'USR_" & oCheckConstraint.Name & "' to avoid name collisions with future Eltelix updates.")
                End If
            Next
        End If
        ' Triggers are also passed to TSCommon.Validate, but a trigger that passes those checks
        ' can still be rejected here if its name lacks the prefix.
        If oTableSpecExtension.Triggers IsNot Nothing Then
            For Each oTrigger As Trigger In oTableSpecExtension.Triggers
                If Not oTrigger.Name.StartsWith("USR_") Then
                    Throw New Exception("Invalid trigger name - '" & oTrigger.Name & "' should be named 'USR_" & oTrigger.Name & "' to avoid name collisions with future Eltelix updates.")
                End If
            Next
        End If
    End Sub

#End Region
End Class
