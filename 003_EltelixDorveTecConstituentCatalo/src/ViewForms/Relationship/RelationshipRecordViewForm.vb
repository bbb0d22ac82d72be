' Reads one relationship record from the web service and exposes its twenty fields as typed
' properties. RelationshipRecordViewForm holds the spec GUID and builds a DataFormLoadRequest for
' it. LoadData by record id validates the id, sets RecordID and forwards the request to
' LoadData(request), which calls DataFormServices.GetFormData for RelationshipRecordViewFormData.
' The data class copies each keyed value out of a DataFormItem in SetValues, covering ids, names,
' type codes, dates, flags, job details and comments. Any field the item does not supply stays
' Nothing.
Imports System
Imports System.Xml
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace ViewForms.Relationship
''' <summary>
''' Every member is Shared, and the private constructor stops instances.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipRecordViewForm
''' <summary>
''' This spec id is used both by CreateRequest and by the data class's DataFormInstanceID.
''' </summary>
Private Shared ReadOnly _specId As New Guid("2d4f9aec-7f55-4a87-96fa-33a03910b353")
Private Sub New()
End Sub
Public Shared ReadOnly Property SpecId As Guid
    Get
        Return _specId
    End Get
End Property
#Region "CreateRequest & LoadData methods"
''' <summary>Create view form load request</summary>
''' <param name="provider">BBAPI client wrapper</param>
Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest 
    ' The request comes back with only the spec id set, so callers needing more than RecordID can
    ' adjust it before LoadData(request).
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId) 
End Function


''' <summary>Load data by RecordID</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="recordId">The RecordID</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As RelationshipRecordViewFormData 
    ' The id is checked before any request is built.
    DataFormServices.ValidateRecordId(recordId)
    Dim loadRequest As DataFormLoadRequest = CreateRequest(provider) 
    loadRequest.RecordID = CStr(recordId)
    ' Routing through the request overload keeps one fetch path for both entry points.
    Return LoadData(provider, loadRequest)
End Function


''' <summary>Load data using configured request properties</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="request">A pre-configured load request</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As RelationshipRecordViewFormData 
    ' GetFormData is told the concrete data class through its type argument.
    Return DataFormServices.GetFormData(Of RelationshipRecordViewFormData)(provider, request)
End Function

#End Region
End Class

''' <summary>View form data fields</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipRecordViewFormData
    Inherits ViewFormData

''' <summary>
''' Every id, date and flag property is Nullable, so Nothing means SetValues read no value for that
''' key.
''' </summary>
Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
    Get
        Return _RECIPROCALCONSTITUENTID
    End Get
    Set
        _RECIPROCALCONSTITUENTID = value
    End Set
End Property
Private _RELATIONSHIPCONSTITUENTID As System.Nullable(Of Guid)
Public Property RELATIONSHIPCONSTITUENTID() As System.Nullable(Of Guid)
    Get
        Return _RELATIONSHIPCONSTITUENTID
    End Get
    Set
        _RELATIONSHIPCONSTITUENTID = value
    End Set
End Property
Private _CONSTITUENTNAME As String
Public Property CONSTITUENTNAME() As String
    Get
        Return _CONSTITUENTNAME
    End Get
    Set
        _CONSTITUENTNAME = value
    End Set
End Property
Private _RECIPROCALCONSTITUENTNAME As String
Public Property RECIPROCALCONSTITUENTNAME() As String
    Get
        Return _RECIPROCALCONSTITUENTNAME
    End Get
    Set
        _RECIPROCALCONSTITUENTNAME = value
    End Set
End Property
Private _RELATIONSHIPTYPECODE As String
Public Property RELATIONSHIPTYPECODE() As String
    Get
        Return _RELATIONSHIPTYPECODE
    End Get
    Set
        _RELATIONSHIPTYPECODE = value
    End Set
End Property
Private _RECIPROCALTYPECODE As String
Public Property RECIPROCALTYPECODE() As String
    Get
        Return _RECIPROCALTYPECODE
    End Get
    Set
        _RECIPROCALTYPECODE = value
    End Set
