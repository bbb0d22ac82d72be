Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

#Region "ReportViewForm"

Namespace ViewForms.Report
    
    '''<summary>
    ''' Object to interact with a Data Form with the name Platform_Catalog_Report_ViewForm.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ReportViewForm
        
        ''' <summary>
        ''' No instances are made; the class only holds the form id and Shared load helpers.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Unique identifier for the Platform_Catalog_Report_ViewForm Data Form.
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
        '''<returns>Newly create DataFormLoadRequest for the Data Form Platform_Catalog_Report_ViewForm.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Only the form id is set here; RecordID is left to the caller.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_Report_ViewForm and returns the ReportViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="recordId">Unique id of the record to load the Platform_Catalog_Report_ViewForm data form.</param>
        '''<returns>ReportViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportViewFormData
            ' The id is checked before the request is built, so a rejected id never reaches the
            ' web service.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = ReportViewForm.CreateRequest(provider)
            request.RecordID = recordId
            ' Goes through the request overload so both entry points share one load path.
            Return ReportViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_Report_ViewForm and returns the ReportViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="request">Request object already prepared for the load operation.</param>
        '''<returns>ReportViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ReportViewFormData
            ' The prepared request is sent unchanged, with no RecordID check on this path.
            Return DataFormServices.GetFormData(Of ReportViewFormData)(provider, request)
        End Function
        
        ''' <summary>
        ''' This is the form id read by CreateRequest and by ReportViewFormData.DataFormInstanceID.
        ''' Changing it retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("1219a321-c7ea-4ccb-bdbe-d6a33a91b885")
    End Class
    
