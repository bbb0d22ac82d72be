Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

#Region "ReportPageExpressionViewForm"

Namespace ViewForms.Report
    
    '''<summary>
    ''' Object to interact with a Data Form with the name Platform_Catalog_Report_PageExpression_ViewForm.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ReportPageExpressionViewForm
        
        ''' <summary>
        ''' No instances are made; the class only holds the form id and Shared load helpers.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Unique identifier for the Platform_Catalog_Report_PageExpression_ViewForm Data Form.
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
        '''<returns>Newly create DataFormLoadRequest for the Data Form Platform_Catalog_Report_PageExpression_ViewForm.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Only the form id is set here; RecordID is the caller's to fill.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_Report_PageExpression_ViewForm and returns the ReportPageExpressionViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="recordId">Unique id of the record to load the Platform_Catalog_Report_PageExpression_ViewForm data form.</param>
        '''<returns>ReportPageExpressionViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportPageExpressionViewFormData
            ' The id is checked before a request exists, so a rejected id causes no service call.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = ReportPageExpressionViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return ReportPageExpressionViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_Report_PageExpression_ViewForm and returns the ReportPageExpressionViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="request">Request object already prepared for the load operation.</param>
        '''<returns>ReportPageExpressionViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ReportPageExpressionViewFormData
            ' The request is sent as given; its RecordID is not checked on this path.
            Return DataFormServices.GetFormData(Of ReportPageExpressionViewFormData)(provider, request)
        End Function
        
        ''' <summary>
        ''' This is the form id used by CreateRequest and by
        ''' ReportPageExpressionViewFormData.DataFormInstanceID. Changing it retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("6dde1899-3967-4fd9-b81c-bb7bce2c42ae")
    End Class
    
#End Region
    
    #Region "ReportPageExpressionViewFormData"
    
    '''<summary>
    ''' Object containing the specific values of a Platform_Catalog_Report_PageExpression_ViewForm Data Form.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ReportPageExpressionViewFormData
        Inherits ViewFormData
        
        #Region "Class Members"
        
        ''' <summary>
        ''' All three fields start as Nothing and change only when the form returns them.
        ''' </summary>
        Private _NAME As String
        
        Private _HASPARAMETERS As System.Nullable(Of Boolean)
        
        Private _HASSELECTIONFILTERS As System.Nullable(Of Boolean)
        
        #End Region
        
        #Region "Properties"
        
        'name
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        'hasparameters
        Public Property HASPARAMETERS() As System.Nullable(Of Boolean)
            Get
                Return Me._HASPARAMETERS
            End Get
            Set
                Me._HASPARAMETERS = value
            End Set
        End Property
        
        'hasselectionfilters
        Public Property HASSELECTIONFILTERS() As System.Nullable(Of Boolean)
            Get
                Return Me._HASSELECTIONFILTERS
            End Get
            Set
                Me._HASSELECTIONFILTERS = value
            End Set
        End Property
        
        #End Region
        
        #Region "Constructors"
        
        '''<summary>
        ''' Creates a new ReportPageExpressionViewFormData object.
        '''</summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Creates a new ReportPageExpressionViewFormData object based on the DataFormLoadReply.
        '''</summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' A null reply or a missing item leaves all properties Nothing.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
                Return
            End If
        End Sub
        
        '''<summary>
        ''' Creates a new ReportPageExpressionViewFormData object based on the XML representation of a DataFormItem.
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
        ''' Gets the Platform_Catalog_Report_PageExpression_ViewForm Data Form's unique identifier.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reads the loader's SpecId so this object reports the form it is loaded through.
                Return ReportPageExpressionViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        ''' Sets the class level members from a Data Form.
        '''</summary>
        '''<param name="dfi">Instance of a Data Form Item for Platform_Catalog_Report_PageExpression_ViewForm.</param>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim newValue As Object = Nothing
            
            Dim tempDfv As DataFormFieldValue = Nothing
            
            Dim tempString As String = Nothing
            
            Dim tempBool As Boolean = Nothing
            
            'name
            tempString = Nothing
            ' tempString is reset before the lookup, and NAME is set only when the lookup
            ' succeeds.
            If (dfi.TryGetValueForPropertyAssignment("NAME", tempString)) Then
                Me.NAME = tempString
            End If
            
            'hasparameters
            tempBool = Nothing
            ' tempBool is reset to False, so a successful lookup makes HASPARAMETERS True or
            ' False. It is Nothing only when the lookup fails.
            If (dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", tempBool)) Then
                Me.HASPARAMETERS = tempBool
            End If
            
            'hasselectionfilters
            tempBool = Nothing
            ' Reset again so the HASPARAMETERS result cannot be copied into HASSELECTIONFILTERS.
            If (dfi.TryGetValueForPropertyAssignment("HASSELECTIONFILTERS", tempBool)) Then
                Me.HASSELECTIONFILTERS = tempBool
            End If
            
        End Sub
        
        '''<summary>
        ''' Sets the class level members from a Data Form Item.
        '''</summary>
        '''<param name="dataFormItem">Instance of a Data Form Item for Platform_Catalog_Report_PageExpression_ViewForm.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Forwards to SetValues, so both construction paths share one mapping.
            Me.SetValues(dataFormItem)
        End Sub
        
        #End Region
        
    End Class
    
#End Region
    
End Namespace
