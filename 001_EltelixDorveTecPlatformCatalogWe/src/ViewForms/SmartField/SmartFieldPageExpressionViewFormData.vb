Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartField

''' <summary>
''' Form data for the Smart Query Smart Field Page Expression view form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartFieldPageExpressionViewFormData
    Inherits ViewFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
    Partial Public NotInheritable Class FieldNames
        ''' <summary>
        ''' Instances of this nested class have no use because it only holds constants; the
        ''' attribute flags any code that creates one.
        ''' </summary>
        <System.Obsolete("This class was not intended to be public and will be removed soon.")> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' These constants are the lookup keys passed to the DataFormItem in SetValues, so each
        ''' must match the field ID the form returns. If one is renamed, that property silently
        ''' stays unset.
        ''' </summary>
        Public Const NAME As String = "NAME"
        Public Const HASPARAMETERS As String = "HASPARAMETERS"
    End Class

    Private _NAME As String
    ''' <summary>
    ''' This is nullable so that a field missing from the reply can be told apart from an explicit
    ''' False.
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
    ''' Initializes a new instance of the <see cref="SmartFieldPageExpressionViewFormData"/> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldPageExpressionViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">Loads values from a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal reply As DataFormLoadReply)
        ' When the reply or its DataFormItem is Nothing, no error is raised and every property
        ' keeps its default of Nothing.
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldPageExpressionViewFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">Loads values from an XML string on a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' This goes through the inherited overload that takes a string, not the DataFormItem
        ' override below.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID associated with this form data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' The ID comes from the matching form wrapper class, so the data class and the request
            ' always agree on which form spec is meant.
            Return SmartFieldPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each property is assigned only when its lookup succeeds. A field absent from the item leaves
    ''' the current value in place, so calling this on an existing instance does not clear old
    ''' values.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim val As Object = Nothing
        Dim t_dfv As DataFormFieldValue = Nothing

        'initialize all properties that are non-string, so we can use them in TryGetValue below

        'Loop through each of the properties defined in the XML spec designer and use the 
        'TryGetValueForPropertyAssignment method on the DataFormItem to set the property values.

        'if the property is not a string use its type to create a new object in the TryGetValueForPropertyAssignment method.

        Dim tmp_NAME As String = Nothing
        tmp_NAME = Nothing
        ' The string temporary starts as Nothing, so a lookup that succeeds without writing to it
        ' sets NAME to Nothing.
        If dfi.TryGetValueForPropertyAssignment(FieldNames.NAME, tmp_NAME) Then
            Me.NAME = tmp_NAME
        End If

        ' The temporary is a plain Boolean because a nullable one cannot be read into.
        ' HASPARAMETERS stays Nothing only when the lookup fails; otherwise it becomes True or
        ' False.
        Dim tmp_HASPARAMETERS As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.HASPARAMETERS, tmp_HASPARAMETERS) Then
            Me.HASPARAMETERS = tmp_HASPARAMETERS
        End If

        ' This runs after every field is assigned, so an implementation sees the final values.
        ' With no implementing declaration, the call does nothing.
        OnAfterSetValues(dfi)
    End Sub

    Partial Private Sub OnAfterSetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    End Sub

    ''' <summary>
    ''' The public entry point and the Friend SetValues share one mapping, so field handling only
    ''' needs changing in one place.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class

'Wrapper class for invoking the view form request
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartFieldViewForm
    ''' <summary>
    ''' This is fixed once in the shared constructor and read through SpecId. It ties CreateRequest
    ''' and SmartFieldViewFormData.DataFormInstanceID to the same form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Shared Sub New()
        _specId = New Guid("e981bd5c-4ea6-439e-aed4-05a233e4338b")
    End Sub

    ''' <summary>
    ''' The private constructor blocks instances; the class is used only through its shared members.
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
        ' The returned request carries this form's spec ID but no record ID. Callers set RecordID
        ' before loading, as LoadData(provider, recordId) does.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    '''Loads a <see cref="SmartFieldViewFormData"/> from the server using the specified primary record ID.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="recordId">The primary record ID.</param>
    ''' <returns>The requested <see cref="SmartFieldViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldViewFormData
        ' The record ID is checked before any request is built, so nothing is sent for an ID that
        ' fails the check.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads a <see cref="SmartFieldViewFormData"/> from the server using the specified <see cref="DataFormLoadRequest"/>.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="request">The request options.</param>
    ''' <returns>The requested <see cref="SmartFieldViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartFieldViewFormData
        ' The request is passed on unchanged, so a caller-built request must target this form's
        ' spec ID for the reply to fit this type.
        Return DataFormServices.GetFormData(Of SmartFieldViewFormData)(provider, request)
    End Function

End Class

