Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

#Region "RecordTypeViewForm"

Namespace ViewForms.RecordType
    
    '''<summary>
    ''' Object to interact with a Data Form with the name Platform_Catalog_RecordType_ViewForm.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RecordTypeViewForm
        
        ''' <summary>
        ''' No instances are made; the class only holds the form id and Shared load helpers.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Unique identifier for the Platform_Catalog_RecordType_ViewForm Data Form.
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
        '''<returns>Newly create DataFormLoadRequest for the Data Form Platform_Catalog_RecordType_ViewForm.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Only the form id is set here; RecordID is the caller's to fill.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_RecordType_ViewForm and returns the RecordTypeViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="recordId">Unique id of the record to load the Platform_Catalog_RecordType_ViewForm data form.</param>
        '''<returns>RecordTypeViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RecordTypeViewFormData
            ' The id is checked before a request is built, so a rejected id causes no service
            ' call.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = RecordTypeViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return RecordTypeViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_RecordType_ViewForm and returns the RecordTypeViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="request">Request object already prepared for the load operation.</param>
        '''<returns>RecordTypeViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RecordTypeViewFormData
            ' The request is sent as prepared, with no RecordID check on this path.
            Return DataFormServices.GetFormData(Of RecordTypeViewFormData)(provider, request)
        End Function
        
        ''' <summary>
        ''' This is the form id read by CreateRequest and by
        ''' RecordTypeViewFormData.DataFormInstanceID. Changing it retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("0c247e19-69b2-474f-968b-3af8e510057f")
    End Class
    
#End Region
    
    #Region "RecordTypeViewFormData"
    
    '''<summary>
    ''' Object containing the specific values of a Platform_Catalog_RecordType_ViewForm Data Form.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RecordTypeViewFormData
        Inherits ViewFormData
        
        #Region "Class Members"
        
        ''' <summary>
        ''' All four fields start as Nothing and change only when the form returns them.
        ''' </summary>
        Private _SYSTEMRECORDID As System.Nullable(Of System.Guid)
        
        Private _BASETABLENAME As String
        
        Private _DEFAULTSEARCHLIST As String
        
        Private _DEFAULTSEARCHLISTID As System.Nullable(Of System.Guid)
        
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
        
        'basetablename
        Public Property BASETABLENAME() As String
            Get
                Return Me._BASETABLENAME
            End Get
            Set
                Me._BASETABLENAME = value
            End Set
        End Property
        
        'defaultsearchlist
        Public Property DEFAULTSEARCHLIST() As String
            Get
                Return Me._DEFAULTSEARCHLIST
            End Get
            Set
                Me._DEFAULTSEARCHLIST = value
            End Set
        End Property
        
        'defaultsearchlistid
        Public Property DEFAULTSEARCHLISTID() As System.Nullable(Of System.Guid)
            Get
                Return Me._DEFAULTSEARCHLISTID
            End Get
            Set
                Me._DEFAULTSEARCHLISTID = value
            End Set
        End Property
        
        #End Region
        
        #Region "Constructors"
        
        '''<summary>
        ''' Creates a new RecordTypeViewFormData object.
        '''</summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Creates a new RecordTypeViewFormData object based on the DataFormLoadReply.
        '''</summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' A null reply or a missing item yields an object with every property Nothing.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
                Return
            End If
        End Sub
        
        '''<summary>
        ''' Creates a new RecordTypeViewFormData object based on the XML representation of a DataFormItem.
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
        ''' Gets the Platform_Catalog_RecordType_ViewForm Data Form's unique identifier.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reads the loader's SpecId so this object reports the form it is loaded through.
                Return RecordTypeViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        ''' Sets the class level members from a Data Form.
        '''</summary>
        '''<param name="dfi">Instance of a Data Form Item for Platform_Catalog_RecordType_ViewForm.</param>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' Each property is set only on a successful lookup. Missing fields keep their current
            ' values, so a second call merges into the object.
            Dim newValue As Object = Nothing
            
            Dim tempDfv As DataFormFieldValue = Nothing
            
            Dim tempString As String = Nothing
            
            Dim tempGuid As System.Guid = System.Guid.Empty
            
            'id
            tempGuid = System.Guid.Empty
            ' tempGuid is a plain Guid reset to Guid.Empty. After a successful lookup
            ' SYSTEMRECORDID holds a value, possibly Guid.Empty, and it is Nothing only when the
            ' lookup fails.
            If (dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", tempGuid)) Then
                Me.SYSTEMRECORDID = tempGuid
            End If
            
            'basetablename
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("BASETABLENAME", tempString)) Then
                Me.BASETABLENAME = tempString
            End If
            
            'defaultsearchlist
            newValue = Nothing
            tempDfv = Nothing
            ' Read raw rather than through TryGetValueForPropertyAssignment. A missing entry,
            ' Nothing, or DBNull leave DEFAULTSEARCHLIST unchanged.
            If (dfi.TryGetValue("DEFAULTSEARCHLIST", tempDfv)) Then
                If (Not (tempDfv) Is Nothing) Then
                    newValue = tempDfv.Value
                    If Not (newValue Is Nothing) AndAlso (newValue IsNot System.DBNull.Value) Then
                        If TypeOf newValue Is String Then
                            Me.DEFAULTSEARCHLIST = CType(newValue,String)
                        Else
                            ' A value that is not a String goes through Visual Basic's runtime
                            ' String conversion, which throws InvalidCastException for types it
                            ' cannot convert.
                            Me.DEFAULTSEARCHLIST = CType(newValue,String)
                        End If
                    End If
                End If
            End If
            
            'defaultsearchlistid
            tempGuid = System.Guid.Empty
            ' As with SYSTEMRECORDID, a successful lookup always gives DEFAULTSEARCHLISTID a
            ' value, even Guid.Empty.
            If (dfi.TryGetValueForPropertyAssignment("DEFAULTSEARCHLISTID", tempGuid)) Then
                Me.DEFAULTSEARCHLISTID = tempGuid
            End If
            
        End Sub
        
        '''<summary>
        ''' Sets the class level members from a Data Form Item.
        '''</summary>
        '''<param name="dataFormItem">Instance of a Data Form Item for Platform_Catalog_RecordType_ViewForm.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
        #End Region
        
    End Class
    
#End Region
    
End Namespace