#End Region
    
    #Region "ReportViewFormData"
    
    '''<summary>
    ''' Object containing the specific values of a Platform_Catalog_Report_ViewForm Data Form.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ReportViewFormData
        Inherits ViewFormData
        
        #Region "Class Members"
        
        ''' <summary>
        ''' Every field starts as Nothing and changes only when the form returns that value. Nothing
        ''' therefore means "not returned".
        ''' </summary>
        Private _SYSTEMRECORDID As System.Nullable(Of System.Guid)
        
        Private _DESCRIPTION As String
        
        Private _AUTHOR As String
        
        Private _DATEADDED As System.Nullable(Of Date)
        
        Private _DATECHANGED As System.Nullable(Of Date)
        
        Private _INSTALLEDPRODUCTLIST As String
        
        Private _INSTALLED As System.Nullable(Of Boolean)
        
        Private _NAME As String
        
        Private _SPECUINAME As String
        
        Private _UINAME As String
        
        #End Region
        
        #Region "Properties"
        
        'id
        Public Property SYSTEMRECORDID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SYSTEMRECORDID
            End Get
            Set
                Me._SYSTEMRECORDID = value
            End Set
        End Property
        
        'description
        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property
        
        'author
        Public Property AUTHOR() As String
            Get
                Return Me._AUTHOR
            End Get
            Set
                Me._AUTHOR = value
            End Set
        End Property
        
        'dateadded
        Public Property DATEADDED() As System.Nullable(Of Date)
            Get
                Return Me._DATEADDED
            End Get
            Set
                Me._DATEADDED = value
            End Set
        End Property
        
        'datechanged
        Public Property DATECHANGED() As System.Nullable(Of Date)
            Get
                Return Me._DATECHANGED
            End Get
            Set
                Me._DATECHANGED = value
            End Set
        End Property
        
        'installedproductlist
        Public Property INSTALLEDPRODUCTLIST() As String
            Get
                Return Me._INSTALLEDPRODUCTLIST
            End Get
            Set
                Me._INSTALLEDPRODUCTLIST = value
            End Set
        End Property
        
        'installed
        Public Property INSTALLED() As System.Nullable(Of Boolean)
            Get
                Return Me._INSTALLED
            End Get
            Set
                Me._INSTALLED = value
            End Set
        End Property
        
        'name
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        'specuiname
        Public Property SPECUINAME() As String
            Get
                Return Me._SPECUINAME
            End Get
            Set
                Me._SPECUINAME = value
            End Set
        End Property
        
        'uiname
        Public Property UINAME() As String
            Get
                Return Me._UINAME
            End Get
            Set
                Me._UINAME = value
            End Set
        End Property
        
        #End Region
        
        #Region "Constructors"
        
        '''<summary>
        ''' Creates a new ReportViewFormData object.
        '''</summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Creates a new ReportViewFormData object based on the DataFormLoadReply.
        '''</summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' A null reply, or a reply without an item, gives an object with every property
            ' Nothing rather than an error.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
                Return
            End If
        End Sub
        
        '''<summary>
        ''' Creates a new ReportViewFormData object based on the XML representation of a DataFormItem.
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
        ''' Gets the Platform_Catalog_Report_ViewForm Data Form's unique identifier.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reads the loader's SpecId so both classes name the same form.
                Return ReportViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        ''' Sets the class level members from a Data Form.
        '''</summary>
        '''<param name="dfi">Instance of a Data Form Item for Platform_Catalog_Report_ViewForm.</param>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' Each property is assigned only when its lookup succeeds. A missing field keeps its
            ' current value, so calling this again merges into the object.
            Dim newValue As Object = Nothing
            
            Dim tempDfv As DataFormFieldValue = Nothing
            
            Dim tempString As String = Nothing
            
            Dim tempGuid As System.Guid = System.Guid.Empty
            
            Dim tempnDate As System.Nullable(Of Date)
            
            Dim tempBool As Boolean = Nothing
            
            'id
            If (dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", tempGuid)) Then
                ' tempGuid is a plain Guid, so after a successful lookup SYSTEMRECORDID has a
                ' value, possibly Guid.Empty. It is Nothing only when the lookup fails.
                Me.SYSTEMRECORDID = tempGuid
            End If
            
            'description
            tempString = Nothing
            ' tempString is reset before each lookup so the previous field's value cannot be
            ' copied into this one.
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempString)) Then
                Me.DESCRIPTION = tempString
            End If
            
            'author
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("AUTHOR", tempString)) Then
                Me.AUTHOR = tempString
            End If
            
            'dateadded
            If (dfi.TryGetValueForPropertyAssignment("DATEADDED", tempnDate)) Then
                ' tempnDate is Nullable(Of Date), so it can carry Nothing into DATEADDED.
                Me.DATEADDED = tempnDate
            End If
            
            'datechanged
            If (dfi.TryGetValueForPropertyAssignment("DATECHANGED", tempnDate)) Then
                Me.DATECHANGED = tempnDate
            End If
            
            'installedproductlist
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", tempString)) Then
                Me.INSTALLEDPRODUCTLIST = tempString
            End If
            
            'installed
            tempBool = Nothing
            If (dfi.TryGetValueForPropertyAssignment("INSTALLED", tempBool)) Then
                ' tempBool is False after reset. A successful lookup gives INSTALLED True or
                ' False, and it stays Nothing only when the lookup fails.
                Me.INSTALLED = tempBool
            End If
            
            'name
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAME", tempString)) Then
                Me.NAME = tempString
            End If
            
            'specuiname
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPECUINAME", tempString)) Then
                Me.SPECUINAME = tempString
            End If
            
            'uiname
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("UINAME", tempString)) Then
                Me.UINAME = tempString
            End If
            
        End Sub
        
        '''<summary>
        ''' Sets the class level members from a Data Form Item.
        '''</summary>
        '''<param name="dataFormItem">Instance of a Data Form Item for Platform_Catalog_Report_ViewForm.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Forwards to SetValues, so the reply constructor and this override map fields the
            ' same way.
            Me.SetValues(dataFormItem)
        End Sub
        
        #End Region
        
    End Class
    
#End Region
    
End Namespace
