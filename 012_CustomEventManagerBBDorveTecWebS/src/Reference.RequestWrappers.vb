Option Strict On
Option Explicit On

' Message contracts of the service reference that no other of its files defines: the request wrappers
' (XRequest1) of 30 operations, DashboardGetData/SmartQueryGetMetaData responses, the wrapped
' ServiceInfoGetVersionNumber/VersionInfo messages and the one-way SessionEndOneWay message.


<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryDeleteRequest1
    
    ''' <summary>
    ''' The contract sets IsWrapped to false, so this single member forms the whole SOAP body. It is
    ''' written as an element named after the field, in the API namespace, with no wrapper element
    ''' around it. Renaming the field renames that element on the wire, and the service side would
    ''' then no longer match it. Order 0 only ranks body parts, and with one part it has no other
    ''' effect.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryDeleteRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteRequest
    
    ''' <summary>
    ''' Leaves the field Nothing until a caller assigns it, so an instance built this way carries no
    ''' request content.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given request as the sole body part. Passing Nothing gives the same state as the
    ''' parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryDeleteRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteRequest)
        MyBase.New
        ' Me is needed because the parameter has the same name as the field. In Visual Basic the
        ' bare name inside this constructor means the parameter, so without Me the line would
        ' assign the parameter to itself and the field would stay Nothing. The same pattern recurs
        ' in every constructor below.
        Me.AdHocQueryDeleteRequest = AdHocQueryDeleteRequest
    End Sub
End Class

''' <summary>
''' This is the same bare wrapper shape, with one body member and two constructors. Its body element
''' is named AdHocQueryGetIDByNameRequest and written in the API namespace.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetIDByNameRequest1
    
    ''' <summary>
    ''' The field's type is written fully qualified because, inside this class, the bare name
    ''' AdHocQueryGetIDByNameRequest resolves to the field itself rather than to the type.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal AdHocQueryGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameRequest)
        MyBase.New
        Me.AdHocQueryGetIDByNameRequest = AdHocQueryGetIDByNameRequest
    End Sub
End Class

''' <summary>
''' This wrapper puts AdHocQueryGetSettingsRequest directly into the body. The wrapper class ends in
''' 1 while the inner type does not, and only the field name reaches the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetSettingsRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetSettingsRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the inner request as given. Any validation of its contents is left to the inner type
    ''' or the service.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryGetSettingsRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsRequest)
        MyBase.New
        Me.AdHocQueryGetSettingsRequest = AdHocQueryGetSettingsRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for AdHocQueryProcessGetDeferredResultRequest, built and serialized
''' exactly like the wrappers above.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryProcessGetDeferredResultRequest1
    
    ''' <summary>
    ''' The element name on the wire comes from this field name, not from the class name
    ''' AdHocQueryProcessGetDeferredResultRequest1.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryProcessGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal AdHocQueryProcessGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultRequest)
        MyBase.New
        Me.AdHocQueryProcessGetDeferredResultRequest = AdHocQueryProcessGetDeferredResultRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose single body element is AdHocQuerySaveDataListRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveDataListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveDataListRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Either constructor yields a usable instance. This one just skips the separate field
    ''' assignment a caller would otherwise make.
    ''' </summary>
    Public Sub New(ByVal AdHocQuerySaveDataListRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListRequest)
        MyBase.New
        Me.AdHocQuerySaveDataListRequest = AdHocQuerySaveDataListRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for AdHocQuerySaveRequest. Its shape matches
''' AdHocQuerySaveDataListRequest1 but with its own element name, so the two are never
''' interchangeable on the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal AdHocQuerySaveRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveRequest)
        MyBase.New
        Me.AdHocQuerySaveRequest = AdHocQuerySaveRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is AdHocQueryUserGrantedRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryUserGrantedRequest1
    
    ''' <summary>
    ''' Because no Name is given in the attribute, the element keeps the field's own spelling.
    ''' Casing included, it must stay as the service expects.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryUserGrantedRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal AdHocQueryUserGrantedRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedRequest)
        MyBase.New
        Me.AdHocQueryUserGrantedRequest = AdHocQueryUserGrantedRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for BatchDefaultsLoadRequest, with one body part and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchDefaultsLoadRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchDefaultsLoadRequest As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Setting the field through this constructor or afterwards produces the same message, because
    ''' serialization reads only the field.
    ''' </summary>
    Public Sub New(ByVal BatchDefaultsLoadRequest As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadRequest)
        MyBase.New
        Me.BatchDefaultsLoadRequest = BatchDefaultsLoadRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is BatchTemplateGetMetaDataRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchTemplateGetMetaDataRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchTemplateGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal BatchTemplateGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataRequest)
        MyBase.New
        Me.BatchTemplateGetMetaDataRequest = BatchTemplateGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for BatchValidateRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchValidateRequest1
    
    ''' <summary>
    ''' As the only member, it is also the only thing placed in the message. No header travels with
    ''' this request.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchValidateRequest As CustomEventManager.BBDorveTecWebSvc.BatchValidateRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal BatchValidateRequest As CustomEventManager.BBDorveTecWebSvc.BatchValidateRequest)
        MyBase.New
        Me.BatchValidateRequest = BatchValidateRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is DataListGetMetaDataRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataListGetMetaDataRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal DataListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataRequest)
        MyBase.New
        Me.DataListGetMetaDataRequest = DataListGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for DataListLoadMoreRequest, with the same single-part layout as the
