' Static entry point for loading the ad hoc query hierarchy edit form, fixed to one constant spec
' id. A caller either calls the one-argument LoadData, which builds the request from the provider
' and spec id, or passes its own request to the two-argument LoadData. Both paths fetch typed
' AdHocQueryHierarchyEditFormData through DataFormServices.GetFormData.
Option Strict Off
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.TopLevel
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class AdHocQueryHierarchyEditForm
        
        ''' <summary>
        ''' The private constructor blocks instances, so callers use only the shared members.
        ''' </summary>
        Private Sub New()
        End Sub
        
        ''' <summary>
        ''' Every load request built here is tied to this spec id.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("eb66c63e-113e-488d-abe8-bae20c76f71b")
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                SpecId = AdHocQueryHierarchyEditForm._specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            CreateLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As AdHocQueryHierarchyEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            LoadData = LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As AdHocQueryHierarchyEditFormData
            LoadData = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AdHocQueryHierarchyEditFormData)(provider, request)
        End Function
        
    End Class
End Namespace
