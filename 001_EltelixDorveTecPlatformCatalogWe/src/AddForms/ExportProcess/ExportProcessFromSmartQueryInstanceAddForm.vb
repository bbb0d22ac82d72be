' Loads and carries the data for an add form identified by a fixed spec GUID. The static
' ExportProcessFromSmartQueryInstanceAddForm builds a load request for that spec. It can attach a
' context record ID, and it hands the request to DataFormServices.GetFormData, which returns
' ExportProcessFromSmartQueryInstanceAddFormData. The data class fills its properties from a
' DataFormItem through SetValues. It converts back with ToDataFormItem, which carries NAME,
' DESCRIPTION and SITEID but not QUERYNAME.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.ExportProcess

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportProcessFromSmartQueryInstanceAddForm

#Region "private constructor"

        ' this class won't be instantiated.  All members are public and static.
        Private Sub New()
        End Sub

#End Region

#Region "LoadRequest and SpecId"

        ''' <summary>
        ''' Read only through SpecId. Every load request built by CreateLoadRequest, and the data
        ''' class's DataFormInstanceID, carry this same GUID.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("76c4adba-46fd-49ab-8450-b94209f2f338")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ExportProcessFromSmartQueryInstanceAddForm.SpecId)
        End Function

#End Region

#Region "LoadData methods"

        ''' <summary>
        ''' Shortcut for the common case: it builds the request, stores contextRecordId in
        ''' ContextRecordID, and delegates to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ExportProcessFromSmartQueryInstanceAddFormData
            Dim request As DataFormLoadRequest = ExportProcessFromSmartQueryInstanceAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return ExportProcessFromSmartQueryInstanceAddForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' All loading funnels through here, so a request built elsewhere still yields the typed
        ''' data object.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ExportProcessFromSmartQueryInstanceAddFormData
            Return DataFormServices.GetFormData(Of ExportProcessFromSmartQueryInstanceAddFormData)(provider, request)
        End Function

#End Region

    End Class

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportProcessFromSmartQueryInstanceAddFormData
        Inherits Eltelix.DorveTec.WebApi.AddFormData

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' With no usable DataFormItem in the reply, the object is returned with all four
        ''' properties Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebApi.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebApi.ServiceProxy.DataFormLoadRequest)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            Me.SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

#Region "public properties"

        ''' <summary>
        ''' Populated by SetValues only. BuildDataFormItemForSave skips it, so it travels from load
        ''' to form but not from form to save.
        ''' </summary>
        Public Property QUERYNAME() As System.String

        Public Property NAME() As System.String

        Public Property DESCRIPTION() As System.String

        ''' <summary>
        ''' Nullable so that a SITEID absent from the loaded item is kept as Nothing, and is passed
        ''' on as Nothing when saving.
        ''' </summary>
        Public Property SITEID() As System.Nullable(Of System.Guid)

#End Region

#Region "Overridden properties"

        ''' <summary>
        ''' Overrides the base class to return the ID of the form Spec that this Data class is associated with.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ExportProcessFromSmartQueryInstanceAddForm.SpecId
            End Get
        End Property

#End Region

#Region "overridden methods"

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

#End Region

#Region "helper methods"

        ''' <summary>
        ''' Each property is set only when its lookup succeeds. Reusing strValue across fields is
        ''' harmless, because the If assigns it straight after the lookup that filled it.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            If dfi Is Nothing Then
                Return
            End If

            Dim value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Nothing

            If dfi.TryGetValueForPropertyAssignment("QUERYNAME", strValue) Then Me.QUERYNAME = strValue

            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then Me.NAME = strValue

            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then Me.DESCRIPTION = strValue

            If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then Me.SITEID = guidValue

        End Sub

        ''' <summary>
        ''' A new item is created per call. QUERYNAME is not among the fields written, so a load
        ''' followed by a save drops it from the outgoing item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()

            Dim value As Object = Nothing

            value = NAME
            dfi.SetValueIfNotNull("NAME", value)

            value = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", value)

            value = SITEID
            dfi.SetValueIfNotNull("SITEID", value)

            Return dfi
        End Function

        ''' <summary>
        ''' Lets base-class code that receives a DataFormItem populate this object through the same
        ''' SetValues path the constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
