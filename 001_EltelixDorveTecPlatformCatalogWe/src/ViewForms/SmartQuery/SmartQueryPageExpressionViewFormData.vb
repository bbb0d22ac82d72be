Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartQuery

''' <summary>
'''Form data for the SmartQuery SmartQuery Page Expression view form
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartQueryPageExpressionViewFormData
    Inherits ViewFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
    Partial Public NotInheritable Class FieldNames
        ''' <summary>
        ''' This class only holds constants; creating an instance is flagged by the attribute and
        ''' serves no purpose.
        ''' </summary>
        <System.Obsolete("This class was not intended to be public and will be removed soon.")> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' These keys must match the form's field IDs. A mismatch leaves NAME or HASPARAMETERS as
        ''' Nothing without any error.
        ''' </summary>
        Public Const NAME As String = "NAME"
        Public Const HASPARAMETERS As String = "HASPARAMETERS"
    End Class

    Private _NAME As String
    ''' <summary>
    ''' This is nullable so that "field not returned" stays separate from False.
    ''' </summary>
    Private _HASPARAMETERS As Boolean?

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    Public Property HASPARAMETERS() As Boolean?
        Get
            Return _HASPARAMETERS
        End Get
        Set(ByVal value As Boolean?)
            _HASPARAMETERS = value
        End Set
    End Property

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryPageExpressionViewFormData"/> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryPageExpressionViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">Loads values from a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal reply As DataFormLoadReply)
        ' With no reply or no item, the instance is returned with all properties Nothing and no
        ' error.
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryPageExpressionViewFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">Loads values from an XML string on a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' This goes to the inherited overload that takes a string, not to the DataFormItem
        ' override below.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID associated with this form data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' Using the wrapper's SpecId keeps this data type and its request bound to one form.
            Return SmartQueryPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Properties change only on a successful lookup, so reusing an instance keeps values for
    ''' fields the new item lacks.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim val As Object = Nothing
        Dim t_dfv As DataFormFieldValue = Nothing
        Dim t_guid As Guid = Nothing
        Dim t_id As String = Nothing
        'initialize all properties that are non-string, so we can use them in TryGetValue below

        'Loop through each of the properties defined in the XML spec designer and use the 
        'TryGetValueForPropertyAssignment method on the DataFormItem to set the property values.

        'if the property is not a string use its type to create a new object in the TryGetValueForPropertyAssignment method.

        t_id = Nothing
        ' t_id is cleared first, so a successful read that writes nothing sets NAME to Nothing.
        If dfi.TryGetValueForPropertyAssignment(FieldNames.NAME, t_id) Then
            Me.NAME = t_id
        End If

        ' This must be a plain Boolean to be read into. HASPARAMETERS stays Nothing only when the
        ' lookup fails.
        Dim tmp_HASPARAMETERS As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.HASPARAMETERS, tmp_HASPARAMETERS) Then
            Me.HASPARAMETERS = tmp_HASPARAMETERS
        End If

        ' This runs after both fields are mapped and does nothing unless another partial
        ' declaration implements it.
        OnAfterSetValues(dfi)
    End Sub

    Partial Private Sub OnAfterSetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    End Sub

    ''' <summary>
    ''' Both entry points share the mapping in SetValues.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub
End Class

'Wrapper class for invoking the view form request
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartQueryViewForm
    Private Shared ReadOnly _specId As Guid

    Shared Sub New()
        ' SmartQueryViewFormData.DataFormInstanceID returns this same ID through SpecId.
        _specId = New Guid("d5f0a091-f7b1-4720-b3bc-3fcce2f18cc5")
    End Sub

    ''' <summary>
    ''' No instances are made; use the shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID for this form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a new <see cref="DataFormLoadRequest"/> instance for this form.
    ''' Use this with methods on <see cref="DataFormServices"/>.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        ' The request has the spec ID only; set RecordID before passing it to LoadData.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    '''Loads a <see cref="SmartQueryViewFormData"/> from the server using the specified primary record ID.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="recordId">The primary record ID.</param>
    ''' <returns>The requested <see cref="SmartQueryViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryViewFormData
        ' The ID check runs before any request is built.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads a <see cref="SmartQueryViewFormData"/> from the server using the specified <see cref="DataFormLoadRequest"/>.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="request">The request options.</param>
    ''' <returns>The requested <see cref="SmartQueryViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartQueryViewFormData
        ' The caller's request is forwarded unchanged, including whatever spec ID it carries.
        Return DataFormServices.GetFormData(Of SmartQueryViewFormData)(provider, request)
    End Function

