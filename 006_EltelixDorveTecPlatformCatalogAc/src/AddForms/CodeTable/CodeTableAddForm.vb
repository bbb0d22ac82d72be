' Exposes the code table add form to workflows through four classes: assign values, the add form,
' save and load. The assign-values and add form classes declare the same six inputs: item name,
' database table name, category text, category id, description and sort type. Each input is copied
' into the form data on its own test, only when an expression is bound to it. Fields whose
' argument is unbound keep the value the form data already held, so a workflow can set any subset.
' The two loads fetch the form data through the client-side LoadData with just the provider.
Option Strict Off
Option Infer Off
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CodeTable

Namespace AddForms.CodeTable

# Region "CodeTableAddForm"

''' <summary>
''' Data form for adding a new code table.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CodeTableAddForm (Assign Values)")>
Public NotInheritable Class CodeTableAddFormAssignValues
    Inherits FormDataAssignValues(Of CodeTableAddFormData)

    ''' <summary>
    ''' These are six optional inputs, one per form data field of the same name. None is required,
    ''' since each is copied only when bound.
    ''' </summary>
    Public Property ITEMNAME As InArgument(Of String)
    Public Property DBTABLENAME As InArgument(Of String)
    Public Property CODETABLECATEGORY As InArgument(Of String)
    ''' <summary>
    ''' The category is offered both as text and as a nullable Guid. The two are copied
    ''' independently, so binding both sets both fields and nothing here ties them together.
    ''' </summary>
    Public Property CODETABLECATEGORYID As InArgument(Of  Nullable(Of System.Guid))     
    Public Property DESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' This is typed as the form data's own SORTTYPEIDVALUES enumeration, so a bound expression has
    ''' to yield a value of that enumeration.
    ''' </summary>
    Public Property SORTTYPEID As InArgument(Of CodeTableAddFormData.SORTTYPEIDVALUES)
    ''' <summary>
    ''' Each field is tested and copied separately and none depends on another, so the order of the
    ''' six blocks has no effect on the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CodeTableAddFormData)
			
        ' For example, with only ITEMNAME and DESCRIPTION bound, the first and fifth blocks run
        ' and the other four fields keep their prior values. A bound expression returning Nothing
        ' still overwrites its field.
        If (ITEMNAME.Expression IsNot Nothing) Then
            fd.ITEMNAME = ITEMNAME.Get(context)
        End If
    
        If (DBTABLENAME.Expression IsNot Nothing) Then
            fd.DBTABLENAME = DBTABLENAME.Get(context)
        End If
    
        If (CODETABLECATEGORY.Expression IsNot Nothing) Then
            fd.CODETABLECATEGORY = CODETABLECATEGORY.Get(context)
        End If
    
        If (CODETABLECATEGORYID.Expression IsNot Nothing) Then
            fd.CODETABLECATEGORYID = CODETABLECATEGORYID.Get(context)
        End If
    
        If (DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
    
        If (SORTTYPEID.Expression IsNot Nothing) Then
            fd.SORTTYPEID = SORTTYPEID.Get(context)
        End If
    
    End Sub
End Class

''' <summary>
''' Data form for adding a new code table.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CodeTableAddForm")>
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class CodeTableAddForm
    Inherits AddForm(Of CodeTableAddFormData)

    ''' <summary>
    ''' This is the same six-argument list as the assign-values class. A field added to or removed
    ''' from one list needs the same change in the other and in its AssignValuesToFormData.
    ''' </summary>
    Public Property ITEMNAME As InArgument(Of String)
    Public Property DBTABLENAME As InArgument(Of String)
    Public Property CODETABLECATEGORY As InArgument(Of String)
    Public Property CODETABLECATEGORYID As InArgument(Of  Nullable(Of System.Guid))     
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property SORTTYPEID As InArgument(Of CodeTableAddFormData.SORTTYPEIDVALUES)
    ''' <summary>
    ''' This performs the same six guarded copies as the assign-values class above, field for field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CodeTableAddFormData)
			
        If (ITEMNAME.Expression IsNot Nothing) Then
            fd.ITEMNAME = ITEMNAME.Get(context)
        End If
    
        If (DBTABLENAME.Expression IsNot Nothing) Then
            fd.DBTABLENAME = DBTABLENAME.Get(context)
        End If
    
        If (CODETABLECATEGORY.Expression IsNot Nothing) Then
            fd.CODETABLECATEGORY = CODETABLECATEGORY.Get(context)
        End If
    
        If (CODETABLECATEGORYID.Expression IsNot Nothing) Then
            fd.CODETABLECATEGORYID = CODETABLECATEGORYID.Get(context)
        End If
    
        If (DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
    
        ' A bound sort type is copied even when it equals the enumeration's default, because the
        ' test is on the expression and not on the value.
        If (SORTTYPEID.Expression IsNot Nothing) Then
            fd.SORTTYPEID = SORTTYPEID.Get(context)
        End If
    
    End Sub

    ''' <summary>
    ''' Only the provider reaches LoadData; the context and the context record id are ignored.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CodeTableAddFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CodeTable.CodeTableAddForm.LoadData(provider)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Code Table Add Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Data form for adding a new code table."
        End Get
    End Property  
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            ' This is the same record type as the save and load classes, so all three report one
            ' record type.
            Return "Code Table"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' It returns an empty string; ExecuteDataFormLoad above makes no use of
            ' contextRecordId.
            Return ""
        End Get
    End Property

End Class

# End Region
 
# Region "CodeTableAddFormSave"

''' <summary>
''' Data form for adding a new code table.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CodeTableAddForm (Save)")>
<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class CodeTableAddFormSave
    Inherits AddFormSave(Of CodeTableAddFormData)

    ''' <summary>
    ''' The save class repeats the add form's name and description literals, so a rename must change
    ''' them here too.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Code Table Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Data form for adding a new code table."
        End Get
    End Property  
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Code Table"
        End Get
    End Property

    ''' <summary>
    ''' It returns an empty string, in step with the add form and load classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

# End Region
 
# Region "CodeTableAddFormLoad"

''' <summary>
''' Data form for adding a new code table.
''' </summary>    
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "CodeTableAddForm (Load)")>
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class CodeTableAddFormLoad
    Inherits AddFormLoad(Of CodeTableAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CodeTableAddFormData
        ' This is the same LoadData call as the add form's load, so both activities fetch the form
        ' data through one path.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CodeTable.CodeTableAddForm.LoadData(provider)
    End Function


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Code Table Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Data form for adding a new code table."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Code Table"
        End Get
    End Property
    ''' <summary>
    ''' It returns an empty string, matching the other classes and the unused contextRecordId above.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

# End Region
 
End Namespace
