Namespace EditForms.ConstituentInteraction
  
    Public NotInheritable Class InteractionEditForm4Codes
        Private Sub New()
        End Sub
        
        Public Shared Function STATUSCODEVALUES_GetList() As String()
            Dim returnData(3) As String
            returnData(0) = "Pending"
            returnData(1) = "Completed"
            returnData(2) = "Canceled"
            returnData(3) = "Declined"
            Return returnData
        End Function
        
        Public Shared Function STATUSCODEVALUES_GetId(ByVal description As String) As InteractionEditForm4Data.STATUSCODEVALUES
            Select Case description
                Case "Pending"
                    Return InteractionEditForm4Data.STATUSCODEVALUES.Pending
                Case "Completed"
                    Return InteractionEditForm4Data.STATUSCODEVALUES.Completed
                Case "Canceled"
                    Return InteractionEditForm4Data.STATUSCODEVALUES.Canceled
                Case "Declined"
                    Return InteractionEditForm4Data.STATUSCODEVALUES.Declined
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        Public Shared Function STATUSCODEVALUES_GetDescription(ByVal id As InteractionEditForm4Data.STATUSCODEVALUES) As String
            Select Case id
                Case InteractionEditForm4Data.STATUSCODEVALUES.Pending
                    Return "Pending"
                Case InteractionEditForm4Data.STATUSCODEVALUES.Completed
                    Return "Completed"
                Case InteractionEditForm4Data.STATUSCODEVALUES.Canceled
                    Return "Canceled"
                Case InteractionEditForm4Data.STATUSCODEVALUES.Declined
                    Return "Declined"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class InteractionEditForm4
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return InteractionEditForm4._specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, InteractionEditForm4._specId)
        End Function
        
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As InteractionEditForm4Data
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = InteractionEditForm4.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return InteractionEditForm4.LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As InteractionEditForm4Data
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of InteractionEditForm4Data)(provider, request)
        End Function
    End Class
End Namespace
