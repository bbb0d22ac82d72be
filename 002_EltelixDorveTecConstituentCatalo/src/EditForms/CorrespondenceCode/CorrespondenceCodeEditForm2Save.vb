Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceCode
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceCodeEditForm2 (Save)")>
    <System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CorrespondenceCodeEditForm2Save
        Inherits EditFormSave(Of CorrespondenceCodeEditForm2Data)

        '''<summary>
        '''This form is for editing a correspondence code.
        '''</summary>
        ''' <returns>The value returned will display in the Name column of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Code Edit Form 2"
            End Get
        End Property

        '''<summary>
        '''This form is for editing a correspondence code.
        '''</summary>
        ''' <returns>The value returned will display in the Description textbox of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a correspondence code."
            End Get
        End Property

        '''<summary>
        '''This form is for editing a correspondence code.
        '''</summary>
        ''' <returns>The value returned will display in the Record Type dropdown of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Code"
            End Get
        End Property

    End Class

End Namespace
