' Loads a view form record whose data class carries seven address fields twice: once plain and
' once with a BEFORE_ prefix. Each pair is filled by the same rules.
' AddressDataReviewAuditOriginalViewForm is a shared-only entry point. LoadData with a record id
' validates the id, builds a request with the shared spec id through CreateRequest, and passes it
' to the request overload. That overload asks DataFormServices for a typed
' AddressDataReviewAuditOriginalViewFormData. The data class reports the same spec id as its
' instance id and maps reply fields onto its properties in SetValues. Both the reply constructor
' and the SetValuesFromDataFormItem override use SetValues.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.AddressAudit
    
    ''' <summary>
    ''' Static gateway for this form: it holds the form identity and turns a record id or a prepared
    ''' request into typed data.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class AddressDataReviewAuditOriginalViewForm
        
        ''' <summary>
        ''' Shared ReadOnly, so one value serves every request this class builds.
        ''' AddressDataReviewAuditOriginalViewFormData.DataFormInstanceID also reports it through
        ''' SpecId.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        
        ''' <summary>
        ''' This private constructor is the only one, so the class is used only through its shared
        ''' members.
        ''' </summary>
        Private Sub New()
            
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Every request made here carries _specId. A caller may change the request before passing
        ''' it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressDataReviewAuditOriginalViewFormData
            
            ' The id is checked before any request exists, so a rejected id never reaches the
            ' provider.
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
            ' Only the record id is set here. Everything else on the request stays as
            ' CreateRequest left it.
            request.RecordID = recordId
            
            ' Uses the request overload so both entry points share the same typed load.
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Takes any prepared request without comparing its form id to _specId in this method. The
        ''' reply is read as this form's data type either way.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As AddressDataReviewAuditOriginalViewFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AddressDataReviewAuditOriginalViewFormData)(provider, request)
        End Function
    End Class
    
    '''<summary>
    '''  Represents the data structure for the form
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class AddressDataReviewAuditOriginalViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData
        
        #Region "Properties"
        
        ''' <summary>
        ''' These seven fields hold the plain values, and the BEFORE_ fields repeat the same seven
        ''' names and types. All of them keep their defaults until SetValues finds a match.
        ''' </summary>
        Private _ADDRESSTYPECODE As System.String
        ''' <summary>
        ''' Nullable flags, so Nothing marks a field absent from the reply and is kept apart from
        ''' False.
        ''' </summary>
        Private _ISPRIMARY As System.Nullable(Of System.Boolean)
        Private _DONOTMAIL As System.Nullable(Of System.Boolean)
        Private _STARTDATE As MonthDay
        Private _ENDDATE As MonthDay
        Private _ADDRESS As System.String
        Private _COUNTRY As System.String
        ''' <summary>
        ''' The BEFORE_ copies are set independently of the plain fields. One side can be filled
        ''' while the other stays at its default.
        ''' </summary>
        Private _BEFORE_ADDRESSTYPECODE As System.String
        Private _BEFORE_ISPRIMARY As System.Nullable(Of System.Boolean)
        Private _BEFORE_DONOTMAIL As System.Nullable(Of System.Boolean)
        Private _BEFORE_STARTDATE As MonthDay
        Private _BEFORE_ENDDATE As MonthDay
        Private _BEFORE_ADDRESS As System.String
        Private _BEFORE_COUNTRY As System.String
        
        '''<summary>
        '''  Form field 'ADDRESSTYPECODE'
        '''</summary>
        Public Property ADDRESSTYPECODE() As System.String
            Get
                Return Me._ADDRESSTYPECODE
            End Get
            Set
                Me._ADDRESSTYPECODE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ISPRIMARY'
        '''</summary>
        Public Property ISPRIMARY() As System.Nullable(Of System.Boolean)
            Get
                Return Me._ISPRIMARY
            End Get
            Set
                Me._ISPRIMARY = value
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
        '''  Form field 'BEFORE_ADDRESSTYPECODE'
        '''</summary>
        Public Property BEFORE_ADDRESSTYPECODE() As System.String
            Get
                Return Me._BEFORE_ADDRESSTYPECODE
            End Get
            Set
                Me._BEFORE_ADDRESSTYPECODE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'BEFORE_ISPRIMARY'
        '''</summary>
        Public Property BEFORE_ISPRIMARY() As System.Nullable(Of System.Boolean)
            Get
                Return Me._BEFORE_ISPRIMARY
            End Get
            Set
                Me._BEFORE_ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'BEFORE_DONOTMAIL'
        '''</summary>
        Public Property BEFORE_DONOTMAIL() As System.Nullable(Of System.Boolean)
            Get
                Return Me._BEFORE_DONOTMAIL
            End Get
            Set
                Me._BEFORE_DONOTMAIL = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'BEFORE_STARTDATE'
        '''</summary>
        Public Property BEFORE_STARTDATE() As MonthDay
            Get
                Return Me._BEFORE_STARTDATE
            End Get
            Set
                Me._BEFORE_STARTDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'BEFORE_ENDDATE'
        '''</summary>
        Public Property BEFORE_ENDDATE() As MonthDay
            Get
                Return Me._BEFORE_ENDDATE
            End Get
            Set
                Me._BEFORE_ENDDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'BEFORE_ADDRESS'
        '''</summary>
        Public Property BEFORE_ADDRESS() As System.String
            Get
                Return Me._BEFORE_ADDRESS
            End Get
            Set
                Me._BEFORE_ADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'BEFORE_COUNTRY'
        '''</summary>
        Public Property BEFORE_COUNTRY() As System.String
            Get
                Return Me._BEFORE_COUNTRY
            End Get
            Set
                Me._BEFORE_COUNTRY = value
            End Set
        End Property
        #End Region
        
        #Region "Methods"
        
        ''' <summary>
        ''' Leaves every property at its default until values are supplied through
        ''' SetValuesFromDataFormItem.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' If the reply or its DataFormItem is Nothing, nothing is copied and no error is raised,
        ''' so both the plain and BEFORE_ fields keep their defaults.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            If ((reply IsNot Nothing)  _
                        AndAlso (reply.DataFormItem IsNot Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Hands the XML text to the base class's string overload instead of calling SetValues
        ''' directly.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        ''' <summary>
        ''' Links every data instance to the spec id that AddressDataReviewAuditOriginalViewForm
        ''' uses in its requests.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return AddressDataReviewAuditOriginalViewForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Every lookup writes its property only on success. The mappings don't depend on each
        ''' other, so their order doesn't matter, and a repeated call merges into the values already
        ''' present.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim t_value As Object = Nothing
            Dim t_boolValue As Boolean
            Dim t_field As DataFormFieldValue = Nothing
            Dim t_string As String = Nothing
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODE", t_string) Then
                Me.ADDRESSTYPECODE = t_string
            End If
            ' False here is only a reset value. ISPRIMARY is assigned only when the lookup
            ' succeeds, so a missing flag stays Nothing.
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", t_boolValue) Then
                Me.ISPRIMARY = t_boolValue
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", t_boolValue) Then
                Me.DONOTMAIL = t_boolValue
            End If
            t_value = Nothing
            t_field = Nothing
            ' Text is parsed with DataListStringValueToMonthDay, any other object is cast to
            ' MonthDay, and Nothing or DBNull leaves the property as it was. ENDDATE and both
            ' BEFORE_ dates follow the same three cases.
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
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS", t_string) Then
                Me.ADDRESS = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRY", t_string) Then
                Me.COUNTRY = t_string
            End If
            ' From here the BEFORE_ fields are read with the same helpers and checks as their
            ' plain counterparts, only under the prefixed field names.
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_ADDRESSTYPECODE", t_string) Then
                Me.BEFORE_ADDRESSTYPECODE = t_string
            End If
            ' Same rule as ISPRIMARY: BEFORE_ISPRIMARY and BEFORE_DONOTMAIL stay Nothing unless
            ' their own lookups succeed.
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("BEFORE_ISPRIMARY", t_boolValue) Then
                Me.BEFORE_ISPRIMARY = t_boolValue
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("BEFORE_DONOTMAIL", t_boolValue) Then
                Me.BEFORE_DONOTMAIL = t_boolValue
            End If
            t_value = Nothing
            t_field = Nothing
            ' BEFORE_STARTDATE handles text, a MonthDay object, and Nothing or DBNull exactly as
            ' STARTDATE does.
            If dfi.TryGetValue("BEFORE_STARTDATE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.BEFORE_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(t_value,String))
                        Else
                            Me.BEFORE_STARTDATE = CType(t_value,MonthDay)
                        End If
                    End If
                End If
            End If
            t_value = Nothing
            t_field = Nothing
            If dfi.TryGetValue("BEFORE_ENDDATE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.BEFORE_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(t_value,String))
                        Else
                            Me.BEFORE_ENDDATE = CType(t_value,MonthDay)
                        End If
                    End If
                End If
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_ADDRESS", t_string) Then
                Me.BEFORE_ADDRESS = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_COUNTRY", t_string) Then
                Me.BEFORE_COUNTRY = t_string
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards base-class calls to SetValues, so all field mapping stays in one method.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region
    End Class
End Namespace
