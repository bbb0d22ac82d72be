Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.SmartField

<[ActivityToolboxInfo](GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartFieldEditForm (Assign Values)")> _
<[GeneratedCode]("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class SmartFieldEditFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData)

    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property SMARTFIELDDATAFORMITEM As InArgument(Of String)
    Public Property USEVALUEGROUP As InArgument(Of Nullable(Of Boolean))
    Public Property DATEVALUEGROUPUNITCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES)
    Public Property SOURCEQUERYVIEWCATALOGID As InArgument(Of Nullable(Of Guid))
    Public Property SITEFILTERENABLEDFORINSTANCE As InArgument(Of Nullable(Of Boolean))
    Public Property CURRENCYID As InArgument(Of Nullable(Of Guid))

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData)

        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If

        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

        If SMARTFIELDDATAFORMITEM.Expression IsNot Nothing Then
            fd.SMARTFIELDDATAFORMITEM = SMARTFIELDDATAFORMITEM.Get(context)
        End If

        If USEVALUEGROUP.Expression IsNot Nothing Then
            fd.USEVALUEGROUP = USEVALUEGROUP.Get(context)
        End If

        If DATEVALUEGROUPUNITCODE.Expression IsNot Nothing Then
            fd.DATEVALUEGROUPUNITCODE = DATEVALUEGROUPUNITCODE.Get(context)
        End If

        If SOURCEQUERYVIEWCATALOGID.Expression IsNot Nothing Then
            fd.SOURCEQUERYVIEWCATALOGID = SOURCEQUERYVIEWCATALOGID.Get(context)
        End If

        If SITEFILTERENABLEDFORINSTANCE.Expression IsNot Nothing Then
            fd.SITEFILTERENABLEDFORINSTANCE = SITEFILTERENABLEDFORINSTANCE.Get(context)
        End If

        If CURRENCYID.Expression IsNot Nothing Then
            fd.CURRENCYID = CURRENCYID.Get(context)
        End If

    End Sub

End Class

<[Designer](GetType(EditFormDesigner))> _
<[GeneratedCode]("SyneTro", "2010.7.1.0")> _
<[ActivityToolboxInfo](GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartFieldEditForm")> _
Public NotInheritable Class SmartFieldEditForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData)

    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property SMARTFIELDDATAFORMITEM As InArgument(Of String)
    Public Property USEVALUEGROUP As InArgument(Of Nullable(Of Boolean))
    Public Property DATEVALUEGROUPUNITCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES)
    Public Property SOURCEQUERYVIEWCATALOGID As InArgument(Of Nullable(Of Guid))
    Public Property SITEFILTERENABLEDFORINSTANCE As InArgument(Of Nullable(Of Boolean))
    Public Property CURRENCYID As InArgument(Of Nullable(Of Guid))

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData)

        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If

        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

        If SMARTFIELDDATAFORMITEM.Expression IsNot Nothing Then
            fd.SMARTFIELDDATAFORMITEM = SMARTFIELDDATAFORMITEM.Get(context)
        End If

        If USEVALUEGROUP.Expression IsNot Nothing Then
            fd.USEVALUEGROUP = USEVALUEGROUP.Get(context)
        End If

        If DATEVALUEGROUPUNITCODE.Expression IsNot Nothing Then
            fd.DATEVALUEGROUPUNITCODE = DATEVALUEGROUPUNITCODE.Get(context)
        End If

        If SOURCEQUERYVIEWCATALOGID.Expression IsNot Nothing Then
            fd.SOURCEQUERYVIEWCATALOGID = SOURCEQUERYVIEWCATALOGID.Get(context)
        End If

        If SITEFILTERENABLEDFORINSTANCE.Expression IsNot Nothing Then
            fd.SITEFILTERENABLEDFORINSTANCE = SITEFILTERENABLEDFORINSTANCE.Get(context)
        End If

        If CURRENCYID.Expression IsNot Nothing Then
            fd.CURRENCYID = CURRENCYID.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData
        Dim formData As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditFormData = _
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditForm.LoadData(provider, recordId)
        Return formData
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Field Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Dataform for editing a smart field"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Field"
        End Get
    End Property

End Class

End Namespace
