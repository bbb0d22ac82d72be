' Updates one entry of a code table by copying the workflow's arguments into a
' CodeTableEntryUpdateRequest and sending it through the web service asynchronously.
' InitializeRequest fills the request from the activity context. BeginWebServiceRequest starts the
' call with the supplied callback and state. EndWebServiceRequest completes the call with the
' IAsyncResult from that start and returns the reply.
Imports System.Activities
Imports System.ComponentModel
Imports System.Security.Permissions
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

''' <summary>
''' Updates a code table entry.
''' </summary>
<Designer(GetType(MetaDataDrivenDesigner)), _
 ActivityToolboxInfo("Eltelix Web Service Activities", _
                     GetType(CodeTableEntryUpdate), _
                     "Eltelix.DorveTec.Workflow.CatalogActivities.codetablespecToolbox.png")> _
Public NotInheritable Class CodeTableEntryUpdate
	Inherits AsyncWebServiceActivity(Of _
			                             CodeTableEntryUpdateRequest, _
			                             CodeTableEntryUpdateReply)

#Region " Arguments "
		''' <summary>
		''' CodeTableID and CodeTableName sit in separate overload groups, so workflow validation
		''' lets a designer identify the table by either the ID or the name. The required flag
		''' applies only within the chosen group.
		''' </summary>
		<OverloadGroup("CodeTableID"), RequiredArgument()> _
		Public Property CodeTableID As InArgument(Of Guid)
		<OverloadGroup("CodeTableName"), RequiredArgument()> _
		Public Property CodeTableName As InArgument(Of String)
		Public Property CodeTableSiteFilter As InArgument(Of CodeTableSiteFilter)
		Public Property EntryId As InArgument(Of Guid)
	''' <summary>
	''' Description belongs to no overload group, so it must be bound whichever way the table is
	''' identified.
	''' </summary>
	<RequiredArgument()> _
	Public Property Description As InArgument(Of String)
		Public Property Inactive As InArgument(Of Boolean)
		Public Property Sequence As InArgument(Of Integer)
#End Region

#Region " Overrides "
	Protected Overrides Sub InitializeRequest( _
		context As System.Activities.AsyncCodeActivityContext, _
		request As CodeTableEntryUpdateRequest, _
		provider As DorveTecWebServiceProvider)
			request.CodeTableID = Me.CodeTableID.Get(context)
			request.CodeTableName = Me.CodeTableName.Get(context)
			request.ID = Me.EntryId.Get(context)
			request.Description = Me.Description.Get(context)
			request.Inactive = Me.Inactive.Get(context)
			' Sequence is copied only when an expression is bound, so leaving it unset keeps the
			' request's own Sequence value instead of overwriting it; binding it to 5 sends 5.
			If Me.Sequence.Expression IsNot Nothing Then
				request.Sequence = Me.Sequence.Get(context)
			End If
			request.CodeTableSiteFilter = Me.CodeTableSiteFilter.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest( _
		svc As DorveTecWebService, _
		request As CodeTableEntryUpdateRequest, _
		callback As AsyncCallback, _
		state As Object) As IAsyncResult
			Return svc.BeginCodeTableEntryUpdate(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest( _
		svc As DorveTecWebService, _
		result As IAsyncResult) As CodeTableEntryUpdateReply
			Return svc.EndCodeTableEntryUpdate(result)
	End Function
#End Region

End Class
