' Exposes the interaction subcategory edit form to workflows as four activities: save, load,
' assign values, and a combined form that loads and assigns. Save adds only its catalog strings.
' Load adds those strings plus a call that hands the provider and record ID to the client's
' LoadData. Values flow from workflow arguments into the form data only for arguments with a bound
' expression, so the name and the inactive flag can be changed independently.
Imports System.CodeDom.Compiler
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionSubcategory
Imports Eltelix.DorveTec.WebAPI
Imports System.Data.SqlTypes

Namespace EditForms.InteractionSubcategory

''' <summary>
''' Save activity with no logic of its own beyond the catalog properties, so all its other behaviour
''' comes from the EditFormSave base class.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionSubcategoryEditForm (Save)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryEditFormSave
    Inherits EditFormSave(Of InteractionSubcategoryEditFormData)

    ''' <summary>
    ''' The name, description and record type strings are identical in all four classes of this
    ''' file. Keep them matching when renaming or rewording the form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Interaction Subcategory Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to edit interaction subcategories."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Interaction subcategory"
        End Get
    End Property

End Class

''' <summary>
''' Load-only activity. Its toolbox label and icon differ from those of the save activity above.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionSubcategoryEditForm (Load)")> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
Public NotInheritable Class InteractionSubcategoryEditFormLoad
    Inherits EditFormLoad(Of InteractionSubcategoryEditFormData)


    ''' <summary>
    ''' Returns exactly what LoadData returns for the given record ID string. It does not check the
    ''' ID or the result, and it does not use the context.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionSubcategory.InteractionSubcategoryEditFormData

        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionSubcategory.InteractionSubcategoryEditForm.LoadData(provider, recordId)

    End Function


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Interaction Subcategory Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to edit interaction subcategories."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Interaction subcategory"
        End Get
    End Property

End Class

''' <summary>
''' Writes argument values into a form data object supplied by the base class. It does not fetch or
''' persist anything itself.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionSubcategoryEditForm (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryEditFormAssignValues
    Inherits FormDataAssignValues(Of InteractionSubcategoryEditFormData)

    Public Property NAME() As InArgument(Of String)
    ''' <summary>
    ''' Nullable, which gives three outcomes. Left unbound, the loaded flag stays as it is. Bound to
    ''' True or False, the flag is set to that value. Bound to an expression that yields Nothing,
    ''' the flag is cleared.
    ''' </summary>
    Public Property ISINACTIVE() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Each field has its own Expression check. For example, binding only ISINACTIVE to True marks
    ''' the subcategory inactive while fd.NAME keeps the value it already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionSubcategoryEditFormData)
        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
        If ISINACTIVE.Expression IsNot Nothing Then fd.ISINACTIVE = ISINACTIVE.Get(context)
    End Sub

End Class

''' <summary>
''' Combined activity carrying both the load override and the assignment override on one type.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionSubcategoryEditForm")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryEditForm
    Inherits EditForm(Of InteractionSubcategoryEditFormData)

    Public Property NAME() As InArgument(Of String)
    Public Property ISINACTIVE() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Duplicates the assign-only class line for line. A field added here must also be added there,
    ''' or the two activities will accept different inputs.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionSubcategoryEditFormData)
        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
        If ISINACTIVE.Expression IsNot Nothing Then fd.ISINACTIVE = ISINACTIVE.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionSubcategory.InteractionSubcategoryEditFormData

        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionSubcategory.InteractionSubcategoryEditForm.LoadData(provider, recordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Interaction Subcategory Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to edit interaction subcategories."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Interaction subcategory"
        End Get
    End Property

End Class
End Namespace
