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

#Region " OriginationSettingsEditForm "

''' <summary>
''' Specification for the OriginationSettingsEditForm.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OriginationSettingsEditForm

    ''' <summary>
    ''' The Guid is parsed once and shared by SpecId, the load request and DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{4eb89bf7-326d-46e9-9125-3995ef71f06d}")

    ''' <summary>
    ''' The class exposes only shared members, and the private constructor keeps it from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <see cref="DataFormSpecId"/> of the OriginationSettingsEditForm.
    ''' </summary>
    ''' <value>
    ''' The <see cref="DataFormSpecId"/> GUID of the OriginationSettingsEditForm.
    ''' </value>
    ''' <remarks>
    ''' OriginationSettingsEditForm.SpecId is used to identify the form type in many DataFormServices and ServiceProxy APIs.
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
    ''' Creates a DataFormLoadRequest instance for the OriginationSettingsEditForm form,
    ''' prepopulated with the OriginationSettingsEditForm.SpecId value.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>The <see cref="DataFormLoadRequest"/> instance.</returns>
    ''' <remarks>
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared Function CreateLoadRequest(
                  provider As DorveTecWebServiceProvider
                 ) As DataFormLoadRequest

        ' No record ID is set because the origination revenue source is a single system-wide
        ' setting.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <summary>
    ''' Load output from the OriginationSettingsEditForm form.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>OriginationSettingsEditFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.OriginationSettingsEditFormData

        Dim request = CreateLoadRequest(provider)
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load output from the OriginationSettingsEditForm form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    ''' <param name="request">The DataFormLoadRequest instance</param>
    ''' <returns>OriginationSettingsEditFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider,
                       request As DataFormLoadRequest
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.OriginationSettingsEditFormData

        ' The result is Nothing when the form redirects instead of returning data, so check it
        ' before use.
        Dim formData = DataFormServices.GetFormData(Of OriginationSettingsEditFormData)(provider, request)
        Return formData

    End Function

End Class
#End Region

#Region " OriginationSettingsEditFormData "

''' <summary>
''' Represents the OriginationSettingsEditForm form data output.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OriginationSettingsEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    Public Sub New()
        ' No record ID is passed to the base, so this instance is for building a new value to
        ' save.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Called by <see cref="OriginationSettingsEditForm.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/>
    ''' to create a new strongly-typed instance of the data.
    ''' </summary>
    ''' <param name="reply">The DataFormLoadReply that was returned from the server.</param>
    ''' <param name="request">The original DataFormLoadRequest.</param>
    Friend Sub New(
                  reply As DataFormLoadReply,
                  request As DataFormLoadRequest
                 )
        ' request must not be Nothing, because its RecordID is read first. Without a reply item,
        ' REVENUESOURCECODEID stays Nothing.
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
        ' A Nothing item leaves REVENUESOURCECODEID at Nothing.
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
    ''' REVENUESOURCECODEID
    ''' </summary>
    Public Property REVENUESOURCECODEID As Nullable(Of Guid)

    ''' <summary>
    ''' Gets the OriginationSettingsEditForm.SpecId value.
    ''' </summary>
    ''' <value>The OriginationSettingsEditForm.SpecId value.</value>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' The spec ID doubles as the instance ID, so saves always target this form.
            Return OriginationSettingsEditForm.SpecId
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
        ' The property is assigned only when the lookup succeeds. A missing field keeps the
        ' previous code ID.
        If dfi.TryGetValueForPropertyAssignment("REVENUESOURCECODEID", guidValue) Then
            Me.REVENUESOURCECODEID = guidValue
        End If

    End Sub

    ''' <summary>
    ''' Builds a DataFormItem for saving.
    ''' </summary>
    ''' <returns>The DataFormItem instance.</returns>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As New DataFormItem()

        Dim oValue As Object = Nothing

        ' An unset Nullable(Of Guid) boxes to Nothing, so the key is omitted from the save instead
        ' of being sent empty.
        oValue = Me.REVENUESOURCECODEID
        dfi.SetValueIfNotNull("REVENUESOURCECODEID", oValue)

        Return dfi

    End Function

    ''' <summary>
    ''' This routes the base-class fill path through SetValues, so every load sets the same
    ''' property.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class
#End Region


End Namespace
