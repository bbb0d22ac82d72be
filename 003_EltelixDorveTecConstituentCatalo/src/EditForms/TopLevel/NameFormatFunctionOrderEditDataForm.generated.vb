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

#Region " NameFormatFunctionOrderEditDataForm "

''' <summary>
''' Specification for the NameFormatFunctionOrderEditDataForm.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NameFormatFunctionOrderEditDataForm

    ''' <summary>
    ''' The Guid is parsed once and shared by SpecId, the load request and DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{aaf7aa83-8403-44e1-95e3-4da0a6ee0b03}")

    ''' <summary>
    ''' The class exposes only shared members, and the private constructor keeps it from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <see cref="DataFormSpecId"/> of the NameFormatFunctionOrderEditDataForm.
    ''' </summary>
    ''' <value>
    ''' The <see cref="DataFormSpecId"/> GUID of the NameFormatFunctionOrderEditDataForm.
    ''' </value>
    ''' <remarks>
    ''' NameFormatFunctionOrderEditDataForm.SpecId is used to identify the form type in many DataFormServices and ServiceProxy APIs.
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
    ''' Creates a DataFormLoadRequest instance for the NameFormatFunctionOrderEditDataForm form,
    ''' prepopulated with the NameFormatFunctionOrderEditDataForm.SpecId value.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>The <see cref="DataFormLoadRequest"/> instance.</returns>
    ''' <remarks>
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared Function CreateLoadRequest(
                  provider As DorveTecWebServiceProvider
                 ) As DataFormLoadRequest

        ' No record ID is set because the name format order is one system-wide list.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <summary>
    ''' Load output from the NameFormatFunctionOrderEditDataForm form.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>NameFormatFunctionOrderEditDataFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.NameFormatFunctionOrderEditDataFormData

        Dim request = CreateLoadRequest(provider)
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load output from the NameFormatFunctionOrderEditDataForm form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    ''' <param name="request">The DataFormLoadRequest instance</param>
    ''' <returns>NameFormatFunctionOrderEditDataFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider,
                       request As DataFormLoadRequest
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.NameFormatFunctionOrderEditDataFormData

        ' The result is Nothing when the form redirects instead of returning data, so callers must
        ' check it.
        Dim formData = DataFormServices.GetFormData(Of NameFormatFunctionOrderEditDataFormData)(provider, request)
        Return formData

    End Function

End Class
#End Region

#Region " NameFormatFunctionOrderEditDataFormData "

