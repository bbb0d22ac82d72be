' Exposes a second email address edit form to workflows as a save activity and a load activity
' over EmailAddressEditForm2Data. The load activity fetches a record's data through the client
' EmailAddressEditForm2.LoadData. The save activity adds only catalog metadata to EditFormSave.
' Both report the name Email Address Edit Form 2, which is what separates them from the first
' form, since their description and record type match it word for word.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress

Namespace EditForms.EmailAddress
''' <summary>
''' Has no arguments or overrides beyond the three fixed catalog strings.
''' </summary>
<Designer(GetType(EditFormSaveDesigner)),
 GeneratedCode("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EmailAddressEditForm2 (Save)")>
Public NotInheritable Class EmailAddressEditForm2Save
    Inherits EditFormSave(Of EmailAddressEditForm2Data)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Email Address Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit email addresses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Email Address"
        End Get
    End Property
End Class


''' <summary>
''' Its catalog strings match the save class above string for string.
''' </summary>
<Designer(GetType(EditFormLoadDesigner)),
 GeneratedCode("BBMetalWeb", "2010.4.02.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EmailAddressEditForm2 (Load)")>
Public NotInheritable Class EmailAddressEditForm2Load
    Inherits EditFormLoad(Of EmailAddressEditForm2Data)

    ''' <summary>
    ''' Returns the second form's data type rather than EmailAddressEditFormData, so its output does
    ''' not fit the first form's save or assign activities.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As EmailAddressEditForm2Data
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress.EmailAddressEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Email Address Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit email addresses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Email Address"
        End Get
    End Property
End Class
End Namespace
