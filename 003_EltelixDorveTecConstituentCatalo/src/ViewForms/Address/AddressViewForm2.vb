' Loads one address view form record from the web service and exposes its fields as typed
' properties. AddressViewForm2 is a shared-only entry point. LoadData with a record id validates
' the id, builds a request carrying the form's spec id through CreateRequest, and passes it to the
' request overload. That overload asks DataFormServices for an AddressViewForm2Data. The data
' class reports the same spec id as its DataFormInstanceID and copies reply fields onto its
' properties in SetValues. Both the reply constructor and the SetValuesFromDataFormItem override
' end up in SetValues.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.Address
    
    ''' <summary>
    ''' Static gateway for this form: it holds the form's identity and turns a record id or a
    ''' prepared request into a typed AddressViewForm2Data.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class AddressViewForm2
        
        ''' <summary>
        ''' Shared ReadOnly, so every caller sees one value that can't change after type
        ''' initialization. CreateRequest sends it, and SpecId and
        ''' AddressViewForm2Data.DataFormInstanceID report it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        
        ''' <summary>
        ''' This private constructor is the only one, so no instance can be made and every member is
        ''' used through the type.
        ''' </summary>
        Private Sub New()
            
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Gets the view form specid
        '''</summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Every request built here targets this form through _specId. Callers can adjust the
        ''' result before handing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        '''<summary>
        '''  Loads the data for the form
        '''</summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressViewForm2Data
            
            ' Runs before any request is built, so a rejected id stops the call before the
            ' provider is used.
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
            ' The record id is the only thing this method changes on the request. Everything else
            ' stays as CreateRequest made it.
            request.RecordID = recordId
            
            ' Delegates to the request overload so both paths share one typed load.
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Accepts any prepared request. This method doesn't compare the request's form id with
        ''' _specId, so the reply is read as AddressViewForm2Data whatever the request targets.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As AddressViewForm2Data
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AddressViewForm2Data)(provider, request)
        End Function
    End Class
    
    '''<summary>
    '''  Represents the data structure for the form
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class AddressViewForm2Data
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData
        
        ''' <summary>
        ''' ORIGINCODEVALUES
        ''' </summary>
        Public Enum ORIGINCODEVALUES
            
            ''' <summary>
            ''' The members have no explicit values, so User is 0 and Web_Forms is 1. SetValues
            ''' relies on these numbers when it casts an integer to this enum.
            ''' </summary>
            User
            
            Web_Forms
        End Enum
        
        #Region "Properties"
        
        ''' <summary>
        ''' Each backing field starts at its type's default: Nothing for strings and nullables.
        ''' SetValues changes one only when the matching reply field is found.
        ''' </summary>
        Private _ADDRESS As System.String
        Private _COUNTRY As System.String
        Private _STARTDATE As MonthDay
        Private _ENDDATE As MonthDay
        ''' <summary>
        ''' These Boolean fields are nullable so that Nothing can mean the field never arrived,
        ''' which differs from an explicit False.
        ''' </summary>
        Private _PRIMARY As System.Nullable(Of System.Boolean)
        Private _DONOTMAIL As System.Nullable(Of System.Boolean)
        Private _ORGNAME As System.String
        Private _DONOTMAILREASONCODE As System.String
        Private _ISFORMER As System.Nullable(Of System.Boolean)
        ''' <summary>
        ''' These dates are nullable for the same reason as the flags: Nothing means the reply
        ''' didn't supply the value.
        ''' </summary>
        Private _DATEADDED As System.Nullable(Of System.DateTime)
        Private _HISTORICALSTARTDATE As System.Nullable(Of System.DateTime)
        Private _HISTORICALENDDATE As System.Nullable(Of System.DateTime)
        Private _INFOSOURCECODE As System.String
        Private _INFOSOURCECOMMENTS As System.String
        Private _ISCONFIDENTIAL As System.Nullable(Of System.Boolean)
        Private _ISCONTACT As System.Nullable(Of System.Boolean)
        Private _JOBPOSITION As System.String
        Private _JOBDEPARTMENT As System.String
        Private _JOBDIVISION As System.String
        ''' <summary>
        ''' This is a plain enum, not nullable, so it defaults to User (0). A reply without
        ''' ORIGINCODE reads the same as one that explicitly says User.
        ''' </summary>
        Private _ORIGINCODE As AddressViewForm2Data.ORIGINCODEVALUES
        
        '''<summary>
        '''  Form field 'ADDRESS'
        '''</summary>
        Public Property ADDRESS() As System.String
            Get
                Return Me._ADDRESS
            End Get
            Set
                Me._ADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'COUNTRY'
        '''</summary>
        Public Property COUNTRY() As System.String
            Get
                Return Me._COUNTRY
            End Get
            Set
                Me._COUNTRY = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'STARTDATE'
        '''</summary>
        Public Property STARTDATE() As MonthDay
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ENDDATE'
        '''</summary>
        Public Property ENDDATE() As MonthDay
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'PRIMARY'
        '''</summary>
        Public Property [PRIMARY]() As System.Nullable(Of System.Boolean)
            Get
                Return Me._PRIMARY
            End Get
            Set
                Me._PRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'DONOTMAIL'
        '''</summary>
        Public Property DONOTMAIL() As System.Nullable(Of System.Boolean)
            Get
                Return Me._DONOTMAIL
            End Get
            Set
                Me._DONOTMAIL = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ORGNAME'
        '''</summary>
        Public Property ORGNAME() As System.String
            Get
                Return Me._ORGNAME
            End Get
            Set
                Me._ORGNAME = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'DONOTMAILREASONCODE'
        '''</summary>
        Public Property DONOTMAILREASONCODE() As System.String
            Get
                Return Me._DONOTMAILREASONCODE
            End Get
            Set
                Me._DONOTMAILREASONCODE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ISFORMER'
        '''</summary>
        Public Property ISFORMER() As System.Nullable(Of System.Boolean)
            Get
                Return Me._ISFORMER
            End Get
            Set
                Me._ISFORMER = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'DATEADDED'
        '''</summary>
        Public Property DATEADDED() As System.Nullable(Of System.DateTime)
            Get
                Return Me._DATEADDED
            End Get
            Set
                Me._DATEADDED = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'HISTORICALSTARTDATE'
        '''</summary>
        Public Property HISTORICALSTARTDATE() As System.Nullable(Of System.DateTime)
            Get
                Return Me._HISTORICALSTARTDATE
            End Get
            Set
                Me._HISTORICALSTARTDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'HISTORICALENDDATE'
        '''</summary>
        Public Property HISTORICALENDDATE() As System.Nullable(Of System.DateTime)
            Get
                Return Me._HISTORICALENDDATE
            End Get
            Set
                Me._HISTORICALENDDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'INFOSOURCECODE'
        '''</summary>
        Public Property INFOSOURCECODE() As System.String
            Get
                Return Me._INFOSOURCECODE
            End Get
            Set
                Me._INFOSOURCECODE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'INFOSOURCECOMMENTS'
        '''</summary>
        Public Property INFOSOURCECOMMENTS() As System.String
            Get
                Return Me._INFOSOURCECOMMENTS
            End Get
            Set
                Me._INFOSOURCECOMMENTS = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ISCONFIDENTIAL'
        '''</summary>
        Public Property ISCONFIDENTIAL() As System.Nullable(Of System.Boolean)
            Get
                Return Me._ISCONFIDENTIAL
            End Get
            Set
                Me._ISCONFIDENTIAL = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ISCONTACT'
        '''</summary>
        Public Property ISCONTACT() As System.Nullable(Of System.Boolean)
            Get
                Return Me._ISCONTACT
            End Get
            Set
                Me._ISCONTACT = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'JOBPOSITION'
        '''</summary>
        Public Property JOBPOSITION() As System.String
            Get
                Return Me._JOBPOSITION
            End Get
            Set
                Me._JOBPOSITION = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'JOBDEPARTMENT'
        '''</summary>
        Public Property JOBDEPARTMENT() As System.String
            Get
                Return Me._JOBDEPARTMENT
            End Get
            Set
                Me._JOBDEPARTMENT = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'JOBDIVISION'
        '''</summary>
        Public Property JOBDIVISION() As System.String
            Get
                Return Me._JOBDIVISION
            End Get
            Set
                Me._JOBDIVISION = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ORIGINCODE'
        '''</summary>
        Public Property ORIGINCODE() As AddressViewForm2Data.ORIGINCODEVALUES
            Get
                Return Me._ORIGINCODE
            End Get
            Set
                Me._ORIGINCODE = value
            End Set
        End Property
        #End Region
        
        #Region "Methods"
        
        ''' <summary>
        ''' Leaves every property at its default, for filling later through
        ''' SetValuesFromDataFormItem.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A missing reply, or a reply without a DataFormItem, is not an error here. The object
        ''' just keeps its defaults, so an empty reply looks like a record with no values.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            If ((reply IsNot Nothing)  _
                        AndAlso (reply.DataFormItem IsNot Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the item as XML text and hands it to the base class's string overload rather than
        ''' calling SetValues directly.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        '''<summary>
        '''  Gets the view form specid
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Ties every data instance to the same shared spec id that AddressViewForm2 sends
                ' in its requests.
                Return AddressViewForm2.SpecId
            End Get
        End Property
        
        '''<summary>
        '''  Sets one or more values in the data structure based on the values
        '''  in a DataFormItem object.
        '''</summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' These scratch variables are reused for every field, which is why each one is reset
            ' before the next lookup uses it.
            Dim t_value As Object = Nothing
            Dim t_boolValue As Boolean
            Dim t_dateTimeValue As System.Nullable(Of System.DateTime) = Nothing
            Dim t_field As DataFormFieldValue = Nothing
            Dim t_string As String = Nothing
            t_string = Nothing
            ' A string property is written only when the lookup succeeds. A missing field leaves
            ' the property as it was, so a second SetValues call merges into the existing values
            ' instead of clearing them.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS", t_string) Then
                Me.ADDRESS = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRY", t_string) Then
                Me.COUNTRY = t_string
            End If
            t_value = Nothing
            t_field = Nothing
            ' MonthDay fields are read from the raw field value, not through the typed helper.
            ' Text goes through DataListStringValueToMonthDay, any other object is cast to
            ' MonthDay, and Nothing or DBNull leaves STARTDATE unchanged.
            If dfi.TryGetValue("STARTDATE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(t_value,String))
                        Else
                            Me.STARTDATE = CType(t_value,MonthDay)
                        End If
                    End If
                End If
            End If
            t_value = Nothing
            t_field = Nothing
            ' ENDDATE follows the same three cases as STARTDATE: text is parsed, any other object
            ' is cast, and Nothing or DBNull is skipped.
            If dfi.TryGetValue("ENDDATE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(t_value,String))
                        Else
                            Me.ENDDATE = CType(t_value,MonthDay)
                        End If
                    End If
                End If
            End If
            ' t_boolValue is a plain Boolean reset to False, but it reaches PRIMARY only when the
            ' lookup succeeds. So PRIMARY stays Nothing for a missing field and becomes True or
            ' False only when the field is present.
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", t_boolValue) Then
                Me.PRIMARY = t_boolValue
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", t_boolValue) Then
                Me.DONOTMAIL = t_boolValue
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGNAME", t_string) Then
                Me.ORGNAME = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODE", t_string) Then
                Me.DONOTMAILREASONCODE = t_string
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISFORMER", t_boolValue) Then
                Me.ISFORMER = t_boolValue
            End If
            ' t_dateTimeValue is nullable and, unlike the other scratch variables, is not reset
            ' between the three date lookups. Each date property is written only inside its own
            ' successful lookup.
            If dfi.TryGetValueForPropertyAssignment("DATEADDED", t_dateTimeValue) Then
                Me.DATEADDED = t_dateTimeValue
            End If
            If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", t_dateTimeValue) Then
                Me.HISTORICALSTARTDATE = t_dateTimeValue
            End If
            If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", t_dateTimeValue) Then
                Me.HISTORICALENDDATE = t_dateTimeValue
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODE", t_string) Then
                Me.INFOSOURCECODE = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", t_string) Then
                Me.INFOSOURCECOMMENTS = t_string
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", t_boolValue) Then
                Me.ISCONFIDENTIAL = t_boolValue
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISCONTACT", t_boolValue) Then
                Me.ISCONTACT = t_boolValue
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBPOSITION", t_string) Then
                Me.JOBPOSITION = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", t_string) Then
                Me.JOBDEPARTMENT = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", t_string) Then
                Me.JOBDIVISION = t_string
            End If
            t_value = Nothing
            t_field = Nothing
            ' ORIGINCODE is read raw like the MonthDay fields, but text is first turned into an
            ' integer and then cast. Text giving 1 becomes Web_Forms and text giving 0 becomes
            ' User. Nothing or DBNull leaves the current value, which defaults to User.
            If dfi.TryGetValue("ORIGINCODE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(t_value,String)),AddressViewForm2Data.ORIGINCODEVALUES)
                        Else
                            ' A non-text value is cast straight to the enum. VB does not
                            ' range-check integer-to-enum casts, so a number outside 0 and 1 is
                            ' kept as an unnamed value.
                            Me.ORIGINCODE = CType(t_value,AddressViewForm2Data.ORIGINCODEVALUES)
                        End If
                    End If
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' This base-class entry point only forwards to SetValues, so every field mapping lives in
        ''' that one method.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region
    End Class
End Namespace
