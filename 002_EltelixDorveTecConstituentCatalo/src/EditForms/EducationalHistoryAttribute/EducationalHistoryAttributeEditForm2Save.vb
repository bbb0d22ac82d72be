' Save half of the Form 2 pair: the class adds no logic of its own and relies on the EditFormSave
' base class for the save, supplying only the catalog name, description and record type. Those
' three strings must stay identical to the ones in the Load activity so that both activities refer
' to the same form.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.EducationalHistoryAttribute
	''' <summary>
    ''' Data form for editing an educational history attributes.
	''' </summary>
    <Designer(GetType(EditFormSaveDesigner)),
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAttributeEditForm2 (Save)"),
     System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EducationalHistoryAttributeEditForm2Save
        Inherits EditFormSave(Of EducationalHistoryAttributeEditForm2Data)

        ''' <summary>
        ''' Kept equal to the name returned by the Load activity for Form 2.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Educational History Attribute Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Data form for editing an educational history attributes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Educational History Attribute"
            End Get
        End Property
    End Class
End Namespace
