Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

#Region "ReportByNameViewDataForm"

Namespace ViewForms.Report
    
    '''<summary>
    ''' Object to interact with a Data Form with the name Platform_Catalog_ReportByName_ViewDataForm.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ReportByNameViewDataForm
        
        ''' <summary>
        ''' No instances are made; the class only holds the form id and Shared load helpers.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Unique identifier for the Platform_Catalog_ReportByName_ViewDataForm Data Form.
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
        '''<returns>Newly create DataFormLoadRequest for the Data Form Platform_Catalog_ReportByName_ViewDataForm.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Only the form id is set here; RecordID is left to the caller.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_ReportByName_ViewDataForm and returns the ReportByNameViewDataFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="recordId">Unique id of the record to load the Platform_Catalog_ReportByName_ViewDataForm data form.</param>
        '''<returns>ReportByNameViewDataFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportByNameViewDataFormData
            ' The id is checked before the request is built, so a rejected id never reaches the
            ' service.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = ReportByNameViewDataForm.CreateRequest(provider)
            request.RecordID = recordId
            Return ReportByNameViewDataForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_ReportByName_ViewDataForm and returns the ReportByNameViewDataFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="request">Request object already prepared for the load operation.</param>
        '''<returns>ReportByNameViewDataFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ReportByNameViewDataFormData
            ' The prepared request is sent unchanged; this path does no RecordID check.
            Return DataFormServices.GetFormData(Of ReportByNameViewDataFormData)(provider, request)
        End Function
        
        ''' <summary>
        ''' This is the form id read by CreateRequest and by
        ''' ReportByNameViewDataFormData.DataFormInstanceID. Changing it retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("afecf123-7ff3-42d8-b38e-62b067d22358")
    End Class
    
#End Region
    
    #Region "ReportByNameViewDataFormData"
    
    '''<summary>
    ''' Object containing the specific values of a Platform_Catalog_ReportByName_ViewDataForm Data Form.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ReportByNameViewDataFormData
        Inherits ViewFormData
        
        #Region "Class Members"
        
        ''' <summary>
        ''' Each field is Nothing until the form returns it, so Nothing here means "not returned",
        ''' not False or empty.
        ''' </summary>
        Private _REPORTFOUND As System.Nullable(Of Boolean)
        
        Private _REPORTSPECID As System.Nullable(Of System.Guid)
        
        Private _PATH As String
        
        Private _ISADHOCQUERYREPORT As System.Nullable(Of Boolean)
        
        #End Region
        
        #Region "Properties"
        
        'REPORTFOUND
        Public Property REPORTFOUND() As System.Nullable(Of Boolean)
            Get
                Return Me._REPORTFOUND
            End Get
            Set
                Me._REPORTFOUND = value
            End Set
        End Property
        
        'REPORTSPECID
        Public Property REPORTSPECID() As System.Nullable(Of System.Guid)
            Get
                Return Me._REPORTSPECID
            End Get
            Set
                Me._REPORTSPECID = value
            End Set
        End Property
        
        'PATH
        Public Property PATH() As String
            Get
                Return Me._PATH
            End Get
            Set
                Me._PATH = value
            End Set
        End Property
        
        'ISADHOCQUERYREPORT
        Public Property ISADHOCQUERYREPORT() As System.Nullable(Of Boolean)
            Get
                Return Me._ISADHOCQUERYREPORT
            End Get
            Set
                Me._ISADHOCQUERYREPORT = value
            End Set
        End Property
        
        #End Region
        
        #Region "Constructors"
        
        '''<summary>
        ''' Creates a new ReportByNameViewDataFormData object.
        '''</summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Creates a new ReportByNameViewDataFormData object based on the DataFormLoadReply.
        '''</summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' A null reply or a missing item leaves every property Nothing instead of raising an
            ' error.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
                Return
            End If
        End Sub
        
        '''<summary>
        ''' Creates a new ReportByNameViewDataFormData object based on the XML representation of a DataFormItem.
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
        ''' Gets the Platform_Catalog_ReportByName_ViewDataForm Data Form's unique identifier.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reads the loader's SpecId so both classes name the same form.
                Return ReportByNameViewDataForm.SpecId
            End Get
        End Property
        
        '''<summary>
        ''' Sets the class level members from a Data Form.
        '''</summary>
        '''<param name="dfi">Instance of a Data Form Item for Platform_Catalog_ReportByName_ViewDataForm.</param>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' Each property is assigned only when its lookup succeeds; other properties keep their
            ' values.
            Dim newValue As Object = Nothing
            
            Dim tempDfv As DataFormFieldValue = Nothing
            
            Dim tempString As String = Nothing
            
            Dim tempnGuid As System.Guid
            
            Dim tempBool As Boolean = Nothing
            
            'REPORTFOUND
            tempBool = Nothing
            If (dfi.TryGetValueForPropertyAssignment("REPORTFOUND", tempBool)) Then
                ' tempBool is False after reset. A successful lookup therefore gives REPORTFOUND
                ' True or False, and it is Nothing only when the lookup fails.
                Me.REPORTFOUND = tempBool
            End If
            
            'REPORTSPECID
            tempnGuid = Nothing
            If (dfi.TryGetValueForPropertyAssignment("REPORTSPECID", tempnGuid)) Then
                Me.REPORTSPECID = tempnGuid
            End If
            
            'PATH
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PATH", tempString)) Then
                Me.PATH = tempString
            End If
            
            'ISADHOCQUERYREPORT
            tempBool = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ISADHOCQUERYREPORT", tempBool)) Then
                ' Same rule as REPORTFOUND: after a successful lookup this holds True or False,
                ' never Nothing.
                Me.ISADHOCQUERYREPORT = tempBool
            End If
            
        End Sub
        
        '''<summary>
        ''' Sets the class level members from a Data Form Item.
        '''</summary>
        '''<param name="dataFormItem">Instance of a Data Form Item for Platform_Catalog_ReportByName_ViewDataForm.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
        #End Region
        
    End Class
    
#End Region
    
End Namespace
