' Defines the XML-serialized specification of an edit data form and checks it when loaded with
' validation. When validateSpec is True, CreateFromXML passes a shared schema set, built once from
' four schema files, to the deserializer. It then runs Validate for the rules the schema cannot
' express: for stored-procedure forms, the load and save procedure names must appear in their
' CREATE SQL and every expected constraint or custom exception must name a field; HasID and
' RecordType must agree; and BPSecurityRecordIDIsParameterSetID needs HasID. ImplementationType
' classifies Item as CLR or SP. HasCLRImplementation and UIName build on it and on NameUIOverride.
Imports System.Xml.Serialization
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_editdataformtemplate"), _
 Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_editdataformtemplate", IsNullable:=False), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Partial Public NotInheritable Class EditDataFormTemplateSpec
	Inherits CatalogBase

    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' Holds either a CLRCatalogImplementation (element CLRDataForm) or an SPEditDataForm (element
    ''' SPDataForm). ImplementationType tells them apart by type test, and Validate casts Item to
    ''' SPEditDataForm whenever it is not CLR.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRDataForm", GetType(CLRCatalogImplementation)), _
     System.Xml.Serialization.XmlElementAttribute("SPDataForm", GetType(SPEditDataForm))> _
    Public Item As Object

    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    Public DuplicateRecordCheck As EditFormDuplicateRecordCheckType

    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_pagedefinition")> _
    Public AlterExistingPages As AlterExistingPagesDescriptor

    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public DataFormExtension As DataFormExtension

    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public DataFormPostAction As ComponentIdentifier

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormInstanceID As System.Guid

    ''' <summary>
    ''' With DefaultValue(True), the serializer omits the attribute when it is True and leaves the
    ''' field untouched when the attribute is absent. The constructor in the partial class therefore
    ''' sets it to True, and the other DefaultValue fields to their matching defaults.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(True), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HasID As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    <System.ComponentModel.DefaultValueAttribute(True), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SecurityUIDisplayFeature As Boolean

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HelpKey As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public BPSecurityRecordIDIsParameterSetID As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public OwnerIDMapperID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public FormHeader As String

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FormHeaderResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public NoSecurityRequired As Boolean

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NameUIOverride As String

    Shared Sub New()
        ' A shared constructor runs once before first use, so every call to CreateFromXML with
        ' validation reuses the same schema set.
        _schemaSet = Common.CreateSchemaSet("EditDataFormTemplateSpec.xsd", "CommonTypes.xsd", "PageDefinitionSpec.xsd", "microsoft.wsdl.types.xsd")
    End Sub

    ''' <summary>
    ''' With validateSpec False, the XML is only deserialized, with no schema set and no Validate
    ''' call. Otherwise the schema set is passed in and the result goes through Validate, whose
    ''' exceptions reach the caller unhandled.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As EditDataFormTemplateSpec
        If Not validateSpec Then
            Return Common.CreateFromXML(Of EditDataFormTemplateSpec)(xml)
        End If

        Dim spec As EditDataFormTemplateSpec
        spec = Common.CreateFromXML(Of EditDataFormTemplateSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    Public Shared Sub Validate(ByVal spec As EditDataFormTemplateSpec)
        Dim ldImpl As SPCatalogImplementation = Nothing
        Dim saveImpl As SPUpdateDataForm = Nothing

        ' Only stored-procedure forms get the load/save checks. CLR forms skip straight to the
        ' HasID rules.
        If spec.ImplementationType = CatalogImplementationType.SP Then
            With DirectCast(spec.Item, SPEditDataForm)
                ldImpl = .LoadImplementation
                saveImpl = .SaveImplementation
            End With

            ' Contains is a case-sensitive substring test on the trimmed name. For example, SPName
            ' " USP_EDIT " passes when CreateProcedureSQL holds "create procedure USP_EDIT", but
            ' "usp_edit" would not.
            If Not ldImpl.CreateProcedureSQL.Contains(Trim(ldImpl.SPName)) Then
                Throw New Exception("The SPName attribute specified for the LoadImplementation element is not a part of the CreateProcedureSQL element.")
            End If
            If Not saveImpl.CreateProcedureSQL.Contains(Trim(saveImpl.SPName)) Then
                Throw New Exception("The SPName attribute specified for the SaveImplementation element is not a part of the CreateProcedureSQL element.")
            End If

            ' ExpectedDBExceptions and both of its lists are optional. Only entries that exist are
            ' checked, and the first entry without a Field stops validation with an exception.
            If Not saveImpl.ExpectedDBExceptions Is Nothing Then
                If Not saveImpl.ExpectedDBExceptions.Constraints Is Nothing Then
                    For Each c As ConstraintDescriptor In saveImpl.ExpectedDBExceptions.Constraints
                        If c.Field Is Nothing Then
                            Throw New Exception("The <Field> attribute is not optional for a <Contraint> element in an EditDataFormTemplateSpec.")
                        End If
                    Next
                End If
                If Not saveImpl.ExpectedDBExceptions.CustomExceptions Is Nothing Then
                    For Each c As CustomExceptionDescriptor In saveImpl.ExpectedDBExceptions.CustomExceptions
                        If c.Field Is Nothing Then
                            Throw New Exception("The <Field> attribute is not optional for an <Exception> element in an EditDataFormTemplateSpec.")
                        End If
                    Next
                End If
            End If

            ' After the form-specific checks, both the load and save implementations also go
            ' through the general SPCatalogImplementation.Validate with this spec's CatalogType.
            SPCatalogImplementation.Validate(ldImpl, spec.CatalogType)
            SPCatalogImplementation.Validate(saveImpl, spec.CatalogType)
        End If

        ' If we need a value to run this form, record type is required.
        If spec.HasID Then
            ' Len returns 0 for Nothing, so a missing and an empty RecordType are treated alike.
            ' For example, HasID True with no RecordType throws here, and HasID False with
            ' RecordType "X" throws below.
            If Len(spec.RecordType) = 0 Then
                Throw New Exception("The RecordType attribute must be specified for edit forms that require an ID parameter.  The HasID attribute must be false for edit forms that do not require an ID parameter.")
            End If
        Else
            If Len(spec.RecordType) > 0 Then
                Throw New Exception("The RecordType attribute should not be specified for edit forms that do not require an ID parameter.")
            End If
        End If

        ' If BPSecurityRecordIDIsParameterSetID = true, then the spec must have a record type.
        If spec.BPSecurityRecordIDIsParameterSetID Then
            ' The check is on HasID rather than on RecordType directly. The block above has
            ' already forced a RecordType whenever HasID is True, so together they require a
            ' record type.
            If Not spec.HasID Then
                Throw New Exception("The RecordType attribute must be specified for edit forms with the 'BPSecurityRecordIDIsParameterSetID' indicator set.")
            End If
        End If

        ' FormMetaData is optional and only validated when present.
        If spec.FormMetaData IsNot Nothing Then
            FormMetaData.Validate(spec.FormMetaData)
        End If
    End Sub

    ''' <summary>
    ''' Any Item that is not a CLRCatalogImplementation, including Nothing, is reported as SP.
    ''' </summary>
    Public ReadOnly Property ImplementationType() As CatalogImplementationType
        Get
            Dim impl As CatalogImplementationType
            If TypeOf Item Is CLRCatalogImplementation Then
                impl = CatalogImplementationType.CLR
            Else
                impl = CatalogImplementationType.SP
            End If
            Return impl
        End Get
    End Property

    '   A convenience property to test whether this catalog implmentaiton
    '   has a clr implementation.
    <XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            Return ImplementationType = CatalogImplementationType.CLR
        End Get
    End Property

    <XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            ' Len treats Nothing and "" the same, so both mean no override.
            Return (Len(NameUIOverride) > 0)
        End Get
    End Property

    <XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            ' Falls back to the base Name whenever NameUIOverride is Nothing or empty.
            If (Len(Me.NameUIOverride) > 0) Then
                Return Me.NameUIOverride
            Else
                Return Me.Name
            End If
        End Get
    End Property


End Class
