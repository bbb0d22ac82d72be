' Models a record operation definition that XmlSerializer reads from and writes to XML, plus the
' rules a parsed definition must satisfy. CreateFromXML parses the text. When validation is
' requested, it parses against the shared schema set and then calls Validate, which throws an
' Exception at the first broken rule. The operation's implementation and its optional prompt are
' each held as an untyped Item. The XML element name chooses each Item's runtime type, and that
' type drives ImplementationType, Prompt.PromptType, HasCLRImplementation and the branches
' Validate takes. Attribute defaults are declared twice, once for the serializer and once in the
' constructor, and the two must agree.
Option Explicit On
Option Strict On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_recordoperation", IsNullable:=false)>  _
Partial Public NotInheritable Class RecordOperationSpec
    Inherits Eltelix.DorveTec.XmlTypes.CatalogBase
    
    ''' <summary>
    ''' Declared in the common types XML namespace. Prompt does not store this value: it derives it
    ''' from the runtime type of its Item, and XmlSerializer skips that read-only property.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
    Public Enum PromptType
        
        Standard
        
        [CLR]
    End Enum
    
    ''' <summary>
    ''' The shared constructor builds this once from the record operation, common types, page
    ''' definition and WSDL type schemas, and every validated parse reuses it.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet
    
    Public ResourceFile As Eltelix.DorveTec.XmlTypes.ComponentIdentifier
    
    ''' <summary>
    ''' On read, the element name picks the type: CLRRecord yields a
    ''' CLRRecordOperationImplementation and SPRecord yields an SPRecordOperationImplementation. On
    ''' write, the serializer emits the element that matches the runtime type, and
    ''' ImplementationType tests that same type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRRecord", GetType(Eltelix.DorveTec.XmlTypes.CLRRecordOperationImplementation)),  _
     System.Xml.Serialization.XmlElementAttribute("SPRecord", GetType(Eltelix.DorveTec.XmlTypes.SPRecordOperationImplementation))>  _
    Public Item As Object
    
    Public Prompt As Prompt
    
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
    Public AlterExistingPages As Eltelix.DorveTec.XmlTypes.AlterExistingPagesDescriptor
    
    Public Parameters As Eltelix.DorveTec.XmlTypes.RecordOperationParameters
    
    Public PostAction As Eltelix.DorveTec.XmlTypes.ComponentIdentifier
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public RecordType As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public OperationType As Eltelix.DorveTec.XmlTypes.RecordOperationType
    
    ''' <summary>
    ''' XmlSerializer leaves an attribute out when it equals its DefaultValue, and the constructor
    ''' assigns that same value, so an omitted TimeOutSeconds reads back as 120. If the two ever
    ''' differ, a value equal to the attribute default is lost on a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(120)>  _
    Public TimeOutSeconds As Integer
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public HasID As Boolean
    
    ''' <summary>
    ''' Unlike the other attributes, this one is written namespace-qualified in the common types
    ''' namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute([Namespace]:="bb_dorvetec_commontypes", Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>  _
    Public SecurityUIFolder As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public SecurityUIDisplayFeature As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public BPSecurityIDIsParameterSetID As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public BPSecurityIDIsStatusID As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public NameUIOverride As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public NoSecurityRequired As Boolean
    
    Shared Sub New()
        _schemaSet = CreateSchemaSet("RecordOperationSpec.xsd", "CommonTypes.xsd", "PageDefinitionSpec.xsd", "microsoft.wsdl.types.xsd")
    End Sub
    
    ''' <summary>
    ''' With bValidate False the XML is only deserialized. With True it is read against the schema
    ''' set and then checked by Validate, so a caller who asks for validation gets either a fully
    ''' checked spec or an exception.
    ''' </summary>
    Public Shared Overloads Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As RecordOperationSpec
        If Not bValidate Then
            Return Common.CreateFromXML(Of RecordOperationSpec)(xml)
        End If

        Dim spec As RecordOperationSpec = Common.CreateFromXML(Of RecordOperationSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    ''' <summary>
    ''' Only SP implementations get the stored procedure, constraint and parameter checks. The
    ''' prompt, ID and security indicator rules apply to both kinds.
    ''' </summary>
    Public Shared Sub Validate(ByVal spec As RecordOperationSpec)
        If spec.ImplementationType = CatalogImplementationType.SP Then
            Dim recordOpSpec As SPRecordOperationImplementation = CType(spec.Item, SPRecordOperationImplementation)
            ' SPName is trimmed and then matched as a case-sensitive substring. An SPName of '
            ' USP_RECORD ' passes whenever the SQL contains 'USP_RECORD' anywhere.
            If Not recordOpSpec.SPOperationImplementation.CreateProcedureSQL.Contains(Trim(recordOpSpec.SPOperationImplementation.SPName)) Then
                Throw New Exception("The SPName attribute specified for the SPRecordOperation element is not a part of the CreateProcedureSQL element.")
            End If

            If recordOpSpec.ExpectedOperationDBExceptions IsNot Nothing _
                AndAlso recordOpSpec.ExpectedOperationDBExceptions.Constraints IsNot Nothing Then
                For Each constraint As ConstraintDescriptor In recordOpSpec.ExpectedOperationDBExceptions.Constraints
                    ' Len returns 0 for Nothing, so a missing Field passes here while a missing
                    ' CustomErrorMsg fails the next check.
                    If Len(constraint.Field) > 0 Then
                        Throw New Exception("A ExpectedOperationDBExceptions Constraint cannot have a Field value in a RecordOperationSpec.")
                    End If
                    If Len(constraint.CustomErrorMsg) = 0 Then
                        Throw New Exception("CustomErrorMsg is required on a ExpectedOperationDBExceptions Constraint in a RecordOperationSpec.")
                    End If
                Next
            End If

            If Not spec.Parameters Is Nothing AndAlso Not spec.Parameters.FormFields Is Nothing Then
                For Each field As FormField In spec.Parameters.FormFields
                    ' UCase makes the match case-insensitive: a FieldID of 'Id' or 'changeAgentID'
                    ' is rejected just like 'ID'.
                    Select Case UCase(field.FieldID)
                        Case "ID", "CURRENTAPPUSERID", "CHANGEAGENTID"
                            Throw New Exception(String.Format("{0} is passed by default and should not be listed as a record operation parameter.", field.FieldID))
                    End Select
                Next
            End If

            ' Runs the checks shared by SP catalog implementations after the
            ' record-operation-specific ones, passing this spec's CatalogType.
            SPCatalogImplementation.Validate(recordOpSpec.SPOperationImplementation, spec.CatalogType)
        End If

        ' only standard prompts can be validated
        ' note: only SP implementations are supported as data sources for standard prompts
        If Not spec.Prompt Is Nothing _
        AndAlso spec.Prompt.PromptType = PromptType.Standard Then
            Dim standardPrompt As StandardPrompt = CType(spec.Prompt.Item, StandardPrompt)
            ' A text resource key on a standard prompt is rejected unless the operation names a
            ' ResourceFile.
            If spec.ResourceFile Is Nothing _
            AndAlso Len(standardPrompt.TextResourceKey) > 0 Then
                Throw New Exception("A resourcekey has been specified for the StandardPrompt element but the ResourceFile element has not been defined for the RecordOperation.")
            End If
            If Not standardPrompt.PromptData Is Nothing Then
                With standardPrompt.PromptData.Provider
                    ' Unlike the check on the operation's own SPName, this one matches the name
                    ' without trimming it first.
                    If Not .CreateProcedureSQL.Contains(.SPName) Then
                        Throw New Exception("The SPName attribute specified for the PromptData element is not a part of the CreateProcedureSQL element.")
                    End If
                End With
            End If
        End If

        ' HasID and RecordType must agree: HasID True needs a non-empty RecordType, and HasID
        ' False needs none. With the defaults, XML that has no RecordType attribute fails the
        ' first check.
        If spec.HasID Then
            If Len(spec.RecordType) = 0 Then
                Throw New Exception("The RecordType attribute must be specified for record operations that require an ID parameter. The HasID attribute must be false for record operations that do not require an ID parameter.")
            End If
        ElseIf Len(spec.RecordType) > 0 Then
            Throw New Exception("The RecordType attribute should not be specified for record operations that do not require an ID parameter.")
        End If

        ' The two BP security indicators are mutually exclusive, and the next check requires HasID
        ' to be True when either is set.
        If spec.BPSecurityIDIsParameterSetID AndAlso spec.BPSecurityIDIsStatusID Then
            Throw New Exception("Only one of the 'BPSecurityIDIsParameterSetID' and 'BPSecurityIDIsStatusID' indicators may be set.")
        End If

        If spec.BPSecurityIDIsParameterSetID OrElse spec.BPSecurityIDIsStatusID Then
            If Not spec.HasID Then
                Throw New Exception("The RecordType attribute must be specified for record operations with the 'BPSecurityIDIsParameterSetID' or the 'BPSecurityIDIsStatusID' indicator set.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any Item that is not a CLRRecordOperationImplementation, including Nothing, is reported as
    ''' SP.
    ''' </summary>
    Public ReadOnly Property ImplementationType() As CatalogImplementationType
        Get
            If TypeOf Item Is CLRRecordOperationImplementation Then
                Return CatalogImplementationType.CLR
            End If
            Return CatalogImplementationType.SP
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            ' True when either the operation itself or its prompt is CLR-implemented. XmlIgnore
            ' keeps this computed value out of the XML.
            If ImplementationType = CatalogImplementationType.CLR OrElse (Not Me.Prompt Is Nothing _
                AndAlso Me.Prompt.PromptType = Global.Eltelix.DorveTec.XmlTypes.RecordOperationSpec.PromptType.CLR) Then
                Return True
            End If
            Return False
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            Return (Len(NameUIOverride) > 0)
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            ' Len treats Nothing and empty alike, so either one falls back to the inherited Name.
            If Len(NameUIOverride) > 0 Then
                Return NameUIOverride
            End If
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' Each assignment mirrors the DefaultValue attribute on its field, so attributes missing from
    ''' the XML keep these values after deserialization.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.TimeOutSeconds = 120
        Me.HasID = True
        Me.SecurityUIDisplayFeature = True
        Me.BPSecurityIDIsParameterSetID = False
        Me.BPSecurityIDIsStatusID = False
        Me.NameUIOverride = ""
        Me.NoSecurityRequired = False
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Partial Public NotInheritable Class Prompt
    
    ''' <summary>
    ''' StandardPrompt elements become StandardPrompt objects, and CLRPrompt elements become
    ''' CLRCatalogImplementation objects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("StandardPrompt", GetType(Eltelix.DorveTec.XmlTypes.StandardPrompt)),  _
     System.Xml.Serialization.XmlElementAttribute("CLRPrompt", GetType(Eltelix.DorveTec.XmlTypes.CLRCatalogImplementation))>  _
    Public Item As Object

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Derived from Item's runtime type rather than stored. Any Item that is not a
    ''' CLRCatalogImplementation, including Nothing, counts as Standard.
    ''' </summary>
    Public ReadOnly Property PromptType() As RecordOperationSpec.PromptType
        Get
            If TypeOf Item Is CLRCatalogImplementation Then
                Return RecordOperationSpec.PromptType.CLR
            End If
            Return RecordOperationSpec.PromptType.Standard
        End Get
    End Property
End Class
