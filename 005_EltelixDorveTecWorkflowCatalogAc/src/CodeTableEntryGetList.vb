' Fetches the entries of a named code table, with flags for inactive entries, cache refresh, sort
' method and entry security. The flags are copied to the request, and the base class performs and
' times the call, returning the reply as the result. There is no GetRowCount override, so the
' timing record has no NumberOfRows even though the reply is a list.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Xaml
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.MetaDataDrivenDesigner)), ActivityToolboxInfo("Eltelix Web Service Activities", GetType(CodeTableEntryGetList), "Eltelix.DorveTec.Workflow.CatalogActivities.codetablespecToolbox.png")>
Public NotInheritable Class CodeTableEntryGetList
	Inherits AsyncWebServiceActivity(Of CodeTableEntryGetListRequest, CodeTableEntryGetListReply)

	#Region "Arguments "

	<RequiredArgument>
	Public Property CodeTableName As InArgument(Of String)

	Public Property IncludeInactive As InArgument(Of Boolean)

	Public Property RefreshCache As InArgument(Of Boolean)

	Public Property ReturnListSortMethod As InArgument(Of Boolean)

	Public Property UseCodeTableEntrySecurity As InArgument(Of Boolean)

	#End Region

	Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As CodeTableEntryGetListRequest, provider As DorveTecWebServiceProvider)
		request.CodeTableName = CodeTableName.Get(context)
		' Unbound Boolean inputs are sent as False.
		request.IncludeInactive = IncludeInactive.Get(context)
		request.RefreshCache = RefreshCache.Get(context)
		request.ReturnListSortMethod = ReturnListSortMethod.Get(context)
		' UseCodeTableEntrySecurity is set only when it is bound, so an unbound input keeps the
		' request's value as created instead of forcing False.
		If Me.UseCodeTableEntrySecurity.Expression IsNot Nothing Then request.UseCodeTableEntrySecurity = Me.UseCodeTableEntrySecurity.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest(svc As ServiceProxy.DorveTecWebService, request As CodeTableEntryGetListRequest, callback As AsyncCallback, state As Object) As IAsyncResult
		Return svc.BeginCodeTableEntryGetList(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest(svc As ServiceProxy.DorveTecWebService, result As IAsyncResult) As CodeTableEntryGetListReply
		Return svc.EndCodeTableEntryGetList(result)
	End Function

End Class
