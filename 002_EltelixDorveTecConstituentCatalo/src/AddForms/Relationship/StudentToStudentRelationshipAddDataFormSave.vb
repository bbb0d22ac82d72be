' Defines a save workflow activity for the student-to-student relationship add form. It overrides
' only the four catalog spec properties, and its strings are the same as those of the matching
' load activity.
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StudentToStudentRelationshipAddDataForm (Save)")>
<Designer(GetType(AddFormSaveDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class StudentToStudentRelationshipAddDataFormSave
Inherits AddFormSave(Of StudentToStudentRelationshipAddDataFormData)
    ''' <summary>
    ''' This name must match the Load activity's CatalogSpecName character for character, because
    ''' the two copies are kept separately.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Student To Student Relationship Add Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a student relationship to a student."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