End Property
''' <summary>
''' The start and end dates are stored exactly as the item gives them, and no check relates the two.
''' </summary>
Private _STARTDATE As System.Nullable(Of DateTime)
Public Property STARTDATE() As System.Nullable(Of DateTime)
    Get
        Return _STARTDATE
    End Get
    Set
        _STARTDATE = value
    End Set
End Property
Private _ENDDATE As System.Nullable(Of DateTime)
Public Property ENDDATE() As System.Nullable(Of DateTime)
    Get
        Return _ENDDATE
    End Get
    Set
        _ENDDATE = value
    End Set
End Property
''' <summary>
''' The relationship flags are separate properties, and SetValues sets each one on its own without
''' enforcing any combination.
''' </summary>
Private _ISSPOUSE As System.Nullable(Of Boolean)
Public Property ISSPOUSE() As System.Nullable(Of Boolean)
    Get
        Return _ISSPOUSE
    End Get
    Set
        _ISSPOUSE = value
    End Set
End Property
Private _ISCONTACT As System.Nullable(Of Boolean)
Public Property ISCONTACT() As System.Nullable(Of Boolean)
    Get
        Return _ISCONTACT
    End Get
    Set
        _ISCONTACT = value
    End Set
End Property
Private _ISPRIMARYCONTACT As System.Nullable(Of Boolean)
Public Property ISPRIMARYCONTACT() As System.Nullable(Of Boolean)
    Get
        Return _ISPRIMARYCONTACT
    End Get
    Set
        _ISPRIMARYCONTACT = value
    End Set
End Property
Private _CONTACTTYPECODE As String
Public Property CONTACTTYPECODE() As String
    Get
        Return _CONTACTTYPECODE
    End Get
    Set
        _CONTACTTYPECODE = value
    End Set
End Property
Private _HASJOBINFO As System.Nullable(Of Boolean)
Public Property HASJOBINFO() As System.Nullable(Of Boolean)
    Get
        Return _HASJOBINFO
    End Get
    Set
        _HASJOBINFO = value
    End Set
End Property
Private _JOBTITLE As String
Public Property JOBTITLE() As String
    Get
        Return _JOBTITLE
    End Get
    Set
        _JOBTITLE = value
    End Set
End Property
Private _JOBCATEGORYCODE As String
Public Property JOBCATEGORYCODE() As String
    Get
        Return _JOBCATEGORYCODE
    End Get
    Set
        _JOBCATEGORYCODE = value
    End Set
End Property
Private _INDUSTRYCODE As String
Public Property INDUSTRYCODE() As String
    Get
        Return _INDUSTRYCODE
    End Get
    Set
        _INDUSTRYCODE = value
    End Set
End Property
Private _JOBSTARTDATE As System.Nullable(Of DateTime)
Public Property JOBSTARTDATE() As System.Nullable(Of DateTime)
    Get
        Return _JOBSTARTDATE
    End Get
    Set
        _JOBSTARTDATE = value
    End Set
End Property
Private _JOBENDDATE As System.Nullable(Of DateTime)
Public Property JOBENDDATE() As System.Nullable(Of DateTime)
    Get
        Return _JOBENDDATE
    End Get
    Set
        _JOBENDDATE = value
    End Set
End Property
Private _COMMENTS As String
Public Property COMMENTS() As String
    Get
        Return _COMMENTS
    End Get
    Set
        _COMMENTS = value
    End Set
End Property
''' <summary>
''' ISORGRELATIONSHIP is the last key SetValues reads.
''' </summary>
Private _ISORGRELATIONSHIP As System.Nullable(Of Boolean)
Public Property ISORGRELATIONSHIP() As System.Nullable(Of Boolean)
    Get
        Return _ISORGRELATIONSHIP
    End Get
    Set
        _ISORGRELATIONSHIP = value
    End Set
