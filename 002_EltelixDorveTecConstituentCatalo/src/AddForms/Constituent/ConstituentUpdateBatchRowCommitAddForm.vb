' Exposes the constituent update batch row commit add form to workflows as two activities: one
' loads the form's data through the web API client and the other saves it. Neither class declares
' input arguments here. Both report the same catalog name, description and record type, so those
' strings must be changed together.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports System.Activities

Namespace AddForms.Constituent

''' <summary>
''' Adds a constituent record to the system from a given batch. 
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
            "ConstituentUpdateBatchRowCommitAddForm (Load)"), _
 System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentUpdateBatchRowCommitAddFormLoad
    Inherits AddFormLoad(Of ConstituentUpdateBatchRowCommitAddFormData)

    ''' <summary>
    ''' Hands the load to the client's LoadData and passes only the provider. The form data it
    ''' returns is passed back unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentUpdateBatchRowCommitAddFormData
        Dim result As ConstituentUpdateBatchRowCommitAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddForm.LoadData(provider)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Update Batch Row Commit Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' The description ends with a trailing space, exactly as in the Save class. Keep both
            ' strings matching if either one is edited.
            Return "Adds a constituent record to the system from a given batch. "
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Adds a constituent record to the system from a given batch. 
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
            "ConstituentUpdateBatchRowCommitAddForm (Save)"), _
 System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ConstituentUpdateBatchRowCommitAddFormSave
    Inherits AddFormSave(Of ConstituentUpdateBatchRowCommitAddFormData)

    ''' <summary>
    ''' Save repeats the Load activity's spec name, description and record type and adds no load or
    ''' assign logic of its own.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Update Batch Row Commit Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Adds a constituent record to the system from a given batch. "
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class

End Namespace
