' Save activity for the constituent sites edit form, typed to ConstituentSitesEditFormData. Its
' code adds only the three catalog metadata strings, and everything else is inherited from
' EditFormSave.
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent

    ''' <summary>
    ''' EditFormSaveDesigner is the designer type here. The label carries the (Save) suffix, which
    ''' separates it from the combined ConstituentSitesEditForm activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentSitesEditForm (Save)")>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentSitesEditFormSave
        Inherits EditFormSave(Of ConstituentSitesEditFormData)

#Region "Constituent Sites Edit Form"
        ''' <summary>
        ''' Matches the text in ConstituentSitesEditForm and ConstituentSitesEditFormLoad.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Sites Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform for a constituent's sites."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

    End Class
End Namespace
