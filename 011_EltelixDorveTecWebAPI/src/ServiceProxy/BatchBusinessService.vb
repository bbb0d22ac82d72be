' Defines the request and reply message shapes exchanged with the web service in the XML namespace
' Eltelix.DorveTec.WebService.API.1, as plain classes whose public fields XmlSerializer reads and
' writes. Each class ending in Request inherits ServiceRequest and has a matching Reply class with
' the same stem that holds what comes back. Some replies have no fields at all. A caller fills a
' request's fields, and the serializer turns them into XML. The returned XML is read into a new
' reply instance created through its parameterless constructor.
' ShellPageSectionListBuilderSettings and ProcessStats are nested payloads carried inside other
' messages, and the two enums at the end supply named values for fields on
' BatchInsertErrorRequest.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy


    ''' <summary>
    ''' Reply paired with BatchTypeGetMetaDataRequest. Like every class here, its attributes place
    ''' the type in the service's XML namespace, mark it serializable and make the debugger step
    ''' over its members.
    ''' </summary>
    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchTypeGetMetaDataReply

        ''' <summary>
        ''' If the reply XML has no FormMetaData element, XmlSerializer leaves this field at its
        ''' default of Nothing, so readers should check for Nothing before using it.
        ''' </summary>
        Public FormMetaData As Eltelix.DorveTec.XmlTypes.FormMetaData

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create the instance before
        ''' filling its fields. Removing it or making it non-public breaks deserialization, and that
        ''' holds for every constructor in this file.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchFormEntryViewSettings

        Public FormComponent As ComponentIdentifier

        ''' <summary>
        ''' Each summary field name is written as a field child inside the SummaryFields element.
        ''' With IsNullable False, entries are never written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("field", IsNullable:=False)> _
        Public SummaryFields() As String

        Public NextCaption As String

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchErrorFilterSettings

        ''' <summary>
        ''' These three arrays have no XmlArrayItem attribute, so each entry is written under the
        ''' element name the serializer derives from its type, for example BatchMessageOrigin for
        ''' Origins and string for TextFilters.
        ''' </summary>
        Public MessageTypes() As BatchMessageType

        Public Origins() As BatchMessageOrigin

        Public TextFilters() As String

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchInsertErrorReply

        ''' <summary>
        ''' Boolean is a value type, so a reply whose Success element is absent reads as False, the
        ''' same as an explicit failure.
        ''' </summary>
        Public Success As Boolean

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchDismissExceptionsReply

        Public Success As Boolean

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class CancelAsyncOperationReply

        ''' <summary>
        ''' Has no fields, so it serializes as an empty element and tells the caller only that a
        ''' reply arrived.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserPasswordResetTokenValidateReply

        ''' <summary>
        ''' Defaults to False, so a reply missing this element reads as an invalid token.
        ''' </summary>
        Public IsValid As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Carries no data, like CancelAsyncOperationReply.
    ''' </summary>
    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserPasswordResetLinkSendReply

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserPasswordResetReply

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserListBuilderSettingsUpdateReply

        ''' <summary>
        ''' Carries no data, like CancelAsyncOperationReply.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Shared payload that UserListBuilderSettingsGetReply returns and
    ''' UserListBuilderSettingsUpdateRequest sends. A value read through the get reply can therefore
    ''' be edited and passed to the update request without conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class ShellPageSectionListBuilderSettings

        ''' <summary>
        ''' Array entries use the one-letter element names s here and c for LastAvailableColumns.
        ''' Renaming either changes the XML, and a receiver that expects the old names would no
        ''' longer read the entries.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("s")> _
        Public ColumnSettings() As ShellPageSectionDataListColumnSettings

        ''' <summary>
        ''' Held as a string, so the query definition travels as escaped text inside this element
        ''' rather than as nested XML elements.
        ''' </summary>
        Public QueryDefinitionXml As String

        <System.Xml.Serialization.XmlArrayItemAttribute("c")> _
        Public LastAvailableColumns() As String

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class UserListBuilderSettingsGetReply

        ''' <summary>
        ''' Nothing when the reply contains no Settings element.
        ''' </summary>
        Public Settings As Eltelix.DorveTec.WebAPI.ServiceProxy.ShellPageSectionListBuilderSettings

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class SelfServicePasswordResetInfoGetReply

        ''' <summary>
        ''' Enabled and Url are separate fields, and nothing in this class makes one depend on the
        ''' other.
        ''' </summary>
        Public Enabled As Boolean
        Public Url As String

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Snapshot of process and machine figures returned inside ProcessStatsGetReply. Every public
    ''' field here is written to the XML, so adding a field changes the message shape.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class ProcessStats

        Public ApDoCount As Integer

        Public ManagedHeap As Long

        Public PeakWs As Long

        ''' <summary>
        ''' Date fields are written as xs:dateTime, and each value's Kind decides whether a time
        ''' zone marker is written with it.
        ''' </summary>
        Public ProcStart As Date

        Public ReqExecuting As Integer

        Public ReqQueued As Integer

        Public ReqRejected As Integer

        Public Threads As Integer

        Public Ws As Long

        Public ApDoGCStatsEnabled As Boolean

        Public ApDoLastGCUpdate As Date

        Public ApDoMonitoringEnabled As Boolean

        Public ApDoSurvivedApDoMem As Long

        Public ApDoSurvivedProcMem As Long

        Public ApDoTotalAllocatedMem As Long

        Public ApDoTotalProcTimeMs As Double

        ''' <summary>
        ''' The four machine-wide memory totals are unsigned ULong and are written as
        ''' xs:unsignedLong, so they can exceed Long.MaxValue (9,223,372,036,854,775,807). The
        ''' process-level counters above are signed Long.
        ''' </summary>
        Public AvailablePhysMem As ULong

        Public AvailableVirtualMem As ULong

        Public TotalPhysMem As ULong

        Public TotalVirtualMem As ULong

        Public StatTime As Date

        ''' <summary>
        ''' Kept as a separate integer next to StatTime, and nothing in this class combines the two.
        ''' </summary>
        Public StatTimeOffsetMin As Integer

        Public ProcessId As Integer

        Public Host As String

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class ProcessStatsGetReply

        Public Stats As Eltelix.DorveTec.WebAPI.ServiceProxy.ProcessStats

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class SearchListReplacementGetReply

        ''' <summary>
        ''' Guid is a value type, so a reply without this element reads as Guid.Empty.
        ''' </summary>
        Public SearchListId As System.Guid

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Like every Request class below, it inherits ServiceRequest and adds only its own fields on
    ''' top.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class BatchTypeGetMetaDataRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Written as an attribute on the request element rather than as a child element. A Guid is
        ''' a single scalar value, so it fits in an attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public BatchTypeCatalogID As System.Guid

        Public Sub New()
            MyBase.New()
        End Sub
    End Class


    ''' <summary>
    ''' Request paired with BatchInsertErrorReply, whose Success field reports the outcome.
    ''' </summary>
    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchInsertErrorRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' ExceptionMessage and ServiceExceptionInfo are independent fields. Nothing in this class
        ''' requires either one, so a request may carry text, structured info, both or neither.
        ''' </summary>
        Public ExceptionMessage As String

        Public ServiceExceptionInfo As DataFormErrorInfo

        ''' <summary>
        ''' Enum value type; if never assigned it is sent as Unknown, the BatchMessageOrigin member
        ''' with value 0.
        ''' </summary>
        Public Origin As BatchMessageOrigin

        Public BatchID As Guid

        Public RowID As String

        Public TableName As String

        Public ChangeAgentID As Guid

        ''' <summary>
        ''' Nullable, with IsNullable True, so when TypeOverride is Nothing the element is still
        ''' written and marked xsi:nil instead of being left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public TypeOverride As BatchMessageType?

        Public InvalidFieldIDOverride As String

        ''' <summary>
        ''' If never assigned, Severity is sent as Error, because Error is the BatchMessageSeverity
        ''' member with value 0. A warning must be set explicitly to Warning (1).
        ''' </summary>
        Public Severity As BatchMessageSeverity

        Public InvalidFieldValue As String

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DesignerCategoryAttribute("code")> _
    <System.SerializableAttribute()> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchDismissExceptionsRequest
        Inherits ServiceRequest

        Public BatchID As Guid

        ''' <summary>
        ''' If Exceptions is Nothing, no Exceptions element is written; an empty array writes an
        ''' empty element instead.
        ''' </summary>
        Public Exceptions() As Guid

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class CancelAsyncOperationRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Sent as an attribute, the same way as BatchTypeCatalogID on BatchTypeGetMetaDataRequest.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class UserPasswordResetTokenValidateRequest
        Inherits ServiceRequest

        Public Token As String

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class UserPasswordResetLinkSendRequest
        Inherits ServiceRequest

        Public EmailAddress As String

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class UserPasswordResetRequest
        Inherits ServiceRequest

        Public Token As String
        ''' <summary>
        ''' Token and NewPassword travel as element text in the request XML, next to whatever
        ''' ServiceRequest contributes.
        ''' </summary>
        Public NewPassword As String

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class UserListBuilderSettingsUpdateRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' The update and get requests both carry a UserSettingsPath string, and the update also
        ''' carries the settings payload.
        ''' </summary>
        Public UserSettingsPath As String

        Public Settings As Eltelix.DorveTec.WebAPI.ServiceProxy.ShellPageSectionListBuilderSettings

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class UserListBuilderSettingsGetRequest
        Inherits ServiceRequest

        Public UserSettingsPath As String

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class SelfServicePasswordResetInfoGetRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Declares no fields, so the request contains only what ServiceRequest contributes; the
        ''' same holds for ProcessStatsGetRequest.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class ProcessStatsGetRequest
        Inherits ServiceRequest

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.SerializableAttribute()> _
    Public Class SearchListReplacementGetRequest
        Inherits ServiceRequest

        Public SearchListId As System.Guid

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' XmlSerializer writes enum members by name, not by number, so renaming a member changes the
    ''' XML. The explicit numbers matter only where a value is converted to or from an integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.SerializableAttribute()> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Enum BatchMessageOrigin
        ''' <summary>
        ''' Zero is the default for any unassigned enum field, so an Origin that was never set is
        ''' sent as Unknown.
        ''' </summary>
        Unknown = 0
        Save = 1
        Validate = 2
        Import = 3
    End Enum

    ''' <summary>
    ''' Severity carried by BatchInsertErrorRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
    <System.SerializableAttribute()> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Enum BatchMessageSeverity
        ''' <summary>
        ''' Error is bracketed because it is a Visual Basic keyword. The brackets are not part of
        ''' the member name, so it serializes as Error.
        ''' </summary>
        [Error] = 0
        Warning = 1
    End Enum

End Namespace
