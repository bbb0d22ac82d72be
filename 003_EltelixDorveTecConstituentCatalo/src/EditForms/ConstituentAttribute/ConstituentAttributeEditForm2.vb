' Fetches the saved values of one constituent attribute edit form as typed
' ConstituentAttributeEditForm2Data. A load request is first built from the provider and the
' shared spec identifier. The record-ID overload of LoadData sets RecordID on that request and
' passes it on to the request overload, which asks DataFormServices for the typed result. The
' class has only shared members and a private constructor, so it is never instantiated.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentAttribute
    
    #Region "ConstituentAttributeEditForm2"
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentAttributeEditForm2
        
        Private Shared ReadOnly _specId As System.Guid
        
        #Region "Private Constructors"
        
        Private Sub New()
        End Sub
        #End Region
        
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Callers that need more than a record ID can take this request, adjust it, and then pass
        ''' it to the second LoadData overload.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Any RecordID already on the request is replaced by recordID before the request is sent.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentAttributeEditForm2Data
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentAttributeEditForm2Data
            Return DataFormServices.GetFormData(Of ConstituentAttributeEditForm2Data)(provider, request)
        End Function
    End Class
    
    #End Region
    
End Namespace
