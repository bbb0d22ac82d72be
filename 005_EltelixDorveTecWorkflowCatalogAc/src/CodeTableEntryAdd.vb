' Adds an entry to a code table through the asynchronous service activity base. The table is
' identified either by ID or by name, which are two overload groups the designer validates as
' alternatives. The remaining inputs are copied onto the request before the call starts. There is
' no GetRowCount override, so the timing record carries no row count.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Xaml
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.MetaDataDrivenDesigner)), ActivityToolboxInfo("Eltelix Web Service Activities", GetType(CodeTableEntryAdd), "Eltelix.DorveTec.Workflow.CatalogActivities.codetablespecToolbox.png")>
Public NotInheritable Class CodeTableEntryAdd
	Inherits AsyncWebServiceActivity(Of CodeTableEntryAddRequest, CodeTableEntryAddReply)

	#Region "Arguments "

	<OverloadGroup("CodeTableID"), RequiredArgument>
	Public Property CodeTableID As InArgument(Of Guid)

	<OverloadGroup("CodeTableName"), RequiredArgument>
	Public Property CodeTableName As InArgument(Of String)

	Public Property CodeTableSiteFilter As InArgument(Of CodeTableSiteFilter)

	Public Property EntryId As InArgument(Of Guid)

	<RequiredArgument>
	Public Property Description As InArgument(Of String)

	Public Property Inactive As InArgument(Of Boolean)

	Public Property Sequence As InArgument(Of Integer)

	#End Region

	Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As CodeTableEntryAddRequest, provider As DorveTecWebServiceProvider)
		' Both identifiers are copied, and the one left unbound yields its type default
		' (Guid.Empty or Nothing).
		request.CodeTableID = CodeTableID.Get(context)
		request.CodeTableSiteFilter = CodeTableSiteFilter.Get(context)
		request.Description = Description.Get(context)
		request.CodeTableName = CodeTableName.Get(context)
		' EntryId is optional, and when it is unbound Guid.Empty is sent.
		request.ID = EntryId.Get(context)
		request.Inactive = Inactive.Get(context)
		' Sequence is set only when it is bound and otherwise keeps the request's value as
		' created, whereas Inactive is always sent and defaults to False.
		If Me.Sequence.Expression IsNot Nothing Then request.Sequence = Me.Sequence.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest(svc As ServiceProxy.DorveTecWebService, request As CodeTableEntryAddRequest, callback As AsyncCallback, state As Object) As IAsyncResult
		Return svc.BeginCodeTableEntryAdd(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest(svc As ServiceProxy.DorveTecWebService, result As IAsyncResult) As CodeTableEntryAddReply
		Return svc.EndCodeTableEntryAdd(result)
	End Function

End Class