''' <summary>
''' Represents the NameFormatFunctionOrderEditDataForm form data output.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NameFormatFunctionOrderEditDataFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    Public Sub New()
        ' No record ID is passed to the base. Set NAMEFORMATFUNCTIONS before saving, or the list
        ' is left out.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Called by <see cref="NameFormatFunctionOrderEditDataForm.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/>
    ''' to create a new strongly-typed instance of the data.
    ''' </summary>
    ''' <param name="reply">The DataFormLoadReply that was returned from the server.</param>
    ''' <param name="request">The original DataFormLoadRequest.</param>
    Friend Sub New(
                  reply As DataFormLoadReply,
                  request As DataFormLoadRequest
                 )
        ' request must not be Nothing, because its RecordID is read first. Without a reply item,
        ' NAMEFORMATFUNCTIONS stays Nothing.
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
    ''' Gets the NameFormatFunctionOrderEditDataForm.SpecId value.
    ''' </summary>
    ''' <value>The NameFormatFunctionOrderEditDataForm.SpecId value.</value>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' Returning the spec ID here ties every save of this data to this form.
            Return NameFormatFunctionOrderEditDataForm.SpecId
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

        ov = Nothing
        dffv = Nothing
        ov = Nothing
        dffv = Nothing
        Dim dffvArray As List(Of NAMEFORMATFUNCTIONS_DATAITEM)
        Dim dfiDataItem As DataFormItem
        Dim dffvDataItem As NAMEFORMATFUNCTIONS_DATAITEM

        ' A missing, null or DBNull list leaves NAMEFORMATFUNCTIONS as it was. It is not replaced
        ' with an empty array.
        If dfi.TryGetValue(
              "NAMEFORMATFUNCTIONS",
              dffv
             ) Then
            If dffv IsNot Nothing Then
                ov = dffv.Value
                If ov IsNot Nothing AndAlso ov IsNot DBNull.Value Then
                    ' ov.Items and the For Each over ov are late-bound. They compile only because
                    ' this file leaves Option Strict off.
                    ov = ov.Items
                    If ov IsNot Nothing Then
                        dffvArray = New List(Of NAMEFORMATFUNCTIONS_DATAITEM)
                        ' Rows are added in the order received, so the array keeps the server's
                        ' order. For example, three incoming items give a three-element array with
                        ' the same positions.
                        For Each dfiDataItem In ov
                            dffvDataItem = New NAMEFORMATFUNCTIONS_DATAITEM()
                            dffvDataItem.SetValues(dfiDataItem)
                            dffvArray.Add(dffvDataItem)
                        Next dfiDataItem
                        ov = dffvArray.ToArray()
                        ' ToArray already returns NAMEFORMATFUNCTIONS_DATAITEM(), so the
                        ' DirectCast cannot fail here.
                        Me.NAMEFORMATFUNCTIONS = DirectCast(ov, NAMEFORMATFUNCTIONS_DATAITEM())
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a DataFormItem for saving.
    ''' </summary>
    ''' <returns>The DataFormItem instance.</returns>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As New DataFormItem()

        Dim oValue As Object = Nothing

        oValue = Me.NAMEFORMATFUNCTIONS
        ' Each row is converted to its own DataFormItem through the row's
        ' BuildDataFormItemForSave. A Nothing list skips the loop and is omitted from the save,
        ' but an empty array still sends the key with no rows.
        If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
            Dim ovArray As List(Of DataFormItem)
            Dim dffvDataItem As NAMEFORMATFUNCTIONS_DATAITEM
            Dim dfiDataItem As DataFormItem
            ovArray = New List(Of DataFormItem)
            For Each dffvDataItem In oValue
                dfiDataItem = dffvDataItem.BuildDataFormItemForSave()
                ovArray.Add(dfiDataItem)
            Next dffvDataItem
            oValue = ovArray.ToArray()
        End If

        dfi.SetValueIfNotNull(
                "NAMEFORMATFUNCTIONS",
                oValue
               )

        Return dfi

    End Function


    ''' <summary>
    ''' NAMEFORMATFUNCTIONS
    ''' (DataList)
    ''' </summary>
    Public NAMEFORMATFUNCTIONS As NAMEFORMATFUNCTIONS_DATAITEM()

    ''' <summary>
    ''' This routes the base-class fill path through SetValues, so every load rebuilds the list the
    ''' same way.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Represents a row in the NAMEFORMATFUNCTIONS DataList.
    ''' </summary>
    Public NotInheritable Class NAMEFORMATFUNCTIONS_DATAITEM

        ''' <summary>
        ''' Sets values from the data form item.  
        ''' </summary>
        ''' <param name="dfi">The dfi.</param>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            Dim ov As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing

            Dim idValue As Guid = Nothing
            ' ID and EXAMPLE are assigned only when their lookup succeeds.
            If dfi.TryGetValueForPropertyAssignment("ID", idValue) Then
                Me.ID = idValue
            End If
            Dim exampleValue As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXAMPLE", exampleValue) Then
                Me.EXAMPLE = exampleValue
            End If
            ov = Nothing
            dffv = Nothing
            ' SEQUENCE may arrive as data-list text or as a typed value. Text goes through
            ' DataListStringValueToLong, and anything else is converted to Nullable(Of Long).
            If dfi.TryGetValue(
                  "SEQUENCE",
                  dffv
                 ) Then
                If dffv IsNot Nothing Then
                    ov = dffv.Value
                    If ov IsNot Nothing AndAlso ov IsNot DBNull.Value Then
                        If TypeOf ov Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToLong(CType(ov, String))
                        Else
                            Me.SEQUENCE = CType(ov, Nullable(Of Long))
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Builds a DataFormItem for saving.
        ''' </summary>
        ''' <returns>The DataFormItem instance.</returns>
        Friend Function BuildDataFormItemForSave() As DataFormItem

            ' Only ID and SEQUENCE are sent. EXAMPLE is filled on load but never written back.
            ' Unset nullables box to Nothing and their keys are omitted.
            Dim dfi As New DataFormItem()
            Dim oValue As Object = Nothing
            oValue = Me.ID
            dfi.SetValueIfNotNull(
                    "ID",
                    oValue
                   )
            oValue = Me.SEQUENCE
            dfi.SetValueIfNotNull(
                    "SEQUENCE",
                    oValue
                   )
            Return dfi

        End Function

        ''' <summary>
        ''' ID
        ''' </summary>
        Public Property ID As Nullable(Of Guid)

        ''' <summary>
        ''' EXAMPLE
        ''' </summary>
        Public Property EXAMPLE As String

        ''' <summary>
        ''' SEQUENCE
        ''' </summary>
        Public Property SEQUENCE As Nullable(Of Long)

    End Class

End Class
#End Region


End Namespace