End Property


    '''<summary>Initialize form data values</summary>
    Public Sub New()
    End Sub

    '''<summary>Initialize form data from reply</summary>
    '''<param name="reply">User-option retrieval reply message</param>
    Public Sub New(reply As DataFormLoadReply)
        ' A null reply, or a reply without a DataFormItem, gives an instance with all twenty
        ' properties Nothing.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    '''<summary>Initialize form data from DataFormItem xml</summary>
    '''<param name="dataFormItemXml">User-option retrieval dataFormItem xml</param>
    Public Sub New(dataFormItemXml As String)
        ' The XML text goes to the string overload of SetValuesFromDataFormItem, not to the
        ' DataFormItem override below.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>Instance identifier of user-option reply data is based upon</summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' This reports the spec this data was loaded for.
            Return RelationshipRecordViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' The keys are read in declaration order. A property is assigned only when
    ''' TryGetValueForPropertyAssignment succeeds for its exact key, so properties already set on an
    ''' existing instance survive keys the item lacks.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem) 
        Dim buffer As Object = Nothing 
        Dim tempBoolean As Boolean
        ' The date temporary has the same Nullable(Of DateTime) type as the date properties, so it
        ' is assigned to them without conversion.
        Dim tempDate As System.Nullable(Of DateTime) = Nothing
        Dim tempField As DataFormFieldValue = Nothing 
        Dim tempGuid As Guid
        Dim tempString As String = Nothing 
        tempString = Nothing 
        ' The Guid temporary is reset before each of the two id lookups.
        tempGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tempGuid) Then
            RECIPROCALCONSTITUENTID = tempGuid
        End If
        tempGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", tempGuid) Then
            RELATIONSHIPCONSTITUENTID = tempGuid
        End If
        ' Each string key starts from Nothing, so a key that is present but read as Nothing still
        ' sets the property to Nothing.
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tempString) Then
            CONSTITUENTNAME = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", tempString) Then
            RECIPROCALCONSTITUENTNAME = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODE", tempString) Then
            RELATIONSHIPTYPECODE = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODE", tempString) Then
            RECIPROCALTYPECODE = tempString
        End If
        ' STARTDATE and ENDDATE are looked up independently, so one can be set while the other
        ' stays Nothing.
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", tempDate) Then
            STARTDATE = tempDate
        End If
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", tempDate) Then
            ENDDATE = tempDate
        End If
        ' Booleans reset to False. For example, an item with ISSPOUSE = True and no ISCONTACT key
        ' leaves ISSPOUSE True and ISCONTACT Nothing.
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", tempBoolean) Then
            ISSPOUSE = tempBoolean
        End If
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", tempBoolean) Then
            ISCONTACT = tempBoolean
        End If
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", tempBoolean) Then
            ISPRIMARYCONTACT = tempBoolean
        End If
        ' CONTACTTYPECODE is read whatever the contact flags hold, since no key depends on
        ' another.
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODE", tempString) Then
            CONTACTTYPECODE = tempString
        End If
        tempBoolean = False 
        ' HASJOBINFO does not gate the job keys that follow, which are read whether it is True,
        ' False or absent.
        If dfi.TryGetValueForPropertyAssignment("HASJOBINFO", tempBoolean) Then
            HASJOBINFO = tempBoolean
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("JOBTITLE", tempString) Then
            JOBTITLE = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODE", tempString) Then
            JOBCATEGORYCODE = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODE", tempString) Then
            INDUSTRYCODE = tempString
        End If
        ' The job dates follow the same independent lookup as STARTDATE and ENDDATE.
        If dfi.TryGetValueForPropertyAssignment("JOBSTARTDATE", tempDate) Then
            JOBSTARTDATE = tempDate
        End If
        If dfi.TryGetValueForPropertyAssignment("JOBENDDATE", tempDate) Then
            JOBENDDATE = tempDate
        End If
        ' COMMENTS is kept as raw text with no trimming or length check.
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("COMMENTS", tempString) Then
            COMMENTS = tempString
        End If
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("ISORGRELATIONSHIP", tempBoolean) Then
            ISORGRELATIONSHIP = tempBoolean
        End If
    End Sub

    ''' <summary>Set form data values from supported XML data</summary>
    ''' <param name="dataFormItem">Xml representation of user-option values to assign</param>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' This override sends the base-class hook through SetValues so the twenty-key copy exists
        ' once.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
