' Declares three versions of the correspondence code edit form, each a static loader class paired
' with a data class that holds its fields. A caller gets data through LoadData with a record ID,
' which builds a request with CreateLoadRequest, sets RecordID and hands the request to
' DataFormServices.GetFormData for the matching data type. The second version adds CATEGORYCODEID
' to NAME and DESCRIPTION, and the third also adds SITEID and SITEREQUIRED. Each data class maps
' its properties to item fields by upper-case name in SetValues and BuildDataFormItemForSave, and
' reports its loader's SpecId as DataFormInstanceID.
Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceCode

    ''' <summary>
    ''' The private constructor means the class is only used through its Shared members.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm
        ''' <summary>
        ''' Shared and read-only, so every request built by this class uses the same spec ID.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Builds a request for this form's spec without a record ID; callers set RecordID before
        ''' loading, as the recordID overload does.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Uses the request overload, so both paths reach GetFormData in the same way and only
        ''' differ in who sets RecordID.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CorrespondenceCodeEditFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' The type argument decides which data class comes back, and it must match this loader's
        ''' data class, whose DataFormInstanceID returns this SpecId.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceCodeEditFormData
            Return DataFormServices.GetFormData(Of CorrespondenceCodeEditFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Data for the first version, with only NAME and DESCRIPTION.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditFormData
        Inherits EditFormData
        Private _NAME As String
        Private _DESCRIPTION As String

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' The request must not be Nothing, because RecordID is read before the reply check; with
        ''' no reply item the record ID is kept and both strings stay Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Exit Sub
            SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' A Nothing item leaves both properties unset instead of throwing.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Exit Sub
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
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

        ''' <summary>
        ''' Ties this data class to CorrespondenceCodeEditForm.SpecId, and each version in this file
        ''' points at its own loader's SpecId.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return CorrespondenceCodeEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each name is read only when the Try call returns True, so a field it cannot read leaves
        ''' the current property value in place.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim tempObj As Object = Nothing
            Dim tempStr As String = Nothing
            tempStr = Nothing

            If dfi.TryGetValueForPropertyAssignment("NAME", tempStr) Then NAME = tempStr
            ' Cleared again so the DESCRIPTION read starts from Nothing and does not reuse the
            ' NAME text.
            tempStr = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStr) Then DESCRIPTION = tempStr

        End Sub

        ''' <summary>
        ''' Builds a new item on every call from the current string properties, each passed through
        ''' SetValueIfNotNull under its own name.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim tempObj As Object = Nothing
            tempObj = NAME
            dfi.SetValueIfNotNull("NAME", tempObj)
            tempObj = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempObj)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class

    ''' <summary>
    ''' The second version, with the same loader pattern but its own spec ID and its own data type.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm2
        Private Shared ReadOnly _specId As Guid
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Sets RecordID on a new request and then hands it on, as in the first version.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CorrespondenceCodeEditForm2Data
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceCodeEditForm2Data
            Return DataFormServices.GetFormData(Of CorrespondenceCodeEditForm2Data)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Extends the first version's data with CATEGORYCODEID.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm2Data
        Inherits EditFormData
        Private _NAME As String
        Private _DESCRIPTION As String
        ''' <summary>
        ''' Nullable, so a record with no category and an empty Guid read from the item are two
        ''' different states.
        ''' </summary>
        Private _CATEGORYCODEID As Nullable(Of Guid)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Same rules as the first version: the request is required, and a missing reply item
        ''' leaves all three properties unset.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Exit Sub
            SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Exit Sub
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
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

        Public Property CATEGORYCODEID() As Nullable(Of Guid)
            Get
                Return _CATEGORYCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CATEGORYCODEID = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return CorrespondenceCodeEditForm2.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' The strings are read as in the first version, and CATEGORYCODEID is read through a plain
        ''' Guid, so a successful read always gives it a value.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim tempObj As Object = Nothing
            Dim tempStr As String = Nothing
            tempStr = Nothing

            If dfi.TryGetValueForPropertyAssignment("NAME", tempStr) Then NAME = tempStr
            tempStr = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStr) Then DESCRIPTION = tempStr
            Dim tempGuid As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CATEGORYCODEID", tempGuid) Then CATEGORYCODEID = tempGuid

        End Sub

        ''' <summary>
        ''' A CATEGORYCODEID with no value boxes to Nothing when assigned to tempObj and reaches
        ''' SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim tempObj As Object = Nothing
            tempObj = NAME
            dfi.SetValueIfNotNull("NAME", tempObj)
            tempObj = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempObj)
            tempObj = CATEGORYCODEID
            dfi.SetValueIfNotNull("CATEGORYCODEID", tempObj)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class

    ''' <summary>
    ''' The third version, with its own spec ID and its own data type.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm3
        Private Shared ReadOnly _specId As Guid
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CorrespondenceCodeEditForm3Data
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceCodeEditForm3Data
            Return DataFormServices.GetFormData(Of CorrespondenceCodeEditForm3Data)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Extends the second version's data with SITEID and SITEREQUIRED.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm3Data
        Inherits EditFormData
        Private _NAME As String
        Private _DESCRIPTION As String
        Private _CATEGORYCODEID As Nullable(Of Guid)
        Private _SITEID As Nullable(Of Guid)
        ''' <summary>
        ''' Nullable, so it stays without a value until SetValues reads the field or a caller sets
        ''' it.
        ''' </summary>
        Private _SITEREQUIRED As Nullable(Of Boolean)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Exit Sub
            SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Exit Sub
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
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

        Public Property CATEGORYCODEID() As Nullable(Of Guid)
            Get
                Return _CATEGORYCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CATEGORYCODEID = value
            End Set
        End Property

        Public Property SITEID() As Nullable(Of Guid)
            Get
                Return _SITEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SITEID = value
            End Set
        End Property

        Public Property SITEREQUIRED() As Nullable(Of Boolean)
            Get
                Return _SITEREQUIRED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _SITEREQUIRED = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return CorrespondenceCodeEditForm3.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Reads five fields by name, and each one is assigned only when its Try call returns True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim tempBool As Boolean
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim tempObj As Object = Nothing
            Dim tempStr As String = Nothing
            tempStr = Nothing

            If dfi.TryGetValueForPropertyAssignment("NAME", tempStr) Then NAME = tempStr
            tempStr = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStr) Then DESCRIPTION = tempStr
            Dim tempGuid As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CATEGORYCODEID", tempGuid) Then CATEGORYCODEID = tempGuid
            ' Reset to Guid.Empty so the SITEID read starts from the same default as the
            ' CATEGORYCODEID read.
            tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SITEID", tempGuid) Then SITEID = tempGuid
            tempBool = False
            ' Read through a plain Boolean, so a successful read gives SITEREQUIRED True or False
            ' and never null.
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", tempBool) Then SITEREQUIRED = tempBool

        End Sub

        ''' <summary>
        ''' The saved item carries NAME, DESCRIPTION, CATEGORYCODEID and SITEID, and a nullable with
        ''' no value is passed as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim tempObj As Object = Nothing
            tempObj = NAME
            dfi.SetValueIfNotNull("NAME", tempObj)
            tempObj = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempObj)
            tempObj = CATEGORYCODEID
            dfi.SetValueIfNotNull("CATEGORYCODEID", tempObj)
            tempObj = SITEID
            dfi.SetValueIfNotNull("SITEID", tempObj)
            Return dfi
        End Function

        ''' <summary>
        ''' The base-class entry point uses the same SetValues, so values are merged in just as when
        ''' the object is constructed.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class

End Namespace
