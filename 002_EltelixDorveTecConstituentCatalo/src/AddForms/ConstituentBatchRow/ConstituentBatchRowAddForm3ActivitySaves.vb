' Defines two workflow activities, a save step and a load step, for the same add form, both typed
' by ConstituentBatchRowAddForm3Data. The load activity fetches that form's data from the web
' service for a given context record. The save activity adds no logic of its own beyond its
' catalog strings. Both report identical catalog spec name, description, record type and context
' record type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentBatchRow
    ''' <summary>
    ''' The four catalog spec strings this save activity returns are identical to those of the load
    ''' activity below, so the two steps describe one form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowAddForm3 (Save)")> _
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentBatchRowAddForm3Save
        Inherits AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Add Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add Dataform template for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

        ''' <summary>
        ''' Names the record type of the form's context; in the load activity the id of that context
        ''' arrives as contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class

    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentBatchRowAddForm3 (Load)")> _
    Public NotInheritable Class ConstituentBatchRowAddForm3Load
        Inherits AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data)

        ''' <summary>
        ''' Takes the service provider and context record id as passed in and hands both straight to
        ''' the catalog client's LoadData, returning its result unchanged. No check on
        ''' contextRecordId happens here, so an empty or null id reaches LoadData as given.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3Data
            Dim res = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3.LoadData(provider, contextRecordId)

            Return res
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Add Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add Dataform template for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

        ''' <summary>
        ''' Matches the save activity's context record type, so both steps address a row within a
        ''' batch.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property

    End Class
End Namespace
