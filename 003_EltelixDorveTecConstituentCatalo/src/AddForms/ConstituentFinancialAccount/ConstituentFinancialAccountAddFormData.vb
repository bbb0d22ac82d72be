' Holds the field values of the financial account add form and converts them to and from the
' DataFormItem that the web service exchanges. Values come in through the item constructors or
' SetValuesFromDataFormItem, which funnel into SetValues. They go out through ToDataFormItem,
' which builds a fresh item from the current properties. The two enum fields are read as bytes and
' cast back to their enum types on load, and DataFormInstanceID ties each instance to the spec id
' held by ConstituentFinancialAccountAddForm.
Imports Eltelix.DorveTec.XMLTypes
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentFinancialAccount
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentFinancialAccountAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    ''' <summary>
    ''' Nullable, so an institution that was never set can be told apart from one that was; an empty
    ''' value boxes to Nothing when the item is built for save.
    ''' </summary>
    Dim _FINANCIALINSTITUTIONID As System.Nullable(Of System.Guid)

    Dim _ACCOUNTNUMBER As String

    Dim _ACCOUNTTYPE As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES

    ''' <summary>
    ''' Prenotify is 0, the same value the field would get by default, and a new instance's
    ''' ACCOUNTTYPE likewise starts as Checking (0).
    ''' </summary>
    Dim _EFTSTATUSCODE As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES = ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.Prenotify

    Dim _ACCOUNTNAME As String

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Constructor to assist with loading the data
    ''' </summary>
    ''' <param name="reply">DataFormLoadReply</param>
    ''' <param name="request">DataFormLoadRequest</param>
    Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        ' If the reply or its DataFormItem is missing, the object keeps its defaults rather than
        ' failing.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Constructor from sending DataFormItem
    ''' </summary>
    ''' <param name="dfi">DataFormItem</param>
    Public Sub New(dfi As Global.Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Constructor from datalist item string
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        ' Unlike the other constructors, this one passes raw XML text to the base class instead of
        ' calling SetValues directly.
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        
    End Sub
    Public Property FINANCIALINSTITUTIONID() As System.Nullable(Of System.Guid)
        Get
            Return _FINANCIALINSTITUTIONID
        End Get
        Set(value As System.Nullable(Of System.Guid))
            _FINANCIALINSTITUTIONID = value
        End Set
    End Property
    
    Public Property ACCOUNTNUMBER() As String
        Get
            Return _ACCOUNTNUMBER
        End Get
        Set(value As String)
            _ACCOUNTNUMBER = value
        End Set
    End Property
    
    ''' <summary>
    ''' SetValues casts the incoming byte to this type, and ConstituentFinancialAccountAddFormCodes
    ''' lists the texts in this same numeric order.
    ''' </summary>
    Public Enum ACCOUNTTYPEVALUES
        Checking = 0
        Savings = 1
    End Enum
    Public Property ACCOUNTTYPE() As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES
        Get
            Return _ACCOUNTTYPE
        End Get
        Set(value As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES)
            _ACCOUNTTYPE = value
        End Set
    End Property
    
    Public Enum EFTSTATUSCODEVALUES
        Prenotify = 0
        In_Process = 1
        EFT = 2
        Inactive = 3
    End Enum
    Public Property EFTSTATUSCODE() As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES
        Get
            Return _EFTSTATUSCODE
        End Get
        Set(value As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES)
            _EFTSTATUSCODE = value
        End Set
    End Property
    
    Public Property ACCOUNTNAME() As String
        Get
            Return _ACCOUNTNAME
        End Get
        Set(value As String)
            _ACCOUNTNAME = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the add form's fixed spec id, so the data object and the form class name the same
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
             Return ConstituentFinancialAccountAddForm.SpecId
        End Get
    End Property
   
    Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(dfi As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        ' A Nothing item is ignored, and every property keeps its value.
        If (dfi Is Nothing) Then Return
        Dim o As Object = Nothing
        Dim fldval As Eltelix.DorveTec.XMLTypes.DataForms.DataFormFieldValue = Nothing
        Dim s As String = Nothing
        ' g is a plain Guid, so a successful lookup always leaves FINANCIALINSTITUTIONID holding a
        ' value, never an empty Nullable. A failed lookup leaves the property as it was.
        Dim g As Guid = Nothing
        Dim b As Byte
        
    g = Nothing
    If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONID", g)Then
        Me.FINANCIALINSTITUTIONID = g
    End If
        
    s = Nothing
    If dfi.TryGetValueForPropertyAssignment("ACCOUNTNUMBER", s)Then
        Me.ACCOUNTNUMBER = s
    End If
        
    b = Nothing
    If dfi.TryGetValueForPropertyAssignment("ACCOUNTTYPE", b)Then
        ' CType does not check that the byte names a member. A byte of 1 gives Savings, but a byte
        ' of 5 gives an unnamed value, for which ACCOUNTTYPEVALUES_GetDescription returns
        ' String.Empty.
        Me.ACCOUNTTYPE = CType(b, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES)
    End If
        
    b = Nothing
    If dfi.TryGetValueForPropertyAssignment("EFTSTATUSCODE", b)Then
        ' The same byte-to-enum cast as above; for example, a byte of 2 becomes
        ' EFTSTATUSCODEVALUES.EFT.
        Me.EFTSTATUSCODE = CType(b, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES)
    End If
        
    s = Nothing
    If dfi.TryGetValueForPropertyAssignment("ACCOUNTNAME", s)Then
        Me.ACCOUNTNAME = s
    End If
        End Sub

    ''' <summary>
    ''' Builds a new item on every call, boxing each property into o and passing it to
    ''' SetValueIfNotNull under its field name. ACCOUNTTYPE and EFTSTATUSCODE are plain enums, so
    ''' they always box to a real value. An empty FINANCIALINSTITUTIONID or a Nothing string boxes
    ''' to Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem()
        Dim o As Object = Nothing
        
        o = FINANCIALINSTITUTIONID
        dfi.SetValueIfNotNull("FINANCIALINSTITUTIONID", o)
        
        o = ACCOUNTNUMBER
        dfi.SetValueIfNotNull("ACCOUNTNUMBER", o)
        
        o = ACCOUNTTYPE
        dfi.SetValueIfNotNull("ACCOUNTTYPE", o)
        
        o = EFTSTATUSCODE
        dfi.SetValueIfNotNull("EFTSTATUSCODE", o)
        
        o = ACCOUNTNAME
        dfi.SetValueIfNotNull("ACCOUNTNAME", o)
        Return dfi
       End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        ' Routes the base class's item entry point to the same SetValues used by the item
        ' constructors, so both paths fill the properties the same way.
        Me.SetValues(dataFormItem)
    End Sub
    
End Class
End Namespace
