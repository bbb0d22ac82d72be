' Workflow activity that only loads the add-form data for a State record and assigns no field
' values. It shares the StateAddFormData type with StateAddFormAssignValues and StateAddFormSave.
' Its overridden catalog properties return the same fixed strings as StateAddForm.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.State

    ''' <summary>
    ''' Add Dataform template for State records.
    ''' </summary>
    <Designer(GetType(AddFormLoadDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "StateAddForm (Load)")> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class StateAddFormLoad
        Inherits AddFormLoad(Of WebApiClient.AddForms.State.StateAddFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.State.StateAddFormData
            ' Hands the work entirely to the client's LoadData. The context record id from the
            ' workflow is forwarded as is, and this method does not check it for an empty or
            ' missing value.
            Return WebApiClient.AddForms.State.StateAddForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "State Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add Dataform template for State records"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "State"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' This fixed record type name also appears in StateAddForm and StateAddFormSave,
                ' so changing it here alone leaves the State activities disagreeing.
                Return "Country"
            End Get
        End Property
    End Class
End Namespace
