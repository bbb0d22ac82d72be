' Declares the save activity for response form data, adding no arguments or logic beyond the fixed
' catalog name, description and record type.
#Region "Namespaces"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response
#End Region

Namespace EditForms.Response
''' <summary>
''' Uses EditFormSaveDesigner and a toolbox label ending in (Save), pairing it with
''' ResponseEditFormLoad for the same ResponseEditFormData type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseEditForm (Save)")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class ResponseEditFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response.ResponseEditFormData)

    ''' <summary>
    ''' These strings match ResponseEditFormLoad exactly, so change them together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Response Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to edit responses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Response"
        End Get
    End Property
End Class
End Namespace
