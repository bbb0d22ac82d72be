' Loads one data form's values from the web service for a record, keyed by a single form
' specification identifier that is set once when the class is first used. A record ID is wrapped
' in a load request built for that identifier, or a caller can supply their own request; both
' paths end in one generic fetch that returns typed form data.
Option Strict On
Option Explicit On

Namespace EditForms.Relationship
   
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class RelationshipIndividualToOrganizationEditForm3
   
      Private Shared ReadOnly _specId As System.Guid
      
      ''' <summary>
      ''' The private constructor keeps the class from being instantiated, so only its shared
      ''' members are used.
      ''' </summary>
      Private Sub New()
         MyBase.New()
      End Sub
      
      Public Shared ReadOnly Property SpecId() As System.Guid
         Get
            Return _specId
         End Get
      End Property
      
      Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
         Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, RelationshipIndividualToOrganizationEditForm3._specId)
      End Function
      
      Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToOrganizationEditForm3Data
         Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RelationshipIndividualToOrganizationEditForm3.CreateLoadRequest(provider)
         ' The request already carries the spec identifier from CreateLoadRequest, so only the
         ' record ID is added here.
         request.RecordID = recordID
         Return RelationshipIndividualToOrganizationEditForm3.LoadData(provider, request)
      End Function
      
      ''' <summary>
      ''' A caller-built request is passed through unchanged, and its spec identifier is not checked
      ''' against this form's.
      ''' </summary>
      Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToOrganizationEditForm3Data
         Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToOrganizationEditForm3Data)(provider, request)
      End Function
      
      ''' <summary>
      ''' Runs once before any shared member is used, so _specId is set before CreateLoadRequest or
      ''' SpecId reads it.
      ''' </summary>
      Shared Sub New()
         RelationshipIndividualToOrganizationEditForm3._specId = New System.Guid("2397db21-a750-4288-9eb5-539a66ec9801")
      End Sub
      
   End Class
   
End Namespace
