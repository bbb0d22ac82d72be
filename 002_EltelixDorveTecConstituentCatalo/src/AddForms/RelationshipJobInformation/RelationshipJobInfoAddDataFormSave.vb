Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation

Namespace AddForms.RelationshipJobInformation

''' <summary>
''' The save step of the job information add form. It declares no arguments of its own, and the form
''' data it saves is typed by the base class.
''' </summary>
<Designer(GetType(AddFormSaveDesigner))>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipJobInfoAddDataForm (Save)")>
Public NotInheritable Class RelationshipJobInfoAddDataFormSave
    Inherits AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData)


    ''' <summary>
    ''' The name of the CatalogSpec associated to the add form entity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' These catalog spec strings repeat those in RelationshipJobInfoAddDataFormLoad word
            ' for word. Change both together so the Load and Save activities describe the same
            ' form.
            Return "Relationship Job Info Add Data Form"
        End Get
    End Property

    ''' <summary>
    ''' A description of the CatalogSpec associated to the add form entity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add relationship job information."
        End Get
    End Property

    ''' <summary>
    ''' The type of record being created in the CatalogSpec associated to the add form entity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Job Information"
        End Get
    End Property

    ''' <summary>
    ''' The type of context record that must be provided for a new record to be created using this add form entity.
    ''' If this property returns null or nothing, no context record is required for a new record to be created using this add form entity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' A Constituent context record is required. It is the same kind of record whose id the
            ' Load activity passes to LoadData.
            Return "Constituent"
        End Get
    End Property


End Class

End Namespace
