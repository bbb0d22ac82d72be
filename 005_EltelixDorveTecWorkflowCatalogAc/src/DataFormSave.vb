' Saves a data form through the web service. InitializeRequest gathers the form ID, record IDs,
' form item, upload key, processing flags, timestamp and security context into a
' DataFormSaveRequest. The Begin and End overrides then run the asynchronous DataFormSave call and
' hand back its reply. Only FormID is required; the rest are optional and are copied without
' checks.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

<ActivityToolboxInfo("Eltelix Web Service Activities", _
											 GetType(DataFormSave), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png"), _
	Designer(GetType(DataFormSaveDesigner))> _
Public NotInheritable Class DataFormSave
	Inherits AsyncWebServiceActivity(Of DataFormSaveRequest, DataFormSaveReply)

#Region " State "

	<RequiredArgument> _
	Public Property FormID As InArgument(Of Guid)

	Public Property ContextRecordID As InArgument(Of String)

	Public Property ChangeAgentProcessName As InArgument(Of String)

	''' <summary>
	''' The form item is passed to the request as is; the activity neither builds nor validates it.
	''' </summary>
	Public Property DataFormItem As InArgument(Of DataFormItem)

	Public Property FileUploadKey As InArgument(Of Guid)

	''' <summary>
    ''' Record ID to update.
    ''' </summary>
	Public Property RecordId As InArgument(Of String)

	Public Property ProcessCreditCards As InArgument(Of Boolean)

	Public Property ProcessWorkflowTriggers As InArgument(Of Boolean)

	''' <summary>
	''' Security context to use for saving data.
	''' </summary>
	Public Property SecurityContext As InArgument(Of RequestSecurityContext)

	''' <summary>Timestamp of record to update.</summary>
	Public Property TsLong As InArgument(Of Long)

#End Region

#Region " Overrides "

	Protected Overrides Sub InitializeRequest( _
		context As System.Activities.AsyncCodeActivityContext, _
		request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormSaveRequest, _
		provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)

		request.ContextRecordID = Me.ContextRecordID.Get(context)
		request.ChangeAgentProcessName = Me.ChangeAgentProcessName.Get(context)
		request.DataFormItem = Me.DataFormItem.Get(context)
		request.FileUploadKey = Me.FileUploadKey.Get(context)
		request.FormID = Me.FormID.Get(context)
		' RecordId maps to the request's ID property here, not to a RecordID property as in
		' DataFormLoad.
		request.ID = Me.RecordId.Get(context)
		request.ProcessCreditCards = Me.ProcessCreditCards.Get(context)
		request.ProcessWorkflowTriggers = Me.ProcessWorkflowTriggers.Get(context)
		' The Long timestamp is copied into the request's TSLong field exactly as the workflow
		' supplies it.
		request.TSLong = Me.TsLong.Get(context)
		request.SecurityContext = Me.SecurityContext.Get(context)

	End Sub

	Protected Overrides Function BeginWebServiceRequest( _
		svc As DorveTecWebService, _
		request As DataFormSaveRequest, _
		callback As AsyncCallback, _
		state As Object) As IAsyncResult

		' Starts the save with the supplied callback and state. The resulting IAsyncResult must be
		' passed to EndWebServiceRequest to get the reply.
		Return svc.BeginDataFormSave(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest( _
		svc As DorveTecWebService, _
		result As IAsyncResult) As DataFormSaveReply

		Return svc.EndDataFormSave(result)
	End Function

#End Region

End Class
