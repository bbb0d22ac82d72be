' A workflow activity that loads a data list by its ID through the web service. It copies the list
' ID, the parameters and the security context into a SimpleDataListLoadRequest, sends it with the
' proxy's asynchronous Begin/End pair, and reports the number of returned rows through
' GetRowCount.
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(SimpleDataListLoad), "Eltelix.DorveTec.Workflow.CatalogActivities.simpledatalistspecToolbox.png")> _
<Designer(GetType(MetaDataDrivenDesigner))> _
Public NotInheritable Class SimpleDataListLoad
  Inherits AsyncWebServiceActivity(Of SimpleDataListLoadRequest, SimpleDataListLoadReply)

  ''' <summary>
  ''' RequiredArgument makes workflow validation fail when no list ID is bound.
  ''' </summary>
  <RequiredArgument()> _
  Public Property SimpleDataListId As InArgument(Of Guid)

  Public Property Parameters As InArgument(Of DataFormItem)

  Public Property SecurityContext As InArgument(Of RequestSecurityContext)

  Protected Overrides Sub InitializeRequest(context As System.Activities.AsyncCodeActivityContext, request As SimpleDataListLoadRequest, provider As DorveTecWebServiceProvider)

    request.DataListID = SimpleDataListId.Get(context)
    request.Parameters = Parameters.Get(context)
    request.SecurityContext = SecurityContext.Get(context)

  End Sub

  Protected Overrides Function BeginWebServiceRequest(svc As ServiceProxy.DorveTecWebService, request As SimpleDataListLoadRequest, callback As System.AsyncCallback, state As Object) As System.IAsyncResult

    Return svc.BeginSimpleDataListLoad(request, callback, state)
  End Function

  Protected Overrides Function EndWebServiceRequest(svc As ServiceProxy.DorveTecWebService, result As System.IAsyncResult) As SimpleDataListLoadReply

    Return svc.EndSimpleDataListLoad(result)

  End Function

  ''' <summary>
  ''' A reply whose Rows array is Nothing counts as 0 rows instead of failing; a reply with 5 rows
  ''' gives 5. The reply itself is not checked for Nothing.
  ''' </summary>
  Protected Overrides Function GetRowCount(reply As ServiceProxy.SimpleDataListLoadReply) As Integer
    If (reply.Rows IsNot Nothing) Then
      Return reply.Rows.Length
    End If
    Return 0
  End Function

End Class
