' Defines an add form with one string field, together with its data holder. FunctionalAreaAddForm
' makes a load request for its spec GUID without any context record, and gets
' FunctionalAreaAddFormData back from DataFormServices.GetFormData. The data class moves
' FUNCTIONALAREASPECXML between its property and a DataFormItem in both directions, under the same
' key.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.FunctionalArea

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class FunctionalAreaAddForm

#Region "private constructor"

        ' this class won't be instantiated.  All members are public and static.
        Private Sub New()
        End Sub

#End Region

#Region "LoadRequest and SpecId"

        ''' <summary>
        ''' Parsed once on first use. CreateLoadRequest stamps it on every request, and
        ''' DataFormInstanceID reports it for the data class.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("2d15989f-7f70-4a9c-b682-cb62eecf8b1b")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, FunctionalAreaAddForm.SpecId)
        End Function

#End Region

#Region "LoadData methods"

        ''' <summary>
        ''' Takes no context record ID, so the request is loaded exactly as CreateLoadRequest built
        ''' it.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As FunctionalAreaAddFormData
            Dim request As DataFormLoadRequest = FunctionalAreaAddForm.CreateLoadRequest(provider)
            Return FunctionalAreaAddForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Callers that need extra request settings build the request themselves and pass it in
        ''' here.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As FunctionalAreaAddFormData
            Return DataFormServices.GetFormData(Of FunctionalAreaAddFormData)(provider, request)
        End Function

#End Region

    End Class

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class FunctionalAreaAddFormData
        Inherits Eltelix.DorveTec.WebApi.AddFormData

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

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

        ''' <summary>
        ''' Resolves to the String overload of SetValuesFromDataFormItem inherited from AddFormData,
        ''' because the override below takes a DataFormItem.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

#Region "public properties"

        ''' <summary>
        ''' The whole payload is this one string. The code here neither parses nor checks its XML
        ''' contents.
        ''' </summary>
        Public Property FUNCTIONALAREASPECXML() As System.String

#End Region

#Region "Overridden properties"

        ''' <summary>
        ''' Overrides the base class to return the ID of the form Spec that this Data class is associated with.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return FunctionalAreaAddForm.SpecId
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
        ''' Returns at once on Nothing. If the field is absent, the property keeps its earlier
        ''' value, which is Nothing on a new instance.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            If dfi Is Nothing Then
                Return
            End If

            Dim value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing

            If dfi.TryGetValueForPropertyAssignment("FUNCTIONALAREASPECXML", strValue) Then Me.FUNCTIONALAREASPECXML = strValue

        End Sub

        ''' <summary>
        ''' The string is boxed into value unchanged, so a Nothing property reaches
        ''' SetValueIfNotNull as Nothing, and an empty string stays an empty string.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()

            Dim value As Object = Nothing

            value = FUNCTIONALAREASPECXML
            dfi.SetValueIfNotNull("FUNCTIONALAREASPECXML", value)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
