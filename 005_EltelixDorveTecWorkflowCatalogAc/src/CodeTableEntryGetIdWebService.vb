' Finds a code table entry's ID from the table name and the entry's description, both of which are
' required inputs. The inputs go onto the request, and the base class runs the asynchronous call
' and returns the reply unchanged as the activity result.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Xaml
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.MetaDataDrivenDesigner)), ActivityToolboxInfo("Eltelix Web Service Activities", GetType(CodeTableEntryGetIdWebService), "Eltelix.DorveTec.Workflow.CatalogActivities.codetablespecToolbox.png")>
Public NotInheritable Class CodeTableEntryGetIdWebService
	Inherits AsyncWebServiceActivity(Of CodeTableEntryGetIDRequest, CodeTableEntryGetIDReply)

	#Region "Arguments "

	<RequiredArgument>
	Public Property CodeTableName As InArgument(Of String)

	<RequiredArgument>
	Public Property Description As InArgument(Of String)

	#End Region

	Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As CodeTableEntryGetIDRequest, provider As DorveTecWebServiceProvider)
		request.CodeTableName = CodeTableName.Get(context)
		' The description string is passed on without trimming or case changes.
		request.Description = Description.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest(svc As ServiceProxy.DorveTecWebService, request As CodeTableEntryGetIDRequest, callback As AsyncCallback, state As Object) As IAsyncResult
		' Callback and state are forwarded untouched so that completion returns to the base
		' class's EndExecute.
		Return svc.BeginCodeTableEntryGetID(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest(svc As ServiceProxy.DorveTecWebService, result As IAsyncResult) As CodeTableEntryGetIDReply
		Return svc.EndCodeTableEntryGetID(result)
	End Function

End Class
