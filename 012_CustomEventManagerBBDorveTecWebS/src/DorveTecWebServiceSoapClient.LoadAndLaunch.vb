' Wraps a WCF SOAP client so that each service operation can be called with its message wrapper or
' with a bare request and a ByRef reply. For every operation, the wrapper overload hands the
' message straight to the ClientBase channel. The bare overload builds that wrapper, dispatches
' through the service interface, then splits the response into the reply argument and the returned
' ResponseErrorHeader. No field is declared here, so the calls share only what ClientBase holds
' and need no set order among themselves. The enums that follow are value sets that XmlSerializer
' maps to and from member names in the SOAP payload.
Option Strict Off
Option Explicit On



Partial Public Class DorveTecWebServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap)
    Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap
    
    ''' <summary>
    ''' One round trip yields two results: the payload comes back only through the ByRef argument,
    ''' and the return value carries just the error header, so reading only the return value
    ''' discards the reply.
    ''' </summary>
    Public Function AdHocQueryProcessGetDeferredResult(ByVal AdHocQueryProcessGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultRequest, ByRef AdHocQueryProcessGetDeferredResultReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' The interface member takes the wrapper type rather than the bare request, so the request
        ' is placed inside a new wrapper before dispatch.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultRequest1()
        inValue.AdHocQueryProcessGetDeferredResultRequest = AdHocQueryProcessGetDeferredResultRequest
        ' Casting Me to the service interface dispatches to whatever method implements that
        ' interface member, whatever its name or visibility, instead of leaving the choice to
        ' overload resolution on this class.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryProcessGetDeferredResult(inValue)
        ' The reply is copied out before the header is returned, so when the call completes the
        ' caller's argument already holds the payload from this same response.
        AdHocQueryProcessGetDeferredResultReply = retVal.AdHocQueryProcessGetDeferredResultReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Marking this overload Advanced hides it from IntelliSense under default settings and steers
    ''' callers to the unwrapped form; it stays public and callable because it is the interface
    ''' implementation.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BusinessProcessLaunch(ByVal request As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchRequest1) As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BusinessProcessLaunch
        ' MyBase.Channel is the proxy that ClientBase builds from its endpoint; transport failures
        ' and SOAP faults reach the caller as exceptions thrown here, not as values in the
        ' response header.
        Return MyBase.Channel.BusinessProcessLaunch(request)
    End Function
    
    ''' <summary>
    ''' Launching follows the same wrap, dispatch and unwrap path as the ad hoc query call, and
    ''' BusinessProcessLaunchReply is overwritten whatever value the caller passed in.
    ''' </summary>
    Public Function BusinessProcessLaunch(ByVal BusinessProcessLaunchRequest As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchRequest, ByRef BusinessProcessLaunchReply As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchRequest1 = New CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchRequest1()
        inValue.BusinessProcessLaunchRequest = BusinessProcessLaunchRequest
        ' Through the interface this reaches the Implements overload above, which makes the actual
        ' channel call.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BusinessProcessLaunch(inValue)
        BusinessProcessLaunchReply = retVal.BusinessProcessLaunchReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BusinessProcessLaunchGetDeferredResult(ByVal request As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultRequest1) As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BusinessProcessLaunchGetDeferredResult
        ' A direct channel forward with no wrapping, used by callers that already hold a wrapper
        ' and by the bare overload below.
        Return MyBase.Channel.BusinessProcessLaunchGetDeferredResult(request)
    End Function
    
    Public Function BusinessProcessLaunchGetDeferredResult(ByVal BusinessProcessLaunchGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultRequest, ByRef BusinessProcessLaunchGetDeferredResultReply As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' The request object is placed in the wrapper with no field checked here, so it goes to
        ' the service exactly as the caller filled it.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultRequest1 = New CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultRequest1()
        inValue.BusinessProcessLaunchGetDeferredResultRequest = BusinessProcessLaunchGetDeferredResultRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BusinessProcessLaunchGetDeferredResultResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BusinessProcessLaunchGetDeferredResult(inValue)
        ' The ByRef argument is set only after the call returns, so if the channel throws, the
        ' caller's variable keeps whatever it held before.
        BusinessProcessLaunchGetDeferredResultReply = retVal.BusinessProcessLaunchGetDeferredResultReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function DashboardGetData(ByVal request As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataRequest1) As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DashboardGetData
        ' Identical forward for dashboard data: one SOAP request and one response per call.
        Return MyBase.Channel.DashboardGetData(request)
    End Function
    
    ''' <summary>
    ''' Supply a DashboardGetDataRequest and receive the DashboardGetDataReply by reference; the
    ''' returned header is read from the same response object as the reply.
    ''' </summary>
    Public Function DashboardGetData(ByVal DashboardGetDataRequest As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataRequest, ByRef DashboardGetDataReply As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.DashboardGetDataRequest1()
        inValue.DashboardGetDataRequest = DashboardGetDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DashboardGetDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DashboardGetData(inValue)
        DashboardGetDataReply = retVal.DashboardGetDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function DataListLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataListLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.DataListLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataListLoad
        ' Forwards the wrapped data list message to the channel unchanged.
        Return MyBase.Channel.DataListLoad(request)
    End Function
    
    ''' <summary>
    ''' Loading a data list uses the same two-result shape: reply through DataListLoadReply, header
    ''' as the return value.
    ''' </summary>
    Public Function DataListLoad(ByVal DataListLoadRequest As CustomEventManager.BBDorveTecWebSvc.DataListLoadRequest, ByRef DataListLoadReply As CustomEventManager.BBDorveTecWebSvc.DataListLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataListLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataListLoadRequest1()
        inValue.DataListLoadRequest = DataListLoadRequest
        ' Overload resolution alone could also pick the wrapper overload, but the interface cast
        ' keeps the dispatch tied to the interface member this class implements.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataListLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataListLoad(inValue)
        DataListLoadReply = retVal.DataListLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiGetDynamicGoalValue(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiGetDynamicGoalValue
        ' Forwards the dynamic goal request unchanged to the channel.
        Return MyBase.Channel.KpiGetDynamicGoalValue(request)
    End Function
    
    ''' <summary>
    ''' The dynamic goal value and the plain KPI value below are separate operations with their own
    ''' request and reply types, each sent as its own SOAP call.
    ''' </summary>
    Public Function KpiGetDynamicGoalValue(ByVal KpiGetDynamicGoalValueRequest As CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueRequest, ByRef KpiGetDynamicGoalValueReply As CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueRequest1()
        inValue.KpiGetDynamicGoalValueRequest = KpiGetDynamicGoalValueRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiGetDynamicGoalValueResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiGetDynamicGoalValue(inValue)
        ' Only the reply and header members of the response are passed on; the response object
        ' itself is not returned.
        KpiGetDynamicGoalValueReply = retVal.KpiGetDynamicGoalValueReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiGetValue(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiGetValueRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiGetValueResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiGetValue
        ' Channel forward for the plain KPI value.
        Return MyBase.Channel.KpiGetValue(request)
    End Function
    
    Public Function KpiGetValue(ByVal KpiGetValueRequest As CustomEventManager.BBDorveTecWebSvc.KpiGetValueRequest, ByRef KpiGetValueReply As CustomEventManager.BBDorveTecWebSvc.KpiGetValueReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiGetValueRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiGetValueRequest1()
        inValue.KpiGetValueRequest = KpiGetValueRequest
        ' As in the other bare overloads, this single call is the only round trip; nothing is
        ' cached between KPI requests.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiGetValueResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiGetValue(inValue)
        KpiGetValueReply = retVal.KpiGetValueReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function MapEntityLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.MapEntityLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.MapEntityLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.MapEntityLoad
        ' Forwards the map entity message unchanged.
        Return MyBase.Channel.MapEntityLoad(request)
    End Function
    
    Public Function MapEntityLoad(ByVal MapEntityLoadRequest As CustomEventManager.BBDorveTecWebSvc.MapEntityLoadRequest, ByRef MapEntityLoadReply As CustomEventManager.BBDorveTecWebSvc.MapEntityLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.MapEntityLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.MapEntityLoadRequest1()
        inValue.MapEntityLoadRequest = MapEntityLoadRequest
        ' The wrapper built above is used for this one call only and is not kept after the method
        ' returns.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.MapEntityLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).MapEntityLoad(inValue)
        MapEntityLoadReply = retVal.MapEntityLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function RSSGetFeed(ByVal request As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedRequest1) As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.RSSGetFeed
        ' Channel forward for the feed request, the last operation in this class.
        Return MyBase.Channel.RSSGetFeed(request)
    End Function
    
    ''' <summary>
    ''' Fetching a feed ends the same way as every other bare overload: the reply goes into
    ''' RSSGetFeedReply and the header is returned.
    ''' </summary>
    Public Function RSSGetFeed(ByVal RSSGetFeedRequest As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedRequest, ByRef RSSGetFeedReply As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedRequest1 = New CustomEventManager.BBDorveTecWebSvc.RSSGetFeedRequest1()
        inValue.RSSGetFeedRequest = RSSGetFeedRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.RSSGetFeedResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).RSSGetFeed(inValue)
        RSSGetFeedReply = retVal.RSSGetFeedReply
        Return retVal.ResponseErrorHeader
    End Function
End Class

''' <summary>
''' XmlSerializer writes and reads these members by name within the bb_dorvetec_commontypes
''' namespace. Renaming a member or changing the namespace breaks matching with the service,
''' while reordering changes only the numeric values.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225")>  _
Public Enum ActionItemType
    
    ''' <summary>
    ''' Numbering starts at zero, so ExecuteCLRAction is 0 and StartTaskWizard, the twelfth member,
    ''' is 11; any stored integer form of these values depends on this order.
    ''' </summary>
    ExecuteCLRAction
    
    ExecuteRecordOperation
    
    ShowAddDataForm
    
    ShowDataForm
    
    ShowPage
    
    ShowReport
    
    StartBusinessProcess
    
    ActionGroup
    
    BrowseQueryResults
    
    RunBusinessProcess
    
    ExecuteCustomSectionMethod
    
    StartTaskWizard
End Enum

''' <summary>
''' This shares the bb_dorvetec_commontypes namespace with ActionItemType, while the enums that
''' follow use the service's API namespace. Moving an enum between the two stops its values from
''' matching.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225")>  _
Public Enum ActionQueryType
    
    ''' <summary>
    ''' None is 0, so an ActionQueryType field that is never assigned holds None and serializes as
    ''' that name.
    ''' </summary>
    None
    
    AdHocQuery
    
    SmartQuery
End Enum

''' <summary>
''' XmlSerializer matches this enum by name within the service's API namespace, so the text in the
''' payload must equal a member name exactly.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225")>  _
Public Enum ActiveXScriptType
    
    SqlAgentJob
    
    WsfScriptOnly
    
    WsfWithXml
End Enum

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225")>  _
Public Enum AdHocQuerySecurityLevel
    
    AllRoles
    
    SelectedRoles
    
    ''' <summary>
    ''' The brackets escape the Visual Basic keyword; the member's name is still Private, and that
    ''' is the text XmlSerializer writes and expects.
    ''' </summary>
    [Private]
End Enum

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225")>  _
Public Enum AdHocQueryUserGrantedSecurityType
    
    ''' <summary>
    ''' Run is 0 and Edit is 1, so an unassigned value of this type means Run.
    ''' </summary>
    Run
    
    Edit
End Enum

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225")>  _
Public Enum AggregateType
    
    ''' <summary>
    ''' Values run from None at 0 to Average at 5, and None is the default for an unset field.
    ''' </summary>
    None
    
    Count
    
    Sum
    
    Min
    
    Max
    
    Average
End Enum
