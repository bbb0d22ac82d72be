' Loads and saves two internationalization defaults, a country and a time zone entry, each held as
' a nullable Guid, through a DorveTec data form. InternationalizationSettingsEditForm is a static
' entry point that creates a load request for its form identifier and asks DataFormServices for a
' typed InternationalizationSettingsEditFormData. The data class reads its values from a
' DataFormItem in SetValues and writes them back in BuildDataFormItemForSave. It reports the same
' identifier as DataFormInstanceID, so a saved item is matched to this form.
Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InternationalizationSettingsEditForm

        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' The class has no instances; only its shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the default request and hands it to the overload below, which does the actual
        ''' fetch.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Catalog.WebApiClient.EditForms.TopLevel.InternationalizationSettingsEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Catalog.WebApiClient.EditForms.TopLevel.InternationalizationSettingsEditFormData
            Return DataFormServices.GetFormData(Of Catalog.WebApiClient.EditForms.TopLevel.InternationalizationSettingsEditFormData)(provider, request)
        End Function

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InternationalizationSettingsEditFormData
        Inherits EditFormData

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

#Region " Reply/Request Constructor "
        ''' <summary>
        ''' request.RecordID is read unconditionally, so only reply may be Nothing. In that case, or
        ''' when the reply carries no DataFormItem, both Guids stay Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If (Not (reply) Is Nothing) Then
                If (Not (reply.DataFormItem) Is Nothing) Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If
        End Sub
#End Region
#Region " DFI Constructor "
        ''' <summary>
        ''' A Nothing dfi is tolerated and leaves both defaults unset.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub
#End Region
#Region " DataFormItemXml Constructor "
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region

        Public Property DEFAULTCOUNTRYID() As System.Nullable(Of System.Guid)

        Public Property DEFAULTTIMEZONEENTRYID() As System.Nullable(Of System.Guid)

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Returns the same identifier that CreateLoadRequest puts into the request.
                Return InternationalizationSettingsEditForm.SpecId()
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each Guid is read into a non-nullable temporary and wrapped into the Nullable property
        ''' only when the field is present. Absent fields keep whatever value the property already
        ''' had.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '
            ' DEFAULTCOUNTRYID
            Dim tempDEFAULTCOUNTRYID As System.Guid = Nothing
            If dfi.TryGetValueForPropertyAssignment("DEFAULTCOUNTRYID", tempDEFAULTCOUNTRYID) Then
                Me.DEFAULTCOUNTRYID = tempDEFAULTCOUNTRYID
            End If
            '
            ' DEFAULTTIMEZONEENTRYID
            Dim tempDEFAULTTIMEZONEENTRYID As System.Guid = Nothing
            If dfi.TryGetValueForPropertyAssignment("DEFAULTTIMEZONEENTRYID", tempDEFAULTTIMEZONEENTRYID) Then
                Me.DEFAULTTIMEZONEENTRYID = tempDEFAULTTIMEZONEENTRYID
            End If
            '
        End Sub
#Region " BuildDataFormItemForSave() "
        ''' <summary>
        ''' Builds a fresh item on every call. A default that is Nothing is not written, so the item
        ''' simply lacks that field instead of holding an empty value.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            '
            ' DEFAULTCOUNTRYID
            value = Me.DEFAULTCOUNTRYID
            dfi.SetValueIfNotNull("DEFAULTCOUNTRYID", value)
            '
            ' DEFAULTTIMEZONEENTRYID
            value = Me.DEFAULTTIMEZONEENTRYID
            dfi.SetValueIfNotNull("DEFAULTTIMEZONEENTRYID", value)
            '
            Return dfi
        End Function
#End Region
        ''' <summary>
        ''' Overrides the base refill hook and forwards to SetValues, so it merges the same way.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
