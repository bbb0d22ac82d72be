' Save activity for the constituent origin edit form whose own code supplies only the catalog
' name, description and record type. It overrides no load or assignment method, so everything
' beyond these strings is inherited from EditFormSave(Of ConstituentOriginEditFormData).
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent

    ''' <summary>
    ''' Shares the toolbox image resource with the combined edit form activity but labels itself
    ''' with the (Save) suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentOriginEditForm (Save)")>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentOriginEditFormSave
        Inherits EditFormSave(Of ConstituentOriginEditFormData)

#Region "Constituent Origin Edit Form"
        ''' <summary>
        ''' Matches the name returned by ConstituentOriginEditForm and
        ''' ConstituentOriginEditFormLoad.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Origin Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Allows for the editing of a constituent's origin."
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
