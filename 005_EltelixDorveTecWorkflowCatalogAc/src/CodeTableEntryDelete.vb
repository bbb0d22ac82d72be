' Deletes one code table entry, identified by EntryId within a table chosen either by ID or by
' name through alternative overload groups. The inputs are copied to the request, and the base
' class runs the call and handles timing and cancellation.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Xaml
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.MetaDataDrivenDesigner)), ActivityToolboxInfo("Eltelix Web Service Activities", GetType(CodeTableEntryDelete), "Eltelix.DorveTec.Workflow.CatalogActivities.codetablespecToolbox.png")>
Public NotInheritable Class CodeTableEntryDelete
	Inherits AsyncWebServiceActivity(Of CodeTableEntryDeleteRequest, CodeTableEntryDeleteReply)

	#Region "Arguments "

	<OverloadGroup("CodeTableID"), RequiredArgument>
	Public Property CodeTableID As InArgument(Of Guid)

	<OverloadGroup("CodeTableName"), RequiredArgument>
	Public Property CodeTableName As InArgument(Of String)

	<RequiredArgument>
	Public Property EntryId As InArgument(Of Guid)

	#End Region

	Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As CodeTableEntryDeleteRequest, provider As DorveTecWebServiceProvider)
		' Both table identifiers are sent even though only one overload group is bound, so the
		' unbound one carries Guid.Empty or Nothing.
		request.CodeTableID = CodeTableID.Get(context)
		request.CodeTableName = CodeTableName.Get(context)
		request.ID = EntryId.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest(svc As ServiceProxy.DorveTecWebService, request As CodeTableEntryDeleteRequest, callback As AsyncCallback, state As Object) As IAsyncResult
		' Callback and state pass straight through so that the runtime's completion reaches
		' EndExecute in the base class.
		Return svc.BeginCodeTableEntryDelete(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest(svc As ServiceProxy.DorveTecWebService, result As IAsyncResult) As CodeTableEntryDeleteReply
		Return svc.EndCodeTableEntryDelete(result)
	End Function

End Class
