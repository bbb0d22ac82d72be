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

Namespace EditForms.VolunteerDateRange

#Region " VolunteerConstituencyEditForm "

''' <summary>
''' Specification for the VolunteerConstituencyEditForm.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class VolunteerConstituencyEditForm

    ''' <summary>
    ''' The Guid is parsed once and shared by SpecId, the load request and DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{16850a0d-0ecf-454f-aa46-9aae68afc53c}")

    ''' <summary>
    ''' The class exposes only shared members, and the private constructor keeps it from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <see cref="DataFormSpecId"/> of the VolunteerConstituencyEditForm.
    ''' </summary>
    ''' <value>
    ''' The <see cref="DataFormSpecId"/> GUID of the VolunteerConstituencyEditForm.
    ''' </value>
    ''' <remarks>
    ''' VolunteerConstituencyEditForm.SpecId is used to identify the form type in many DataFormServices and ServiceProxy APIs.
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
    ''' Creates a DataFormLoadRequest instance for the VolunteerConstituencyEditForm form,
    ''' prepopulated with the VolunteerConstituencyEditForm.SpecId value.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>The <see cref="DataFormLoadRequest"/> instance.</returns>
    ''' <remarks>
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared Function CreateLoadRequest(
                  provider As DorveTecWebServiceProvider
                 ) As DataFormLoadRequest

        ' The request carries no record ID yet. Unlike the system-wide settings forms, this one
        ' needs a record, which the recordID overload of LoadData sets.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <summary>
    ''' Load output from the VolunteerConstituencyEditForm form.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <param name="recordID">Unique identifier of the record passed to the form.</param>
    ''' <returns>VolunteerConstituencyEditFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider,
                       recordID As String
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData

        Dim request = CreateLoadRequest(provider)
        ' The record ID must be set before the request is sent, because it selects which record's
        ' date range the form returns.
        request.RecordID = recordID
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load output from the VolunteerConstituencyEditForm form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    ''' <param name="request">The DataFormLoadRequest instance</param>
    ''' <returns>VolunteerConstituencyEditFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider,
                       request As DataFormLoadRequest
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData

        ' The result is Nothing when the form redirects instead of returning data, so callers must
        ' check it.
        Dim formData = DataFormServices.GetFormData(Of VolunteerConstituencyEditFormData)(provider, request)
        Return formData

    End Function

End Class
#End Region

#Region " VolunteerConstituencyEditFormData "

''' <summary>
''' Represents the VolunteerConstituencyEditForm form data output.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class VolunteerConstituencyEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    Public Sub New()
        ' No record ID is passed to the base, so build a request with the record ID when loading.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Called by <see cref="VolunteerConstituencyEditForm.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/>
    ''' to create a new strongly-typed instance of the data.
    ''' </summary>
    ''' <param name="reply">The DataFormLoadReply that was returned from the server.</param>
    ''' <param name="request">The original DataFormLoadRequest.</param>
    Friend Sub New(
                  reply As DataFormLoadReply,
                  request As DataFormLoadRequest
                 )
        ' request must not be Nothing, because its RecordID is read first and becomes this
        ' instance's record ID. Without a reply item, both dates stay Nothing.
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
        ' A Nothing item leaves DATEFROM and DATETO at Nothing.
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
    ''' DATEFROM
    ''' </summary>
    Public Property DATEFROM As Nullable(Of DateTime)

    ''' <summary>
    ''' DATETO
    ''' </summary>
    Public Property DATETO As Nullable(Of DateTime)

    ''' <summary>
    ''' Gets the VolunteerConstituencyEditForm.SpecId value.
    ''' </summary>
    ''' <value>The VolunteerConstituencyEditForm.SpecId value.</value>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' The spec ID doubles as the instance ID, so saves always go to this form.
            Return VolunteerConstituencyEditForm.SpecId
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

        Dim dateValue As Nullable(Of DateTime) = Nothing
        ' Each date is assigned only when its own lookup succeeds. A missing field keeps that
        ' date's previous value.
        If dfi.TryGetValueForPropertyAssignment("DATEFROM", dateValue) Then
            Me.DATEFROM = dateValue
        End If
        If dfi.TryGetValueForPropertyAssignment("DATETO", dateValue) Then
            Me.DATETO = dateValue
        End If
        ov = Nothing
        dffv = Nothing

    End Sub

    ''' <summary>
    ''' Builds a DataFormItem for saving.
    ''' </summary>
    ''' <returns>The DataFormItem instance.</returns>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As New DataFormItem()

        Dim oValue As Object = Nothing

        ' An unset date boxes to Nothing and its key is omitted. A range with only DATEFROM set
        ' sends DATEFROM alone.
        oValue = Me.DATEFROM
        dfi.SetValueIfNotNull("DATEFROM", oValue)
        oValue = Me.DATETO
        dfi.SetValueIfNotNull("DATETO", oValue)

        Return dfi

    End Function

    ''' <summary>
    ''' This routes the base-class fill path through SetValues, so every load sets both dates the
    ''' same way.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class
#End Region


End Namespace
