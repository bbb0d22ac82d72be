' Pairs a static form class, which loads data, with the data class it returns. LoadData with a
' context record ID creates a request through CreateLoadRequest, sets ContextRecordID, and passes
' the request to the second overload. That overload asks DataFormServices.GetFormData for a typed
' ExportProcessFromAdHocQueryAddFormData. The data class reads QUERYNAME, NAME, DESCRIPTION and
' SITEID from a DataFormItem, but writes only NAME, DESCRIPTION and SITEID back when saving.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.ExportProcess

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportProcessFromAdHocQueryAddForm

#Region "private constructor"

        ' this class won't be instantiated.  All members are public and static.
        Private Sub New()
        End Sub

#End Region

#Region "LoadRequest and SpecId"

        ''' <summary>
        ''' Shared ReadOnly, so the GUID is parsed once, on first use of the class, and cannot be
        ''' reassigned. SpecId and the data class's DataFormInstanceID both return this value.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("7fed848d-50d4-401e-aca0-5aeb1ce4bd6b")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ExportProcessFromAdHocQueryAddForm.SpecId)
        End Function

#End Region

#Region "LoadData methods"

        ''' <summary>
        ''' The context record ID is the only value set on the new request before it is loaded.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ExportProcessFromAdHocQueryAddFormData
            Dim request As DataFormLoadRequest = ExportProcessFromAdHocQueryAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return ExportProcessFromAdHocQueryAddForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Takes a request the caller has already built, so other settings can be made before
        ''' loading. The type argument makes GetFormData return
        ''' ExportProcessFromAdHocQueryAddFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ExportProcessFromAdHocQueryAddFormData
            Return DataFormServices.GetFormData(Of ExportProcessFromAdHocQueryAddFormData)(provider, request)
        End Function

#End Region

    End Class

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportProcessFromAdHocQueryAddFormData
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
        ''' Goes through the String overload inherited from AddFormData, not through the
        ''' DataFormItem override below.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

#Region "public properties"

        ''' <summary>
        ''' QUERYNAME is filled on load but left out of BuildDataFormItemForSave, so a value set
        ''' here does not appear in the saved item.
        ''' </summary>
        Public Property QUERYNAME() As System.String

        Public Property NAME() As System.String

        Public Property DESCRIPTION() As System.String

        Public Property SITEID() As System.Nullable(Of System.Guid)

#End Region

#Region "Overridden properties"

        ''' <summary>
        ''' Overrides the base class to return the ID of the form Spec that this Data class is associated with.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ExportProcessFromAdHocQueryAddForm.SpecId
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
        ''' A field the item lacks leaves its property unchanged. For example, an item holding only
        ''' NAME gives a new instance NAME, while QUERYNAME, DESCRIPTION and SITEID stay Nothing.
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
        ''' Builds a new item from three of the four properties. SITEID is boxed through value, so
        ''' an empty Nullable(Of Guid) reaches SetValueIfNotNull as Nothing.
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

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
