' Exposes the second individual-to-individual relationship edit form as a separate save activity
' and load activity over the same form data type. The save activity adds nothing but catalog
' metadata, so its behaviour comes entirely from EditFormSave. The load activity fetches the
' record through the web API client. Both return identical catalog strings, which keeps them tied
' to the same form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),
        ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualEditForm2 (Save)"),
        ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm2Save
        Inherits EditFormSave(Of RelationshipIndividualToIndividualEditForm2Data)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used for editing an individual to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"),
        ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipIndividualToIndividualEditForm2 (Load)"),
        ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm2Load
        Inherits EditFormLoad(Of RelationshipIndividualToIndividualEditForm2Data)

        ''' <summary>
        ''' Passes provider and record id straight to the client's LoadData for Form 2 data. The
        ''' context is not read, and failures from the client are not caught here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToIndividualEditForm2Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToIndividualEditForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Matches the save activity's name, description and record type exactly, so both
        ''' activities report the same catalog form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used for editing an individual to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property
    End Class
End Namespace