End Class

''' <summary>
'''Form data for the SmartQuery SmartQuery view form
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartQueryViewFormData
    Inherits ViewFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
    Partial Public NotInheritable Class FieldNames
        <System.Obsolete("This class was not intended to be public and will be removed soon.")> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Each key must match the form's field ID. A key that does not match leaves its property
        ''' Nothing with no error.
        ''' </summary>
        Public Const SYSTEMRECORDID As String = "SYSTEMRECORDID"
        Public Const DESCRIPTION As String = "DESCRIPTION"
        Public Const AUTHOR As String = "AUTHOR"
        Public Const DATEADDED As String = "DATEADDED"
        Public Const DATECHANGED As String = "DATECHANGED"
        Public Const RECORDTYPENAME As String = "RECORDTYPENAME"
        Public Const TVFNAME As String = "TVFNAME"
        Public Const SECURITYUIFOLDER As String = "SECURITYUIFOLDER"
        Public Const INSTALLEDPRODUCTLIST As String = "INSTALLEDPRODUCTLIST"
        Public Const INSTALLED As String = "INSTALLED"
        Public Const NAME As String = "NAME"
        Public Const SPECUINAME As String = "SPECUINAME"
        Public Const UINAME As String = "UINAME"
    End Class

    ''' <summary>
    ''' These are nullable so that fields the reply omits are Nothing rather than Guid.Empty, a
    ''' minimum date or False.
    ''' </summary>
    Private _SYSTEMRECORDID As Guid?
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _DATEADDED As DateTime?
    Private _DATECHANGED As DateTime?
    Private _RECORDTYPENAME As String
    Private _TVFNAME As String
    Private _SECURITYUIFOLDER As String
    Private _INSTALLEDPRODUCTLIST As String
    Private _INSTALLED As Boolean?
    Private _NAME As String
    Private _SPECUINAME As String
    Private _UINAME As String

    Public Property SYSTEMRECORDID() As Guid?
        Get
            Return _SYSTEMRECORDID
        End Get
        Set(ByVal value As Guid?)
            _SYSTEMRECORDID = value
        End Set
    End Property

    Public Property DESCRIPTION() As String
        Get
            Return _DESCRIPTION
        End Get
        Set(ByVal value As String)
            _DESCRIPTION = value
        End Set
    End Property

    Public Property AUTHOR() As String
        Get
            Return _AUTHOR
        End Get
        Set(ByVal value As String)
            _AUTHOR = value
        End Set
    End Property

    Public Property DATEADDED() As DateTime?
        Get
            Return _DATEADDED
        End Get
        Set(ByVal value As DateTime?)
            _DATEADDED = value
        End Set
    End Property

    Public Property DATECHANGED() As DateTime?
        Get
            Return _DATECHANGED
        End Get
        Set(ByVal value As DateTime?)
            _DATECHANGED = value
        End Set
    End Property

    Public Property RECORDTYPENAME() As String
        Get
            Return _RECORDTYPENAME
        End Get
        Set(ByVal value As String)
            _RECORDTYPENAME = value
        End Set
    End Property

    Public Property TVFNAME() As String
        Get
            Return _TVFNAME
        End Get
        Set(ByVal value As String)
            _TVFNAME = value
        End Set
    End Property

    Public Property SECURITYUIFOLDER() As String
        Get
            Return _SECURITYUIFOLDER
        End Get
        Set(ByVal value As String)
            _SECURITYUIFOLDER = value
        End Set
    End Property

    Public Property INSTALLEDPRODUCTLIST() As String
        Get
            Return _INSTALLEDPRODUCTLIST
        End Get
        Set(ByVal value As String)
            _INSTALLEDPRODUCTLIST = value
        End Set
    End Property

    Public Property INSTALLED() As Boolean?
        Get
            Return _INSTALLED
        End Get
        Set(ByVal value As Boolean?)
            _INSTALLED = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    Public Property SPECUINAME() As String
        Get
            Return _SPECUINAME
        End Get
        Set(ByVal value As String)
            _SPECUINAME = value
        End Set
    End Property

    Public Property UINAME() As String
        Get
            Return _UINAME
        End Get
        Set(ByVal value As String)
            _UINAME = value
        End Set
    End Property

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryViewFormData"/> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">Loads values from a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal reply As DataFormLoadReply)
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryViewFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">Loads values from an XML string on a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID associated with this form data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return SmartQueryViewForm.SpecId
        End Get
    End Property

    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim val As Object = Nothing
        Dim t_dfv As DataFormFieldValue = Nothing
        Dim t_guid As Guid = Nothing
        Dim t_id As String = Nothing
        'initialize all properties that are non-string, so we can use them in TryGetValue below

        'Loop through each of the properties defined in the XML spec designer and use the 
        'TryGetValueForPropertyAssignment method on the DataFormItem to set the property values.

        'if the property is not a string use its type to create a new object in the TryGetValueForPropertyAssignment method.

        t_guid = System.Guid.Empty
        ' Resetting to Guid.Empty keeps each lookup from starting with a value left over from an
        ' earlier one.
        If dfi.TryGetValueForPropertyAssignment(FieldNames.SYSTEMRECORDID, t_guid) Then
            Me.SYSTEMRECORDID = t_guid
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DESCRIPTION, t_id) Then
            Me.DESCRIPTION = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.AUTHOR, t_id) Then
            Me.AUTHOR = t_id
        End If

        ' This temporary is nullable, so DATEADDED may be Nothing even after a successful read.
        Dim tmp_DATEADDED As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DATEADDED, tmp_DATEADDED) Then
            Me.DATEADDED = tmp_DATEADDED
        End If

        Dim tmp_DATECHANGED As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DATECHANGED, tmp_DATECHANGED) Then
            Me.DATECHANGED = tmp_DATECHANGED
        End If

        ' This field is read as a raw DataFormFieldValue instead of through
        ' TryGetValueForPropertyAssignment.
        val = Nothing
        t_dfv = Nothing
        If dfi.TryGetValue(FieldNames.RECORDTYPENAME, t_dfv) Then
            If t_dfv IsNot Nothing Then
                val = t_dfv.Value
                ' Nothing and DBNull are skipped, leaving RECORDTYPENAME at its earlier value.
                If (val IsNot Nothing) AndAlso (Not val Is DBNull.Value) Then
                    ' Both branches run the same CType. A non-string value is converted by Visual
                    ' Basic rules, which throw InvalidCastException for types they cannot turn
                    ' into a string.
                    If TypeOf val Is String Then
                        Me.RECORDTYPENAME = CType(val, String)
                    Else
                        Me.RECORDTYPENAME = CType(val, String)
                    End If
                End If
            End If
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.TVFNAME, t_id) Then
            Me.TVFNAME = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.SECURITYUIFOLDER, t_id) Then
            Me.SECURITYUIFOLDER = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.INSTALLEDPRODUCTLIST, t_id) Then
            Me.INSTALLEDPRODUCTLIST = t_id
        End If

        ' INSTALLED becomes True or False on a successful read and stays Nothing only if the
        ' lookup fails.
        Dim tmp_INSTALLED As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.INSTALLED, tmp_INSTALLED) Then
            Me.INSTALLED = tmp_INSTALLED
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.NAME, t_id) Then
            Me.NAME = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.SPECUINAME, t_id) Then
            Me.SPECUINAME = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.UINAME, t_id) Then
            Me.UINAME = t_id
        End If

        ' This runs after the last field is set. It has no effect unless another partial
        ' declaration implements it.
        OnAfterSetValues(dfi)
    End Sub

    Partial Private Sub OnAfterSetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' Fields absent from the item keep their current values, as SetValues only assigns on
        ' success.
        SetValues(dataFormItem)
    End Sub
End Class

End Namespace
