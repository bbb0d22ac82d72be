' Exposes one edit data form as a pair of workflow activities typed on
' ConstituentBatchRowEditForm7Data: one loads a record's form data and the other saves it. The
' load activity hands the web service provider and record ID to the form's shared LoadData call.
' The save activity adds no logic of its own and relies on its EditFormSave base. Both report
' identical catalog name, description and record type strings, so the pair is described alike.
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm7 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class ConstituentBatchRowEditForm7Load
        Inherits EditFormLoad(Of ConstituentBatchRowEditForm7Data)

        ''' <summary>
        ''' Returns whatever LoadData yields for recordId without checking or changing it, so an
        ''' empty or unknown ID is handled, or not, by LoadData and the provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditForm7Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm7.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Matches the save activity's value, so that both activities name the same form in the
        ''' catalog.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Edit Form 7"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit Dataform for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm7 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class ConstituentBatchRowEditForm7Save
        Inherits EditFormSave(Of ConstituentBatchRowEditForm7Data)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Edit Form 7"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit Dataform for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

    End Class

End Namespace
