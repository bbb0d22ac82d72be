' Loads the business process page expression view form into
' BusinessProcessPageExpressionViewFormData through shared members, with a private constructor
' that prevents instances. LoadData by record ID validates the ID, builds a request from
' CreateRequest, sets RecordID and hands it to the request overload. That overload calls
' DataFormServices.GetFormData.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BusinessProcess

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessPageExpressionViewForm
        
#Region "Fields"
        Private Shared ReadOnly _specId As Guid
#End Region


#Region "Constructors"
    Private Sub New()
        MyBase.New
    End Sub
#End Region


#Region "Static Properties"
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
#End Region


#Region "Static Methods"
    ''' <summary>
    ''' The returned request already carries this form's spec ID. Only RecordID or other request
    ''' settings need to be supplied before loading.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BusinessProcessPageExpressionViewFormData
        ' The ID is checked first, so no request is built for an ID this check rejects.
        Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Takes the request as given and returns GetFormData's result typed to
    ''' BusinessProcessPageExpressionViewFormData.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BusinessProcessPageExpressionViewFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of  _
                BusinessProcessPageExpressionViewFormData)(provider, request)
    End Function
#End Region

End Class

End Namespace
