Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

#Region "RecordTypePageExpressionViewForm"

Namespace ViewForms.RecordType
    
    '''<summary>
    ''' Object to interact with a Data Form with the name Platform_Catalog_RecordType_PageExpression_ViewForm.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RecordTypePageExpressionViewForm
        
        ''' <summary>
        ''' No instances are made; the class only holds the form id and Shared load helpers.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Unique identifier for the Platform_Catalog_RecordType_PageExpression_ViewForm Data Form.
        '''</summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        '''<summary>
        ''' Creates a preconfigured DataFormLoadRequest for use with a FormServices object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<returns>Newly create DataFormLoadRequest for the Data Form Platform_Catalog_RecordType_PageExpression_ViewForm.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Only the form id is set here. RecordID is left for the caller, or for the recordId
            ' overload, to fill.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_RecordType_PageExpression_ViewForm and returns the RecordTypePageExpressionViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="recordId">Unique id of the record to load the Platform_Catalog_RecordType_PageExpression_ViewForm data form.</param>
        '''<returns>RecordTypePageExpressionViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RecordTypePageExpressionViewFormData
            ' The id is checked before any request exists, so a rejected id never reaches the web
            ' service.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = RecordTypePageExpressionViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return RecordTypePageExpressionViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_RecordType_PageExpression_ViewForm and returns the RecordTypePageExpressionViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="request">Request object already prepared for the load operation.</param>
        '''<returns>RecordTypePageExpressionViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RecordTypePageExpressionViewFormData
            ' The prepared request is sent unchanged and its RecordID is not checked on this path.
            Return DataFormServices.GetFormData(Of RecordTypePageExpressionViewFormData)(provider, request)
        End Function
        
        ''' <summary>
        ''' This is the single form id used by CreateRequest and by
        ''' RecordTypePageExpressionViewFormData.DataFormInstanceID. Changing it retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("c8782f7f-c416-4f12-8595-a1d723915b1d")
    End Class
    
#End Region
    
    #Region "RecordTypePageExpressionViewFormData"
    
    '''<summary>
    ''' Object containing the specific values of a Platform_Catalog_RecordType_PageExpression_ViewForm Data Form.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RecordTypePageExpressionViewFormData
        Inherits ViewFormData
        
        #Region "Class Members"
        
        ''' <summary>
        ''' Starts as Nothing and stays so unless the form returns NAME.
        ''' </summary>
        Private _NAME As String
        
        #End Region
        
        #Region "Properties"
        
        'Name
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        #End Region
        
        #Region "Constructors"
        
        '''<summary>
        ''' Creates a new RecordTypePageExpressionViewFormData object.
        '''</summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Creates a new RecordTypePageExpressionViewFormData object based on the DataFormLoadReply.
        '''</summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' A null reply or a missing item leaves NAME as Nothing instead of raising an error.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
                Return
            End If
        End Sub
        
        '''<summary>
        ''' Creates a new RecordTypePageExpressionViewFormData object based on the XML representation of a DataFormItem.
        '''</summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            ' Calls the string overload inherited from ViewFormData, not the DataFormItem override
            ' below.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        #End Region
        
        #Region "Base Class Implementations"
        
        '''<summary>
        ''' Gets the Platform_Catalog_RecordType_PageExpression_ViewForm Data Form's unique identifier.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reads the loader's SpecId so both classes name the same form.
                Return RecordTypePageExpressionViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        ''' Sets the class level members from a Data Form.
        '''</summary>
        '''<param name="dfi">Instance of a Data Form Item for Platform_Catalog_RecordType_PageExpression_ViewForm.</param>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim newValue As Object = Nothing
            
            Dim tempDfv As DataFormFieldValue = Nothing
            
            Dim tempString As String = Nothing
            
            'Name
            tempString = Nothing
            ' NAME is assigned only on a successful lookup; otherwise any earlier value is kept.
            If (dfi.TryGetValueForPropertyAssignment("NAME", tempString)) Then
                Me.NAME = tempString
            End If
            
        End Sub
        
        '''<summary>
        ''' Sets the class level members from a Data Form Item.
        '''</summary>
        '''<param name="dataFormItem">Instance of a Data Form Item for Platform_Catalog_RecordType_PageExpression_ViewForm.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Forwards to SetValues, so the reply constructor and this override map fields the
            ' same way.
            Me.SetValues(dataFormItem)
        End Sub
        
        #End Region
        
    End Class
    
#End Region
    
End Namespace
