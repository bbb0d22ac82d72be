' Declares the save step for country address format form data. It adds no arguments or logic and
' only overrides the catalog spec strings of EditFormSave(Of CountryAddressFormatEditFormData).
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CountryAddressFormat

Namespace EditForms.CountryAddressFormat
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryAddressFormatEditForm (Save)"),
     Global.System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class CountryAddressFormatEditFormSave
        Inherits EditFormSave(Of CountryAddressFormatEditFormData)

        ''' <summary>
        ''' These values equal those of the matching edit form and load activities, so changing one
        ''' means changing all three.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Country Address Format Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit a country address format"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Country Address Format"
            End Get
        End Property
    End Class

End Namespace
