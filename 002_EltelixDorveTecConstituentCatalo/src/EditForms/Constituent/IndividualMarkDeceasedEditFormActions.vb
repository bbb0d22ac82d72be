' Wraps the mark-deceased edit form as a pair of workflow activities that split its use into
' separate save and load steps over a shared data type. IndividualMarkDeceasedEditFormSave carries
' only the spec metadata for saving. IndividualMarkDeceasedEditFormLoad fetches a record's current
' form data through the client's LoadData. Both classes return identical name, description and
' record type strings, so a change to one should be mirrored in the other.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Namespace EditForms.Constituent
    ''' <summary>
    ''' Declares no arguments or copy routine of its own, so everything it saves comes through the
    ''' form data handled by its base type.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute),
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
              "IndividualMarkDeceasedEditForm (Save)")>
    Public NotInheritable Class IndividualMarkDeceasedEditFormSave
        Inherits EditFormSave(Of IndividualMarkDeceasedEditFormData)
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Mark Deceased Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to mark an individual deceased."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Load half of the pair; its metadata strings duplicate the save activity's exactly.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute),
            "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
             "IndividualMarkDeceasedEditForm (Load)")>
    Public NotInheritable Class IndividualMarkDeceasedEditFormLoad
        Inherits EditFormLoad(Of IndividualMarkDeceasedEditFormData)
        ''' <summary>
        ''' Passes provider and recordId unchanged to the client's LoadData and returns its result
        ''' as is. Any validation of recordId is left to LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm.LoadData(provider, recordId)
        End Function
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Mark Deceased Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to mark an individual deceased."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
