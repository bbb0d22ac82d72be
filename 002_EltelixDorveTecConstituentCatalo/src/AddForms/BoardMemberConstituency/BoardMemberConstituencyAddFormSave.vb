' Declares the save step for the board member constituency add form as a workflow activity. It
' adds no members beyond the four CatalogSpec overrides, so any save behaviour comes from the
' AddFormSave base. The designer and toolbox attributes mark it as the Save variant.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency

Namespace AddForms.BoardMemberConstituency
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BoardMemberConstituencyAddForm (Save)")>
    Public NotInheritable Class BoardMemberConstituencyAddFormSave
        Inherits AddFormSave(Of BoardMemberConstituencyAddFormData)

        ''' <summary>
        ''' These are the same four CatalogSpec values as the Load and combined activities, with
        ''' Constituent as the context record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Board Member Constituency Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a board member constituency to a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Board Member Constituency"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property


    End Class

End Namespace
