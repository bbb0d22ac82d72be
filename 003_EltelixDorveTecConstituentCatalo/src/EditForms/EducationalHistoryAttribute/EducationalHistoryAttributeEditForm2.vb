' Loads the stored values of one educational history attribute edit form from the web service into
' an EducationalHistoryAttributeEditForm2Data object. The record-ID overload of LoadData builds a
' request through CreateLoadRequest, sets its RecordID and hands it to the request overload, which
' calls DataFormServices.GetFormData. Every request is keyed by the shared spec ID, and the data
' class returns the same value as its form instance ID, so the two classes work as a pair.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.EducationalHistoryAttribute
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EducationalHistoryAttributeEditForm2
        
        ''' <summary>
        ''' Spec key that CreateLoadRequest sends to the service; the data class also returns it
        ''' from DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Private, so the class is never instantiated and is used only through its shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        '''<summary>
        '''Creates the load request for the <see cref="EducationalHistoryAttributeEditForm2" /> form.
        '''</summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        '''Loads data for the <see cref="EducationalHistoryAttributeEditForm2" /> form.
        '''</summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As EducationalHistoryAttributeEditForm2Data
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' RecordID picks which stored record is loaded; anything else on the request stays as
            ' CreateLoadRequest built it.
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        '''<summary>
        '''Loads data for the <see cref="EducationalHistoryAttributeEditForm2" /> form.
        '''</summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EducationalHistoryAttributeEditForm2Data
            ' Callers that need more request settings than a record ID can build the request
            ' themselves and pass it in here.
            Return WebAPI.DataFormServices.GetFormData(Of EducationalHistoryAttributeEditForm2Data)(provider, request)
        End Function
    End Class
    
End Namespace
