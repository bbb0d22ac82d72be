Option Strict On
Option Explicit On

#Region " Imports statements "
Imports System.Xml
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Imports Eltelix.DorveTec

Imports Eltelix.DorveTec.XmlTypes

#End Region

Namespace EditForms.TopLevel

#Region " IndividualDisplayNameFormatEditDataForm "

''' <summary>
''' Specification for the IndividualDisplayNameFormatEditDataForm.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualDisplayNameFormatEditDataForm

    ''' <summary>
    ''' The Guid is parsed once and shared by SpecId, the load request and DataFormInstanceID, so
    ''' all three always agree.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{32ed6229-f6c1-42c3-9200-14ff2dfbcc17}")

    ''' <summary>
    ''' The class exposes only shared members, and the private constructor keeps it from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <see cref="DataFormSpecId"/> of the IndividualDisplayNameFormatEditDataForm.
    ''' </summary>
    ''' <value>
    ''' The <see cref="DataFormSpecId"/> GUID of the IndividualDisplayNameFormatEditDataForm.
    ''' </value>
    ''' <remarks>
    ''' IndividualDisplayNameFormatEditDataForm.SpecId is used to identify the form type in many DataFormServices and ServiceProxy APIs.
    ''' It is also marked with the <see cref="DataFormSpecIDAttribute"/> for the form definition XML so that platform libraries
    ''' can link the form with associated classes.
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a DataFormLoadRequest instance for the IndividualDisplayNameFormatEditDataForm form,
    ''' prepopulated with the IndividualDisplayNameFormatEditDataForm.SpecId value.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>The <see cref="DataFormLoadRequest"/> instance.</returns>
    ''' <remarks>
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared Function CreateLoadRequest(
                  provider As DorveTecWebServiceProvider
                 ) As DataFormLoadRequest

        ' No record ID is set because the display name format is one system-wide setting.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <summary>
    ''' Load output from the IndividualDisplayNameFormatEditDataForm form.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>IndividualDisplayNameFormatEditDataFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.IndividualDisplayNameFormatEditDataFormData

        Dim request = CreateLoadRequest(provider)
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load output from the IndividualDisplayNameFormatEditDataForm form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    ''' <param name="request">The DataFormLoadRequest instance</param>
    ''' <returns>IndividualDisplayNameFormatEditDataFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider,
                       request As DataFormLoadRequest
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.IndividualDisplayNameFormatEditDataFormData

        ' The result is Nothing when the form redirects instead of returning data, so check it
        ' before use.
        Dim formData = DataFormServices.GetFormData(Of IndividualDisplayNameFormatEditDataFormData)(provider, request)
        Return formData

    End Function

End Class
#End Region

#Region " IndividualDisplayNameFormatEditDataFormData "

''' <summary>
''' Represents the IndividualDisplayNameFormatEditDataForm form data output.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualDisplayNameFormatEditDataFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    Public Sub New()
        ' No record ID is passed to the base, which suits building a new value to save.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Called by <see cref="IndividualDisplayNameFormatEditDataForm.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/>
    ''' to create a new strongly-typed instance of the data.
    ''' </summary>
    ''' <param name="reply">The DataFormLoadReply that was returned from the server.</param>
    ''' <param name="request">The original DataFormLoadRequest.</param>
    Friend Sub New(
                  reply As DataFormLoadReply,
                  request As DataFormLoadRequest
                 )
        ' request must not be Nothing, because its RecordID is read first. Without a reply item,
        ' NAMEFORMATFUNCTIONID and SYSTEMDEFAULT both stay Nothing.
        MyBase.New(request.RecordID)
        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Sets values from the data form item.  
    ''' </summary>
    ''' <param name="dfi">The dfi.</param>
    Public Sub New(ByVal dfi As DataFormItem)
        ' A Nothing item leaves both properties at Nothing.
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Sets values from the data form item.  
    ''' </summary>
    ''' <param name="dataFormItemXml">The data form item XML.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' NAMEFORMATFUNCTIONID
    ''' </summary>
    Public Property NAMEFORMATFUNCTIONID As Nullable(Of Guid)

    ''' <summary>
    ''' SYSTEMDEFAULT
    ''' </summary>
    Public Property SYSTEMDEFAULT As String

    ''' <summary>
    ''' Gets the IndividualDisplayNameFormatEditDataForm.SpecId value.
    ''' </summary>
    ''' <value>The IndividualDisplayNameFormatEditDataForm.SpecId value.</value>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' Returning the spec ID here ties every save of this data to this form.
            Return IndividualDisplayNameFormatEditDataForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Returns the data form item dictionary used by the DataFormService when saving data from the client.  It contains only the own-property data.
    ''' </summary>
    ''' <returns>The DataFormItem instance containing the form data.</returns>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Sets values from the data form item.  
    ''' </summary>
    ''' <param name="dfi">The dfi.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

        Dim ov As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing

        dffv = Nothing
        ov = Nothing
        Dim guidValue As Guid = Nothing
        ' The property is assigned only when the lookup succeeds. Otherwise it keeps whatever
        ' value it already held.
        If dfi.TryGetValueForPropertyAssignment("NAMEFORMATFUNCTIONID", guidValue) Then
            Me.NAMEFORMATFUNCTIONID = guidValue
        End If
        Dim stringValue As String = Nothing
        ' SYSTEMDEFAULT is filled on load only. BuildDataFormItemForSave never writes it back, so
        ' changing it on the client has no effect on a save.
        If dfi.TryGetValueForPropertyAssignment("SYSTEMDEFAULT", stringValue) Then
            Me.SYSTEMDEFAULT = stringValue
        End If

    End Sub

    ''' <summary>
    ''' Builds a DataFormItem for saving.
    ''' </summary>
    ''' <returns>The DataFormItem instance.</returns>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As New DataFormItem()

        Dim oValue As Object = Nothing

        ' Only NAMEFORMATFUNCTIONID is sent. An unset value boxes to Nothing and the key is
        ' omitted from the save.
        oValue = Me.NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("NAMEFORMATFUNCTIONID", oValue)

        Return dfi

    End Function

    ''' <summary>
    ''' This routes the base-class fill path through SetValues, so every load sets the same
    ''' properties.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class
#End Region


End Namespace
