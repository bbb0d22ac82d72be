' Provides the Save half of the Constituent Batch Row add form as a workflow activity. It is typed
' on the same ConstituentBatchRowAddForm2Data as the Load activity. The class writes no save logic
' of its own, so that behaviour comes entirely from the inherited AddFormSave base. The class
' itself only overrides four catalog metadata strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow

Namespace AddForms.ConstituentBatchRow
    ''' <summary>
    ''' Save activity for add form 2
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                                                             "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowAddForm2 (Save)")> _
    Public NotInheritable Class ConstituentBatchRowAddForm2Save

        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of ConstituentBatchRowAddForm2Data)

        ''' <summary>
        ''' Matches the Load activity's spec name word for word, so both activities identify the
        ''' same form in the catalog.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Add Form 2"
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
        ''' Uses the same "Batch" context record type as the Load activity, so the pair agrees on
        ''' which record the form is opened from.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property

    End Class
End Namespace
