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

#Region " ConstituentMatchPercentageConfigurationEditForm "

''' <summary>
''' Specification for the ConstituentMatchPercentageConfigurationEditForm.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentMatchPercentageConfigurationEditForm

    ''' <summary>
    ''' The class exposes only shared members, and the private constructor keeps it from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <see cref="DataFormSpecId"/> of the ConstituentMatchPercentageConfigurationEditForm.
    ''' </summary>
    ''' <value>
    ''' The <see cref="DataFormSpecId"/> GUID of the ConstituentMatchPercentageConfigurationEditForm.
    ''' </value>
    ''' <remarks>
    ''' ConstituentMatchPercentageConfigurationEditForm.SpecId is used to identify the form type in many DataFormServices and ServiceProxy APIs.
    ''' It is also marked with the <see cref="DataFormSpecIDAttribute"/> for the form definition XML so that platform libraries
    ''' can link the form with associated classes.
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared ReadOnly Property SpecId As Guid
        Get
            ' A new Guid is parsed from the literal on every access. The value never changes, so
            ' callers may keep it rather than read the property again.
            Return New Guid("{d309ee50-4d62-4459-9b59-be1081fd702a}")
        End Get
    End Property

    ''' <summary>
    ''' Creates a DataFormLoadRequest instance for the ConstituentMatchPercentageConfigurationEditForm form,
    ''' prepopulated with the ConstituentMatchPercentageConfigurationEditForm.SpecId value.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>The <see cref="DataFormLoadRequest"/> instance.</returns>
    ''' <remarks>
    ''' <seealso cref="DataFormServices.CreateDataFormLoadRequest(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, System.Guid)">DataFormServices.CreateDataFormLoadRequest</seealso>
    ''' </remarks>
    Public Shared Function CreateLoadRequest(
                  provider As DorveTecWebServiceProvider
                 ) As DataFormLoadRequest

        ' No record ID is set on the request because this form loads one system-wide setting, not
        ' a particular record.
        Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)

    End Function

    ''' <summary>
    ''' Load output from the ConstituentMatchPercentageConfigurationEditForm form.
    ''' </summary>
    ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> instance.</param>
    ''' <returns>ConstituentMatchPercentageConfigurationEditFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData

        Dim request = CreateLoadRequest(provider)
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load output from the ConstituentMatchPercentageConfigurationEditForm form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    ''' <param name="request">The DataFormLoadRequest instance</param>
    ''' <returns>ConstituentMatchPercentageConfigurationEditFormData instance, or
    ''' <c>Nothing</c>/<c>null</c> if the form was configured to redirect to a different page.</returns>
    Public Overloads Shared Function LoadData(
                       provider As DorveTecWebServiceProvider,
                       request As DataFormLoadRequest
                      ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData

        ' The result is Nothing when the form redirects instead of returning data, so callers must
        ' check it before reading any property.
        Dim formData = DataFormServices.GetFormData(Of ConstituentMatchPercentageConfigurationEditFormData)(provider, request)
        Return formData

    End Function

End Class
#End Region

#Region " ConstituentMatchPercentageConfigurationEditFormData "

''' <summary>
''' Represents the ConstituentMatchPercentageConfigurationEditForm form data output.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentMatchPercentageConfigurationEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    Public Sub New()
        ' No record ID is passed to the base. Use this constructor to build settings from scratch
        ' before a save.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Called by <see cref="ConstituentMatchPercentageConfigurationEditForm.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"/>
    ''' to create a new strongly-typed instance of the data.
    ''' </summary>
    ''' <param name="reply">The DataFormLoadReply that was returned from the server.</param>
    ''' <param name="request">The original DataFormLoadRequest.</param>
    Friend Sub New(
                  reply As DataFormLoadReply,
                  request As DataFormLoadRequest
                 )
        ' request must not be Nothing, because its RecordID is read first. A Nothing reply, or a
        ' reply without an item, leaves every property at its default.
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
        ' A Nothing item leaves the defaults in place: OVERALLMATCHTHRESHOLD is 0 and
        ' DUPLICATESEARCHENABLED is Nothing.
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
    ''' OVERALLMATCHTHRESHOLD
    ''' </summary>
    Public Property OVERALLMATCHTHRESHOLD As Decimal

    ''' <summary>
    ''' DUPLICATESEARCHENABLED
    ''' </summary>
    Public Property DUPLICATESEARCHENABLED As Nullable(Of Boolean)

    ''' <summary>
    ''' Gets the ConstituentMatchPercentageConfigurationEditForm.SpecId value.
    ''' </summary>
    ''' <value>The ConstituentMatchPercentageConfigurationEditForm.SpecId value.</value>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' The spec ID doubles as the instance ID, so every save of this data targets this one
            ' form.
            Return ConstituentMatchPercentageConfigurationEditForm.SpecId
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
        ' A missing, null or DBNull threshold leaves the current value untouched rather than
        ' resetting it to 0.
        If dfi.TryGetValue("OVERALLMATCHTHRESHOLD", dffv) = True Then
            If dffv IsNot Nothing Then
                ov = dffv.Value
                If ov IsNot Nothing AndAlso ov IsNot DBNull.Value Then
                    ' The value may arrive as data-list text or as a typed value. Text goes
                    ' through DataListStringValueToDec, and anything else through a VB conversion
                    ' to Decimal.
                    If TypeOf ov Is String Then
                        Me.OVERALLMATCHTHRESHOLD = DataListUtility.DataListStringValueToDec(CType(ov, String))
                    Else
                        Me.OVERALLMATCHTHRESHOLD = CType(ov, Decimal)
                    End If
                End If
            End If
        End If
        ' This local is a plain Boolean, not a nullable one. The property becomes True or False
        ' only when the lookup succeeds, and otherwise keeps its prior value.
        Dim bt As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("DUPLICATESEARCHENABLED", bt) Then
            Me.DUPLICATESEARCHENABLED = bt
        End If

    End Sub

    ''' <summary>
    ''' Builds a DataFormItem for saving.
    ''' </summary>
    ''' <returns>The DataFormItem instance.</returns>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As New DataFormItem()

        Dim oValue As Object = Nothing

        ' OVERALLMATCHTHRESHOLD is a plain Decimal, so the boxed value is never Nothing and the
        ' key is always sent. A new instance that was never loaded saves 0.
        oValue = Me.OVERALLMATCHTHRESHOLD
        dfi.SetValueIfNotNull("OVERALLMATCHTHRESHOLD", oValue)
        ' An unset Nullable(Of Boolean) boxes to Nothing, so the key is left out of the save
        ' rather than sent as False.
        oValue = Me.DUPLICATESEARCHENABLED
        dfi.SetValueIfNotNull("DUPLICATESEARCHENABLED", oValue)

        Return dfi

    End Function

    ''' <summary>
    ''' This routes the base-class fill path through SetValues, so a load from any source sets the
    ''' same two properties.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class
#End Region


End Namespace