''' <summary>
'''Form data for the smart query smart field View form
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartFieldViewFormData
    Inherits ViewFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
    Partial Public NotInheritable Class FieldNames
        <System.Obsolete("This class was not intended to be public and will be removed soon.")> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' These keys must match the form's field IDs exactly. A key that does not match leaves its
        ''' property Nothing without raising an error.
        ''' </summary>
        Public Const SYSTEMRECORDID As String = "SYSTEMRECORDID"
        Public Const DESCRIPTION As String = "DESCRIPTION"
        Public Const AUTHOR As String = "AUTHOR"
        Public Const DATEADDED As String = "DATEADDED"
        Public Const DATECHANGED As String = "DATECHANGED"
        Public Const DATATYPE As String = "DATATYPE"
        Public Const RECORDTYPENAME As String = "RECORDTYPENAME"
        Public Const VALUERECORDTYPENAME As String = "VALUERECORDTYPENAME"
        Public Const PROCEDURENAME As String = "PROCEDURENAME"
        Public Const SMARTFIELDFOLDER As String = "SMARTFIELDFOLDER"
        Public Const INSTALLEDPRODUCTLIST As String = "INSTALLEDPRODUCTLIST"
        Public Const INSTALLED As String = "INSTALLED"
    End Class

    ''' <summary>
    ''' The non-string fields are nullable so that "not returned" stays distinct from Guid.Empty, a
    ''' minimum date or False.
    ''' </summary>
    Private _SYSTEMRECORDID As Guid?
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _DATEADDED As DateTime?
    Private _DATECHANGED As DateTime?
    Private _DATATYPE As String
    Private _RECORDTYPENAME As String
    Private _VALUERECORDTYPENAME As String
    Private _PROCEDURENAME As String
    Private _SMARTFIELDFOLDER As String
    Private _INSTALLEDPRODUCTLIST As String
    Private _INSTALLED As Boolean?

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

    Public Property DATATYPE() As String
        Get
            Return _DATATYPE
        End Get
        Set(ByVal value As String)
            _DATATYPE = value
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

    Public Property VALUERECORDTYPENAME() As String
        Get
            Return _VALUERECORDTYPENAME
        End Get
        Set(ByVal value As String)
            _VALUERECORDTYPENAME = value
        End Set
    End Property

    Public Property PROCEDURENAME() As String
        Get
            Return _PROCEDURENAME
        End Get
        Set(ByVal value As String)
            _PROCEDURENAME = value
        End Set
    End Property

    Public Property SMARTFIELDFOLDER() As String
        Get
            Return _SMARTFIELDFOLDER
        End Get
        Set(ByVal value As String)
            _SMARTFIELDFOLDER = value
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

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldViewFormData"/> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">Loads values from a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal reply As DataFormLoadReply)
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldViewFormData"/> class.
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
            Return SmartFieldViewForm.SpecId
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
        ' The temporary is reset to Guid.Empty before the call. A successful read that returns no
        ' value would therefore give Guid.Empty rather than Nothing.
        If dfi.TryGetValueForPropertyAssignment(FieldNames.SYSTEMRECORDID, t_guid) Then
            Me.SYSTEMRECORDID = t_guid
        End If

        ' t_id is shared by every string field and is cleared to Nothing before each lookup. This
        ' keeps the previous field's text from carrying into this one.
        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DESCRIPTION, t_id) Then
            Me.DESCRIPTION = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.AUTHOR, t_id) Then
            Me.AUTHOR = t_id
        End If

        ' This temporary is nullable, unlike the Boolean ones, so a successful read can still
        ' leave DATEADDED as Nothing.
        Dim tmp_DATEADDED As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DATEADDED, tmp_DATEADDED) Then
            Me.DATEADDED = tmp_DATEADDED
        End If

        Dim tmp_DATECHANGED As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DATECHANGED, tmp_DATECHANGED) Then
            Me.DATECHANGED = tmp_DATECHANGED
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.DATATYPE, t_id) Then
            Me.DATATYPE = t_id
        End If

        ' Unlike the other strings, this field is read as a raw DataFormFieldValue rather than
        ' through TryGetValueForPropertyAssignment.
        val = Nothing
        t_dfv = Nothing
        If dfi.TryGetValue(FieldNames.RECORDTYPENAME, t_dfv) Then
            If t_dfv IsNot Nothing Then
                val = t_dfv.Value
                ' A Nothing or DBNull value is skipped, so the property keeps its earlier value
                ' rather than being cleared.
                If (val IsNot Nothing) AndAlso (Not val Is DBNull.Value) Then
                    ' Both branches apply the same CType. A non-string value goes through Visual
                    ' Basic string conversion, which throws InvalidCastException for types it
                    ' cannot convert.
                    If TypeOf val Is String Then
                        Me.RECORDTYPENAME = CType(val, String)
                    Else
                        Me.RECORDTYPENAME = CType(val, String)
                    End If
                End If
            End If
        End If

        val = Nothing
        t_dfv = Nothing
        ' The same raw-value handling applies here as for RECORDTYPENAME: Nothing and DBNull are
        ' skipped, and other values are converted with CType.
        If dfi.TryGetValue(FieldNames.VALUERECORDTYPENAME, t_dfv) Then
            If t_dfv IsNot Nothing Then
                val = t_dfv.Value
                If (val IsNot Nothing) AndAlso (Not val Is DBNull.Value) Then
                    If TypeOf val Is String Then
                        Me.VALUERECORDTYPENAME = CType(val, String)
                    Else
                        Me.VALUERECORDTYPENAME = CType(val, String)
                    End If
                End If
            End If
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.PROCEDURENAME, t_id) Then
            Me.PROCEDURENAME = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.SMARTFIELDFOLDER, t_id) Then
            Me.SMARTFIELDFOLDER = t_id
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.INSTALLEDPRODUCTLIST, t_id) Then
            Me.INSTALLEDPRODUCTLIST = t_id
        End If

        ' INSTALLED stays Nothing only when the lookup fails; a successful read always gives True
        ' or False.
        Dim tmp_INSTALLED As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.INSTALLED, tmp_INSTALLED) Then
            Me.INSTALLED = tmp_INSTALLED
        End If

        ' This hook runs last so that any implementation sees every field already mapped.
        OnAfterSetValues(dfi)
    End Sub

    Partial Private Sub OnAfterSetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    End Sub

    ''' <summary>
    ''' This delegates to SetValues, so the same rule applies: fields absent from the item are left
    ''' untouched.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub
End Class

End Namespace