''' DataListGetMetaDataRequest1 wrapper.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataListLoadMoreRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataListLoadMoreRequest As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal DataListLoadMoreRequest As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreRequest)
        MyBase.New
        Me.DataListLoadMoreRequest = DataListLoadMoreRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is DataSourceGetLastUpdatedRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataSourceGetLastUpdatedRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataSourceGetLastUpdatedRequest As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The request is held by the wrapper field alone. Nothing else in the class reads or changes
    ''' it.
    ''' </summary>
    Public Sub New(ByVal DataSourceGetLastUpdatedRequest As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedRequest)
        MyBase.New
        Me.DataSourceGetLastUpdatedRequest = DataSourceGetLastUpdatedRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for EmailGetDbMailConfigInfoRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class EmailGetDbMailConfigInfoRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public EmailGetDbMailConfigInfoRequest As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal EmailGetDbMailConfigInfoRequest As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoRequest)
        MyBase.New
        Me.EmailGetDbMailConfigInfoRequest = EmailGetDbMailConfigInfoRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is GetAvailableREDatabasesRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetAvailableREDatabasesRequest1
    
    ''' <summary>
    ''' The element name is copied from the field exactly, including the capital RE, so the spelling
    ''' must not be normalised.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetAvailableREDatabasesRequest As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetAvailableREDatabasesRequest As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesRequest)
        MyBase.New
        Me.GetAvailableREDatabasesRequest = GetAvailableREDatabasesRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for GlobalChangeListRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GlobalChangeListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeListRequest As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GlobalChangeListRequest As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListRequest)
        MyBase.New
        Me.GlobalChangeListRequest = GlobalChangeListRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is RSSGetFeedRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class RSSGetFeedRequest1
    
    ''' <summary>
    ''' The all-capitals RSS prefix is part of the element name that serialization emits, so it
    ''' stays as written.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RSSGetFeedRequest As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal RSSGetFeedRequest As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedRequest)
        MyBase.New
        Me.RSSGetFeedRequest = RSSGetFeedRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for RecordOperationPerformGetDeferredResultRequest. It follows the same
''' pattern as AdHocQueryProcessGetDeferredResultRequest1 but produces its own element name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class RecordOperationPerformGetDeferredResultRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationPerformGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal RecordOperationPerformGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultRequest)
        MyBase.New
        Me.RecordOperationPerformGetDeferredResultRequest = RecordOperationPerformGetDeferredResultRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is ReportsGetURLsRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetURLsRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetURLsRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ReportsGetURLsRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsRequest)
        MyBase.New
        Me.ReportsGetURLsRequest = ReportsGetURLsRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for ReportsPublishServerReportToCatalogRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsPublishServerReportToCatalogRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsPublishServerReportToCatalogRequest As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Only reference-level assignment happens here. Each wrapper is a thin carrier, and all
    ''' request data lives in the inner object.
    ''' </summary>
    Public Sub New(ByVal ReportsPublishServerReportToCatalogRequest As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogRequest)
        MyBase.New
        Me.ReportsPublishServerReportToCatalogRequest = ReportsPublishServerReportToCatalogRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is ReportsSaveLinkedReportRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsSaveLinkedReportRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsSaveLinkedReportRequest As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ReportsSaveLinkedReportRequest As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportRequest)
        MyBase.New
        Me.ReportsSaveLinkedReportRequest = ReportsSaveLinkedReportRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for SearchListGetListRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListGetListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListGetListRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SearchListGetListRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetListRequest)
        MyBase.New
        Me.SearchListGetListRequest = SearchListGetListRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is ShellGetUIWidgetRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetUIWidgetRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetUIWidgetRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ShellGetUIWidgetRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetRequest)
        MyBase.New
        Me.ShellGetUIWidgetRequest = ShellGetUIWidgetRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for SimpleDataListLoadRequest. Its element name differs from
''' DataListLoadMoreRequest, so it is a separate contract even though the names look related.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SimpleDataListLoadRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SimpleDataListLoadRequest As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SimpleDataListLoadRequest As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadRequest)
        MyBase.New
        Me.SimpleDataListLoadRequest = SimpleDataListLoadRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is SiteFilterGetRowsRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SiteFilterGetRowsRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SiteFilterGetRowsRequest As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SiteFilterGetRowsRequest As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsRequest)
        MyBase.New
        Me.SiteFilterGetRowsRequest = SiteFilterGetRowsRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for SmartFieldListRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldListRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SmartFieldListRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldListRequest)
        MyBase.New
        Me.SmartFieldListRequest = SmartFieldListRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is SmartQueryGetListRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryGetListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryGetListRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SmartQueryGetListRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListRequest)
        MyBase.New
        Me.SmartQueryGetListRequest = SmartQueryGetListRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for SmartQueryInstanceGetIDByNameRequest. Its layout matches
''' AdHocQueryGetIDByNameRequest1, and only the body element name differs.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryInstanceGetIDByNameRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SmartQueryInstanceGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameRequest)
        MyBase.New
        Me.SmartQueryInstanceGetIDByNameRequest = SmartQueryInstanceGetIDByNameRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper whose body element is UserMultiPageHistoryGetRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserMultiPageHistoryGetRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserMultiPageHistoryGetRequest As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal UserMultiPageHistoryGetRequest As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetRequest)
        MyBase.New
        Me.UserMultiPageHistoryGetRequest = UserMultiPageHistoryGetRequest
    End Sub
