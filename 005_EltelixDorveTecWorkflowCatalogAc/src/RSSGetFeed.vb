' Requests an RSS feed for a data list from the web service as an asynchronous workflow activity.
' InitializeRequest copies each workflow argument onto the matching request field.
' BeginWebServiceRequest and EndWebServiceRequest then start and finish the proxy call, which
' produces the feed reply. Only DataListId is required, and the other inputs go through as
' whatever the workflow binds.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.ServiceModel
Imports Eltelix.DorveTec.XmlTypes
Imports System.Activities.Presentation
Imports Eltelix.DorveTec.WebAPI

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(RSSGetFeed), "Eltelix.DorveTec.Workflow.CatalogActivities.rss_feedToolbox.png")> _
<Designer(GetType(MetaDataDrivenDesigner))> _
Public NotInheritable Class RSSGetFeed
    Inherits AsyncWebServiceActivity(Of RSSGetFeedRequest, RSSGetFeedReply)

    <RequiredArgument()> Public Property DataListId As InArgument(Of Guid)
    Public Property ContextRecordId As InArgument(Of String)
    ''' <summary>
    ''' The form item is assigned as is to the request's Parameters field.
    ''' </summary>
    Public Property Parameters As InArgument(Of DataForms.DataFormItem)
    ''' <summary>
    ''' The feed and item page, tab and ID inputs are forwarded unchanged. None is checked here, so
    ''' any combination the workflow binds reaches the service.
    ''' </summary>
    Public Property FeedPageID As InArgument(Of Guid)
    Public Property FeedTabID As InArgument(Of Guid)
    Public Property ItemID As InArgument(Of Guid)
    Public Property ItemIDField As InArgument(Of String)
    Public Property ItemPageID As InArgument(Of Guid)
    Public Property ItemTabID As InArgument(Of Guid)
    Public Property LinkUrl As InArgument(Of String)
    Public Property RenderForShell As InArgument(Of Boolean)

    Protected Overrides Sub InitializeRequest(context As System.Activities.AsyncCodeActivityContext, request As RSSGetFeedRequest, provider As DorveTecWebServiceProvider)
        request.DataListID = Me.DataListId.Get(context)
        request.ContextRecordID = Me.ContextRecordId.Get(context)
        request.Parameters = Me.Parameters.Get(context)
        request.FeedPageID = Me.FeedPageID.Get(context)
        request.FeedTabID = Me.FeedTabID.Get(context)
        request.ItemID = Me.ItemID.Get(context)
        request.ItemIDField = Me.ItemIDField.Get(context)
        request.ItemPageID = Me.ItemPageID.Get(context)
        request.ItemTabID = Me.ItemTabID.Get(context)
        request.LinkUrl = Me.LinkUrl.Get(context)
        request.RenderForShell = Me.RenderForShell.Get(context)
    End Sub

    ''' <summary>
    ''' EndWebServiceRequest must receive the IAsyncResult returned here in order to collect the
    ''' RSSGetFeedReply.
    ''' </summary>
    Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As RSSGetFeedRequest, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginRSSGetFeed(request, callback, state)
    End Function

    Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As RSSGetFeedReply
        Return svc.EndRSSGetFeed(result)
    End Function
End Class
