' Save activity for the organization record add form. It holds no save logic of its own and only
' declares the catalog spec strings. These match the load activity's strings, so both activities
' describe the same form spec.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel

Namespace AddForms.Constituent
    ''' <summary>
    ''' The save activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordAddDataForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class OrganizationRecordAddDataFormSave
        Inherits AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationRecordAddDataFormData)

        ''' <summary>
        ''' Same name as OrganizationRecordAddDataFormLoad, which keeps the save and load activities
        ''' tied to one form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Record Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add organizations, including biographical, constituency and contact information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Empty, as in the load activity, because adding an organization needs no existing context
        ''' record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
