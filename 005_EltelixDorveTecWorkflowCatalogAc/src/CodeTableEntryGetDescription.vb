' Looks up the description of one code table entry from the table name and the entry ID, both of
' which are required. The base class builds the proxy, starts and ends the call, times it and
' returns the typed reply as the activity result.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Xaml
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.MetaDataDrivenDesigner)), ActivityToolboxInfo("Eltelix Web Service Activities", GetType(CodeTableEntryGetDescription), "Eltelix.DorveTec.Workflow.CatalogActivities.codetablespecToolbox.png")>
Public NotInheritable Class CodeTableEntryGetDescription
	Inherits AsyncWebServiceActivity(Of CodeTableEntryGetDescriptionRequest, CodeTableEntryGetDescriptionReply)

	#Region "Arguments "

	<RequiredArgument>
	Public Property CodeTableName As InArgument(Of String)

	<RequiredArgument>
	Public Property EntryId As InArgument(Of Guid)

	#End Region

	Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As CodeTableEntryGetDescriptionRequest, provider As DorveTecWebServiceProvider)
		request.CodeTableName = CodeTableName.Get(context)
		' An unbound EntryId is rejected by RequiredArgument validation, so Guid.Empty is sent
		' only when the argument is explicitly bound to it.
		request.ID = EntryId.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest(svc As ServiceProxy.DorveTecWebService, request As CodeTableEntryGetDescriptionRequest, callback As AsyncCallback, state As Object) As IAsyncResult
		Return svc.BeginCodeTableEntryGetDescription(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest(svc As ServiceProxy.DorveTecWebService, result As IAsyncResult) As CodeTableEntryGetDescriptionReply
		' EndExecute passes the proxy saved at begin time, so the reply is read from the same
		' instance that started the call.
		Return svc.EndCodeTableEntryGetDescription(result)
	End Function

End Class