End Class

''' <summary>
''' This is a bare wrapper for UserSearchListTaskHistoryGetListRequest, the last of the
''' single-member request wrappers.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserSearchListTaskHistoryGetListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserSearchListTaskHistoryGetListRequest As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal UserSearchListTaskHistoryGetListRequest As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListRequest)
        MyBase.New
        Me.UserSearchListTaskHistoryGetListRequest = UserSearchListTaskHistoryGetListRequest
    End Sub
End Class

''' <summary>
''' Unlike the request wrappers, this message has two parts. One member travels as a SOAP header and
''' the other as the bare body element. Neither is nested in a wrapper element, because IsWrapped is
''' false.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DashboardGetDataResponse
    
    ''' <summary>
    ''' Marked as a message header, this member goes into the SOAP header block in the API
    ''' namespace, not into the body. It is therefore read independently of the reply element and
    ''' can be present or absent separately from it.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' This is the sole body part, so Order 0 places it first in the body. Order does not rank it
    ''' against the header, which sits in a different section of the envelope.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DashboardGetDataReply As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and the body part in one call. Either argument may be Nothing, and each
    ''' field is set independently of the other.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal DashboardGetDataReply As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DashboardGetDataReply = DashboardGetDataReply
    End Sub
End Class

''' <summary>
''' This has the same header-plus-bare-body layout as DashboardGetDataResponse, but its body element
''' is SmartQueryGetMetaDataReply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both parameters share their names with fields. The Me qualifiers on the next two lines are
    ''' what make the assignments reach the fields rather than the parameters.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartQueryGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryGetMetaDataReply = SmartQueryGetMetaDataReply
    End Sub
End Class

''' <summary>
''' This contract sets IsWrapped to true and declares no members. The body is therefore a single
''' empty element named by WrapperName in WrapperNamespace. The element name comes from the
''' attribute, so renaming the class leaves the wire format unchanged.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="ServiceInfoGetVersionNumberRequest", WrapperNamespace:="Eltelix.DorveTec.WebService.API.1", IsWrapped:=true)>  _
Public Class ServiceInfoGetVersionNumberRequest
    
    ''' <summary>
    ''' No state exists to initialise. Every instance produces the same empty wrapper element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Here WrapperName is ServiceInfoGetVersionNumberReply while the class name ends in Response. The
''' element on the wire always takes the attribute's name, so the two can differ without harm.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="ServiceInfoGetVersionNumberReply", WrapperNamespace:="Eltelix.DorveTec.WebService.API.1", IsWrapped:=true)>  _
Public Class ServiceInfoGetVersionNumberResponse
    
    ''' <summary>
    ''' Because the contract is wrapped, this value is written as a child element inside the wrapper
    ''' rather than as the body itself. It is an Integer, so an unset instance holds 0, not Nothing.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ServiceVersionNumber As Integer
    
    ''' <summary>
    ''' Leaves ServiceVersionNumber at 0, which a reader cannot tell apart from an explicit version
    ''' of 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' For example, New(7) gives a ServiceInfoGetVersionNumberReply wrapper whose
    ''' ServiceVersionNumber child holds 7.
    ''' </summary>
    Public Sub New(ByVal ServiceVersionNumber As Integer)
        MyBase.New
        Me.ServiceVersionNumber = ServiceVersionNumber
    End Sub
End Class

''' <summary>
''' This is an empty wrapped request like ServiceInfoGetVersionNumberRequest, but its wrapper
''' element is named ServiceInfoGetVersionInfoRequest. Only that name tells the two messages apart
''' on the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="ServiceInfoGetVersionInfoRequest", WrapperNamespace:="Eltelix.DorveTec.WebService.API.1", IsWrapped:=true)>  _
Public Class ServiceInfoGetVersionInfoRequest
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' This is a bare single-part message like the request wrappers above. Its class name lacks the
''' trailing 1, but the wire format depends only on the field name SessionEndOneWayRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SessionEndOneWay
    
    ''' <summary>
    ''' The body element is SessionEndOneWayRequest in the API namespace. No header part is
    ''' declared, so this message carries nothing outside the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SessionEndOneWayRequest As CustomEventManager.BBDorveTecWebSvc.SessionEndOneWayRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given request as the only body part. Passing Nothing leaves the message in the
    ''' same state as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal SessionEndOneWayRequest As CustomEventManager.BBDorveTecWebSvc.SessionEndOneWayRequest)
        MyBase.New
        Me.SessionEndOneWayRequest = SessionEndOneWayRequest
    End Sub
End Class
