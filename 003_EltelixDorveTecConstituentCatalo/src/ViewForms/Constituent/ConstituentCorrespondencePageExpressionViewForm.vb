Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
'''<summary>
''' Represents a form for loading field values from the ConstituentCorrespondencePageExpressionViewForm data form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class ConstituentCorrespondencePageExpressionViewForm
    
    ''' <summary>
    ''' The private constructor keeps the class from being created. It is used only through its
    ''' shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' CreateRequest reads this id, so changing it changes which form every request loads.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("3ec94116-de11-4602-b953-4f2e4a3de206")
    
    '''<summary>
    '''Returns the Guid of the data form.
    '''</summary>
    Public Shared ReadOnly Property SpecId() As Global.System.Guid
        Get
            Return _specId
        End Get
    End Property
    
    '''<summary>
    '''Creates a data form load request.
    '''</summary>
    '''<returns>Returns a data form load request</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    '''<summary>
    '''Returns the data form's field values for the given record ID.
    '''</summary>
    '''<param name="recordId">Id of the record to load the data form for.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondencePageExpressionViewFormData
        ' The id is validated before the request is built. The request overload below skips this
        ' check.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function
    
    '''<summary>
    '''Returns the data form's field values for the given request.
    '''</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentCorrespondencePageExpressionViewFormData
        ' No record id validation happens here. The caller's request is sent as given.
        Return DataFormServices.GetFormData(Of ConstituentCorrespondencePageExpressionViewFormData)(provider, request)
    End Function
    
End Class

End Namespace
