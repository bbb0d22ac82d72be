' Provides the record types default search edit form to workflows as two activities, one that
' loads the form data and one that saves it. The load activity gets its data by passing only the
' web service provider to the client form's LoadData. No assign or combined activity is declared
' here, so this code offers no way to set a form field from activity arguments. Both classes
' report the same catalog name and description.
#Region "Imports"
Imports System.Activities
Imports System.Activities.Expressions

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace EditForms.TopLevel

    #Region "RecordTypesDefaultSearchEditFormLoad"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RecordTypesDefaultSearchEditForm (Load)")> _
    Public NotInheritable Class RecordTypesDefaultSearchEditFormLoad
        Inherits EditFormLoad(Of RecordTypesDefaultSearchEditFormData)

        ''' <summary>
        ''' recordId is not forwarded, so the loaded data depends only on the provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RecordTypesDefaultSearchEditFormData
            ' The name is rooted at Global to name the web API client class explicitly rather than
            ' relying on namespace lookup from inside EditForms.TopLevel.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditForm.LoadData(provider)
        End Function

#Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Record Types Default Search Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form used to update the default search list asigned to each record type"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class
    #End Region

    #Region "RecordTypesDefaultSearchEditForm"
    ''' <summary>
    ''' This declares the save activity with the save designer and toolbox label; it adds catalog
    ''' text only and inherits all run-time behaviour from EditFormSave.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RecordTypesDefaultSearchEditForm (Save)"), _
    System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class RecordTypesDefaultSearchEditFormSave
        Inherits EditFormSave(Of RecordTypesDefaultSearchEditFormData)

#Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Record Types Default Search Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form used to update the default search list asigned to each record type"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class
    #End Region

End Namespace
