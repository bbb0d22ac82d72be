#If Not DISABLE_WEBJS_BBMETAL Then

Option Strict On
Option Explicit On
Option Compare Binary
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace EditForms.SearchList

    ''' <summary>
    ''' Generated data form class.
    ''' </summary>
    ''' <remarks>
    ''' This class contains the following members:
    ''' </remarks>
    ''' <list type="bullet">
    ''' <item><description><see cref="SearchListReplacementEditFormData.RECORDTYPEID">Public data form field: RECORDTYPEID</see></description></item>
    ''' <item><description><see cref="SearchListReplacementEditFormData.REPLACEMENTSEARCHLISTID">Public data form field: REPLACEMENTSEARCHLISTID</see></description></item>
    ''' <item><description><see cref="SearchListReplacementEditFormData.SEARCHLISTNAME">Public data form field: SEARCHLISTNAME</see></description></item>
    ''' </list>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SearchListReplacementEditForm
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Gets the data form instance id that identifies the <c>SearchListReplacementEditForm</c> data form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Creates a new <see cref="ServiceProxy.DataFormLoadRequest"></see> instance that may be used to load the <c>SearchListReplacementEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Load the <c>SearchListReplacementEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="recordID">The record that this data form will display.  When the record is <c>nothing</c>
        ''' or is an empty string, the new record editor for the data form is displayed.  When the record is not empty,
        ''' the data is loaded from the database and the existing record editor for the data form is displayed.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As SearchListReplacementEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Load the <c>SearchListReplacementEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest"></see> request parameters used to load the data form.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As SearchListReplacementEditFormData
            Return DataFormServices.GetFormData(Of SearchListReplacementEditFormData)(provider, request)
        End Function
    End Class


    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SearchListReplacementEditFormData
        Inherits EditFormData
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Create a new data form instance.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Create a new data form instance and populate it with the supplied <see cref="DataFormItem"/>.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Create a new data form instance and populate it with the supplied <c>DataFormItem</c> xml.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' The value of the <c>SEARCHLISTNAME</c> field.  
        ''' </summary>
        Public Property SEARCHLISTNAME() As String

        ''' <summary>
        ''' The value of the <c>RECORDTYPEID</c> field.  
        ''' </summary>
        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)


        ''' <summary>
        ''' The value of the <c>REPLACEMENTSEARCHLISTID</c> field.  
        ''' </summary>
        Public Property REPLACEMENTSEARCHLISTID() As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Returns the data form instance id, which is the same as <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList.SearchListReplacementEditForm.SpecId"></see>
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return SearchListReplacementEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim __Value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim propVal As System.String = Nothing
            Dim dataItemKey As System.Guid = System.Guid.Empty

            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("SEARCHLISTNAME", propVal) Then
                Me.SEARCHLISTNAME = CType(propVal, System.String)
            End If

            dataItemKey = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", dataItemKey) Then
                RECORDTYPEID = CType(dataItemKey, System.Guid)
            End If


            dataItemKey = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("REPLACEMENTSEARCHLISTID", dataItemKey) Then
                REPLACEMENTSEARCHLISTID = CType(dataItemKey, System.Guid)
            End If

        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfiOut As New DataFormItem()
            Dim __Value As Object = Nothing
            __Value = Me.REPLACEMENTSEARCHLISTID
            dfiOut.SetValueIfNotNull("REPLACEMENTSEARCHLISTID", __Value)
            Return dfiOut
        End Function

        ''' <summary>
        ''' Populate the data form instance with values from the supplied <c>DataFormItem</c> xml.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
#End If
