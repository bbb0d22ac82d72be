' Wraps the business process output letter-file mail merge add form as four classes: assign
' values, the add form itself, save and load. The assign-values and add form classes share one
' input, the nullable table key. They copy it into the form data only when the workflow designer
' has bound an expression to it; an unbound key leaves the form data's current value in place. The
' two load paths pass only the provider to the client-side LoadData and ignore the context record
' id. The save class declares only the catalog strings, which repeat those of the classes that
' also declare them.
Option Strict Off
Option Infer Off
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput

Namespace AddForms.BusinessProcessOutput

# Region "BusinessProcessOutputMailMergeMultipleLetterFilesAddForm"

''' <summary>
''' Specifies options for downloading multiple letters for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BusinessProcessOutputMailMergeMultipleLetterFilesAddForm (Assign Values)")>
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLetterFilesAddFormAssignValues
    Inherits FormDataAssignValues(Of BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)

    ''' <summary>
    ''' This is an optional workflow input holding a nullable Guid. A bound expression that
    ''' evaluates to Nothing is still copied, so a null key can reach the form data.
    ''' </summary>
    Public Property TABLEKEY As InArgument(Of  Nullable(Of System.Guid))     
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)
			
        ' Testing Expression rather than the value separates "not bound" from "bound to Nothing".
        ' Only an unbound argument skips the assignment.
        If (TABLEKEY.Expression IsNot Nothing) Then
            fd.TABLEKEY = TABLEKEY.Get(context)
        End If
    
    End Sub
End Class

''' <summary>
''' Specifies options for downloading multiple letters for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessOutputMailMergeMultipleLetterFilesAddForm")>
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLetterFilesAddForm
    Inherits AddForm(Of BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)

    ''' <summary>
    ''' This is the same argument as on the assign-values class. The two properties belong to
    ''' different activity instances, so a key bound on one does not reach the other.
    ''' </summary>
    Public Property TABLEKEY As InArgument(Of  Nullable(Of System.Guid))     
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)
			
        ' The same bound-only rule applies: with no expression, fd.TABLEKEY keeps whatever it held
        ' before this call.
        If (TABLEKEY.Expression IsNot Nothing) Then
            fd.TABLEKEY = TABLEKEY.Get(context)
        End If
    
    End Sub

    ''' <summary>
    ''' Context and contextRecordId are unused; only the provider is passed on, so the table key
    ''' plays no part in loading.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput.BusinessProcessOutputMailMergeMultipleLetterFilesAddForm.LoadData(provider)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Business Process Output Mail Merge Multiple Letter Files Add Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Specifies options for downloading multiple letters for a mail merge of a particular business process output."
        End Get
    End Property  
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Business Process Output"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

# End Region
 
# Region "BusinessProcessOutputMailMergeMultipleLetterFilesAddFormSave"

''' <summary>
''' Specifies options for downloading multiple letters for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessOutputMailMergeMultipleLetterFilesAddForm (Save)")>
<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLetterFilesAddFormSave
    Inherits AddFormSave(Of BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)

    ''' <summary>
    ''' This is identical to the name on the add form and load classes. The matching literals must
    ''' be changed together on a rename.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Business Process Output Mail Merge Multiple Letter Files Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Specifies options for downloading multiple letters for a mail merge of a particular business process output."
        End Get
    End Property  
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Business Process Output"
        End Get
    End Property

    ''' <summary>
    ''' It returns an empty string, like the add form and load classes of this file.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

# End Region
 
# Region "BusinessProcessOutputMailMergeMultipleLetterFilesAddFormLoad"

''' <summary>
''' Specifies options for downloading multiple letters for a mail merge of a particular business process output.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BusinessProcessOutputMailMergeMultipleLetterFilesAddForm (Load)")>
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLetterFilesAddFormLoad
    Inherits AddFormLoad(Of BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData
        ' This is the same LoadData call as the add form's load, with the same unused context and
        ' contextRecordId.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput.BusinessProcessOutputMailMergeMultipleLetterFilesAddForm.LoadData(provider)
    End Function


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Business Process Output Mail Merge Multiple Letter Files Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Specifies options for downloading multiple letters for a mail merge of a particular business process output."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Business Process Output"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

# End Region
 
End Namespace
