' Loads one record operation's view data from the web service and holds the result as typed,
' nullable properties. RecordOperationViewForm is a static entry point: LoadData with a record id
' validates the id, builds a load request bound to the form's fixed spec GUID, and hands it to
' DataFormServices.GetFormData. That call returns a RecordOperationViewFormData. The data class
' can be filled from a DataFormLoadReply, an XML string or a DataFormItem, and every route ends in
' SetValues, which copies each named field into its matching property. Both classes report the
' same GUID, because DataFormInstanceID reads SpecId.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

#Region "RecordOperationViewForm"

Namespace ViewForms.RecordOperation
    
    '''<summary>
    ''' Object to interact with a Data Form with the name Platform_Catalog_RecordOperation_ViewForm.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RecordOperationViewForm
        
        ''' <summary>
        ''' The private constructor means the class cannot be instantiated, so it is used only
        ''' through its Shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Unique identifier for the Platform_Catalog_RecordOperation_ViewForm Data Form.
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
        '''<returns>Newly create DataFormLoadRequest for the Data Form Platform_Catalog_RecordOperation_ViewForm.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request is tied to this form's spec GUID. A caller can change it, for example by
            ' setting RecordID, and then pass it to the LoadData overload that takes a request.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_RecordOperation_ViewForm and returns the RecordOperationViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="recordId">Unique id of the record to load the Platform_Catalog_RecordOperation_ViewForm data form.</param>
        '''<returns>RecordOperationViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RecordOperationViewFormData
            ' The record id is checked before any request is built, so whatever ValidateRecordId
            ' rejects never produces a request.
            DataFormServices.ValidateRecordId(recordId)

            ' A fresh request is built for each call, so setting RecordID here changes no shared
            ' state.
            Dim request As DataFormLoadRequest = RecordOperationViewForm.CreateRequest(provider)
            request.RecordID = recordId
            Return RecordOperationViewForm.LoadData(provider, request)
        End Function
        
        '''<summary>
        ''' Performs a Data Form load of Platform_Catalog_RecordOperation_ViewForm and returns the RecordOperationViewFormData object.
        '''</summary>
        '''<param name="provider">Provider used to create the request.</param>
        '''<param name="request">Request object already prepared for the load operation.</param>
        '''<returns>RecordOperationViewFormData object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RecordOperationViewFormData
            ' The generic type argument makes the result come back as RecordOperationViewFormData
            ' instead of a base type, so callers need no cast.
            Return DataFormServices.GetFormData(Of RecordOperationViewFormData)(provider, request)
        End Function
        
        ''' <summary>
        ''' This Shared ReadOnly value is set once per type and never changes. SpecId, CreateRequest
        ''' and DataFormInstanceID all read it, so the request and the data object always name the
        ''' same form.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("f13a34d0-4d64-4057-84de-fb249ab7718c")
    End Class
    
#End Region
    
    #Region "RecordOperationViewFormData"
    
    '''<summary>
    ''' Object containing the specific values of a Platform_Catalog_RecordOperation_ViewForm Data Form.
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RecordOperationViewFormData
        Inherits ViewFormData
        
        #Region "Class Members"
        
        ''' <summary>
        ''' The value-type fields are Nullable, so a field that the reply never supplied stays
        ''' Nothing and is not mistaken for Guid.Empty, a default date or False.
        ''' </summary>
        Private _SYSTEMRECORDID As System.Nullable(Of System.Guid)
        
        Private _DESCRIPTION As String
        
        Private _AUTHOR As String
        
        Private _DATEADDED As System.Nullable(Of Date)
        
        Private _DATECHANGED As System.Nullable(Of Date)
        
        Private _OPERATIONTYPENAME As String
        
        Private _CONTEXTRECORDTYPENAME As String
        
        Private _IMPLEMENTATION As String
        
        Private _SECURITYUIFOLDER As String
        
        Private _INSTALLEDPRODUCTLIST As String
        
        ''' <summary>
        ''' This field becomes True or False only after SetValues finds the field, and it stays
        ''' Nothing until then.
        ''' </summary>
        Private _INSTALLED As System.Nullable(Of Boolean)
        
        Private _NAME As String
        
        Private _SPECUINAME As String
        
        Private _UINAME As String
        
        #End Region
        
        #Region "Properties"
        
        'id
        Public Property SYSTEMRECORDID() As System.Nullable(Of System.Guid)
            Get
                ' Each property only reads or writes its backing field, and no conversion or
                ' validation happens here. SetValues does all the mapping from the reply.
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
        
        'operationtypename
        Public Property OPERATIONTYPENAME() As String
            Get
                Return Me._OPERATIONTYPENAME
            End Get
            Set
                Me._OPERATIONTYPENAME = value
            End Set
        End Property
        
        'contextrecordtypename
        Public Property CONTEXTRECORDTYPENAME() As String
            Get
                Return Me._CONTEXTRECORDTYPENAME
            End Get
            Set
                Me._CONTEXTRECORDTYPENAME = value
            End Set
        End Property
        
        'implementation
        Public Property IMPLEMENTATION() As String
            Get
                Return Me._IMPLEMENTATION
            End Get
            Set
                Me._IMPLEMENTATION = value
            End Set
        End Property
        
        'securityuifolder
        Public Property SECURITYUIFOLDER() As String
            Get
                Return Me._SECURITYUIFOLDER
            End Get
            Set
                Me._SECURITYUIFOLDER = value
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
        ''' Creates a new RecordOperationViewFormData object.
        '''</summary>
        Public Sub New()
            ' The parameterless constructor leaves every property Nothing, so GetFormData or
            ' another caller can fill the object later.
            MyBase.New
        End Sub
        
        '''<summary>
        ''' Creates a new RecordOperationViewFormData object based on the DataFormLoadReply.
        '''</summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' If either the reply or its DataFormItem is Nothing, no values are copied and every
            ' property stays Nothing, with no exception raised.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
                Return
            End If
        End Sub
        
        '''<summary>
        ''' Creates a new RecordOperationViewFormData object based on the XML representation of a DataFormItem.
        '''</summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' This class declares no String overload of SetValuesFromDataFormItem, so the XML
            ' string goes to an overload inherited from ViewFormData.
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        #End Region
        
        #Region "Base Class Implementations"
        
        '''<summary>
        ''' Gets the Platform_Catalog_RecordOperation_ViewForm Data Form's unique identifier.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' The value comes from RecordOperationViewForm.SpecId, not a second copy of the
                ' GUID, so the two classes cannot drift apart.
                Return RecordOperationViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        ''' Sets the class level members from a Data Form.
        '''</summary>
        '''<param name="dfi">Instance of a Data Form Item for Platform_Catalog_RecordOperation_ViewForm.</param>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' These temporaries are shared by all the lookups below and are passed ByRef. The
            ' reset before each lookup keeps a value from an earlier field from carrying into the
            ' next one.
            Dim newValue As Object = Nothing
            
            Dim tempDfv As DataFormFieldValue = Nothing
            
            Dim tempString As String = Nothing
            
            Dim tempGuid As System.Guid = System.Guid.Empty
            
            Dim tempnDate As System.Nullable(Of Date)
            
            Dim tempBool As Boolean = Nothing
            
            'id
            If (dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", tempGuid)) Then
                ' A property is assigned only when the lookup returns True. A field missing from
                ' the item leaves the property as it was, which is Nothing on a new object.
                Me.SYSTEMRECORDID = tempGuid
            End If
            
            'description
            tempString = Nothing
            ' tempString is cleared before each string lookup, so the starting ByRef value never
            ' holds text from the previous field.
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
                Me.DATEADDED = tempnDate
            End If
            
            'datechanged
            If (dfi.TryGetValueForPropertyAssignment("DATECHANGED", tempnDate)) Then
                Me.DATECHANGED = tempnDate
            End If
            
            'operationtypename
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("OPERATIONTYPENAME", tempString)) Then
                Me.OPERATIONTYPENAME = tempString
            End If
            
            'contextrecordtypename
            newValue = Nothing
            tempDfv = Nothing
            ' This field is read as a raw DataFormFieldValue through TryGetValue, not through the
            ' typed helper, so the code itself checks for Nothing and DBNull.
            If (dfi.TryGetValue("CONTEXTRECORDTYPENAME", tempDfv)) Then
                If (Not (tempDfv) Is Nothing) Then
                    newValue = tempDfv.Value
                    ' A missing value and a database null are both skipped, so the property keeps
                    ' its previous value instead of receiving DBNull.
                    If Not (newValue Is Nothing) AndAlso (newValue IsNot System.DBNull.Value) Then
                        If TypeOf newValue Is String Then
                            Me.CONTEXTRECORDTYPENAME = CType(newValue,String)
                        Else
                            ' CType turns a value that is not a String into its string form, so an
                            ' Integer 5 becomes "5".
                            Me.CONTEXTRECORDTYPENAME = CType(newValue,String)
                        End If
                    End If
                End If
            End If
            
            'implementation
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("IMPLEMENTATION", tempString)) Then
                Me.IMPLEMENTATION = tempString
            End If
            
            'securityuifolder
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", tempString)) Then
                Me.SECURITYUIFOLDER = tempString
            End If
            
            'installedproductlist
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", tempString)) Then
                Me.INSTALLEDPRODUCTLIST = tempString
            End If
            
            'installed
            tempBool = Nothing
            ' In Visual Basic, setting a Boolean to Nothing makes it False. When the lookup
            ' succeeds, INSTALLED therefore gets True or False, never Nothing.
            If (dfi.TryGetValueForPropertyAssignment("INSTALLED", tempBool)) Then
                Me.INSTALLED = tempBool
            End If
            
            'name
            tempString = Nothing
            ' The last four fields follow the same reset-then-lookup pattern, so a field absent
            ' from the item leaves its property unchanged.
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
        '''<param name="dataFormItem">Instance of a Data Form Item for Platform_Catalog_RecordOperation_ViewForm.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' The public override sends its item through the same Friend SetValues that the reply
            ' constructor uses, so all entry points share one field mapping.
            Me.SetValues(dataFormItem)
        End Sub
        
        #End Region
        
    End Class
    
#End Region
    
End Namespace
