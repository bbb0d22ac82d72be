' Defines a load-only workflow activity for the student-to-student relationship add form. It
' follows the same pattern as the student-to-individual load activity. It is typed to
' StudentToStudentRelationshipAddDataFormData and calls the student-to-student client's LoadData.
' It declares no input arguments, so the loaded data is returned without any field overlay.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
<Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "StudentToStudentRelationshipAddDataForm (Load)")> _
<Designer(GetType(AddFormLoadDesigner))>
Public NotInheritable Class StudentToStudentRelationshipAddDataFormLoad
    Inherits AddFormLoad(Of StudentToStudentRelationshipAddDataFormData)

    ''' <summary>
    ''' Passes the string contextRecordId straight to the student-to-student client's LoadData and
    ''' returns its result. This class does no conversion or checking of the id.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As StudentToStudentRelationshipAddDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.StudentToStudentRelationshipAddDataForm.LoadData(provider, contextRecordId)
    End Function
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
    ''' <summary>
    ''' Record type Relationship with context type Constituent is the same pairing as the
    ''' student-to-individual forms. Only the name and description set the two forms apart.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
