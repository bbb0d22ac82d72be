' Defines a global change add form and the data object it loads and saves. GlobalChangeAddForm
' makes a request for its spec GUID, optionally with a context record ID, and passes it to
' DataFormServices.GetFormData, which returns GlobalChangeAddFormData. SetValues reads
' DISPLAYNAME, NAME and GLOBALCHANGEDATAFORMITEM from a DataFormItem. BuildDataFormItemForSave
' writes back only NAME and GLOBALCHANGEDATAFORMITEM.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.GlobalChangeInstance

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class GlobalChangeAddForm

#Region "private constructor"

        ' this class won't be instantiated.  All members are public and static.
        Private Sub New()
        End Sub

#End Region

#Region "LoadRequest and SpecId"

        ''' <summary>
        ''' Shared ReadOnly, so the value is fixed once the class is first used. The load request
        ''' and DataFormInstanceID both depend on this one GUID.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("ba2b1892-3678-4fed-9b3e-6da328d93f3c")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, GlobalChangeAddForm.SpecId)
        End Function

#End Region

#Region "LoadData methods"

        ''' <summary>
        ''' The context record ID is copied onto the request before loading. Apart from that, this
        ''' overload is identical to the request overload it calls.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As GlobalChangeAddFormData
            Dim request As DataFormLoadRequest = GlobalChangeAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return GlobalChangeAddForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' The type argument fixes the result as GlobalChangeAddFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As GlobalChangeAddFormData
            Return DataFormServices.GetFormData(Of GlobalChangeAddFormData)(provider, request)
        End Function

#End Region

    End Class

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class GlobalChangeAddFormData
        Inherits Eltelix.DorveTec.WebApi.AddFormData

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A missing reply, or a reply without an item, leaves all three properties Nothing.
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
        ''' DISPLAYNAME comes in on load but is not written by BuildDataFormItemForSave, so changes
        ''' to it are not sent on save.
        ''' </summary>
        Public Property DISPLAYNAME() As System.String

        Public Property NAME() As System.String

        ''' <summary>
        ''' Held as a plain string. Nothing here parses or checks its contents.
        ''' </summary>
        Public Property GLOBALCHANGEDATAFORMITEM() As System.String

#End Region

#Region "Overridden properties"

        ''' <summary>
        ''' Overrides the base class to return the ID of the form Spec that this Data class is associated with.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return GlobalChangeAddForm.SpecId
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
        ''' Each property is updated only when its field is found. Calling this again on a filled
        ''' instance therefore keeps any value the new item lacks.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            If dfi Is Nothing Then
                Return
            End If

            Dim value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing

            If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", strValue) Then Me.DISPLAYNAME = strValue

            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then Me.NAME = strValue

            If dfi.TryGetValueForPropertyAssignment("GLOBALCHANGEDATAFORMITEM", strValue) Then Me.GLOBALCHANGEDATAFORMITEM = strValue

        End Sub

        ''' <summary>
        ''' A new item holds NAME and GLOBALCHANGEDATAFORMITEM. For example, if DISPLAYNAME is "A"
        ''' and NAME is "B", only NAME "B" and the item string are written.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()

            Dim value As Object = Nothing

            value = NAME
            dfi.SetValueIfNotNull("NAME", value)

            value = GLOBALCHANGEDATAFORMITEM
            dfi.SetValueIfNotNull("GLOBALCHANGEDATAFORMITEM", value)

            Return dfi
        End Function

        ''' <summary>
        ''' Routes the base-class DataFormItem entry point into the same SetValues used by the
        ''' constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
