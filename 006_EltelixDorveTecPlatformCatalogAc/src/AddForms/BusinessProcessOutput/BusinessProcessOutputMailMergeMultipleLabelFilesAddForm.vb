' Wraps the business process output label-file mail merge add form as workflow activity classes:
' an assign-values activity, the add form activity and a load activity. Both load paths fetch the
' form data by passing only the web service provider to the client-side LoadData. The workflow
' context and the context record id play no part in what comes back. Both assign-values overrides
' have empty bodies, because this form declares no input arguments. The catalog name, description
' and record types are fixed strings, repeated in the two classes that declare them.
Option Strict Off
Option Infer Off
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput

Namespace AddForms.BusinessProcessOutput

# Region "BusinessProcessOutputMailMergeMultipleLabelFilesAddForm"

''' <summary>
''' Specifies options for downloading multiple label for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BusinessProcessOutputMailMergeMultipleLabelFilesAddForm (Assign Values)")>
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLabelFilesAddFormAssignValues
    Inherits FormDataAssignValues(Of BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)

    ''' <summary>
    ''' The body is empty, so the form data passed in is left untouched; this activity declares no
    ''' InArgument properties to copy from.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)
    End Sub
End Class

''' <summary>
''' Specifies options for downloading multiple label for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessOutputMailMergeMultipleLabelFilesAddForm")>
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLabelFilesAddForm
    Inherits AddForm(Of BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)

    ''' <summary>
    ''' This override is also empty, so workflow arguments never set anything on this form's data.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)
    End Sub

    ''' <summary>
    ''' Both context and contextRecordId are ignored here. The result depends only on what LoadData
    ''' returns for the given provider.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput.BusinessProcessOutputMailMergeMultipleLabelFilesAddForm.LoadData(provider)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' This is kept as the same literal as the load class's name below, since both classes
            ' describe the same catalog spec; a rename has to change both.
            Return "Business Process Output Mail Merge Multiple Label Files Add Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Specifies options for downloading multiple label for a mail merge of a particular business process output."
        End Get
    End Property  
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            ' This matches the record type on the load class, so both activities report the same
            ' record type.
            Return "Business Process Output"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' It returns an empty string; neither load in this file passes a context record id on
            ' to LoadData.
            Return ""
        End Get
    End Property

End Class

# End Region
 
# Region "BusinessProcessOutputMailMergeMultipleLabelFilesAddFormLoad"

''' <summary>
''' Specifies options for downloading multiple label for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BusinessProcessOutputMailMergeMultipleLabelFilesAddForm (Load)")>
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLabelFilesAddFormLoad
    Inherits AddFormLoad(Of BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData
        ' This is the same call the add form activity makes, so both activities obtain their form
        ' data the same way for a given provider.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput.BusinessProcessOutputMailMergeMultipleLabelFilesAddForm.LoadData(provider)
    End Function


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Business Process Output Mail Merge Multiple Label Files Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Specifies options for downloading multiple label for a mail merge of a particular business process output."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Business Process Output"
        End Get
    End Property
    ''' <summary>
    ''' This matches the add form class: an empty string, with contextRecordId left unused by
    ''' ExecuteDataFormLoad above.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

# End Region
 
End Namespace
