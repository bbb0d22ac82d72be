' Workflow activities for adding an interaction category, all working on
' InteractionCategoryAddFormData. The Save activity only overrides the four catalog description
' strings. The Load activity builds its form data by calling the web API client's LoadData with
' just the provider. The Assign Values activity copies bound workflow arguments onto an existing
' form data object. The combined activity carries both the load call and the same assignment
' logic. When these overrides run, and in what order, is decided by the inherited base classes.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionCategory

Namespace AddForms.InteractionCategory

    ''' <summary>
    ''' Save InteractionCategoryAddForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionCategoryAddForm (Save)"), _
     System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class InteractionCategoryAddFormSave
        Inherits AddFormSave(Of InteractionCategoryAddFormData)
        ''' <summary>
        ''' The same four catalog strings are repeated word for word in the Load and combined
        ''' classes below. If one copy is edited alone, the three activities will describe the same
        ''' form differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Category Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add interaction categories."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction category"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' An empty context record type means this add form takes no parent record. That
                ' matches the load overrides, which never pass contextRecordId on.
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load InteractionCategoryAddForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionCategoryAddForm (Load)"), _
     System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class InteractionCategoryAddFormLoad
        Inherits AddFormLoad(Of InteractionCategoryAddFormData)
        ''' <summary>
        ''' contextRecordId is part of the override signature but is ignored here, so any value the
        ''' workflow supplies has no effect on what is loaded.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As InteractionCategoryAddFormData
            ' LoadData receives only the provider. Its result is returned untouched, so whatever
            ' it yields, Nothing included, goes straight back to the base class.
            Dim fd As InteractionCategoryAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionCategory.InteractionCategoryAddForm.LoadData(provider)
            Return fd
        End Function
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Category Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add interaction categories."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction category"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Generic Activity to set any/all writable properties on InteractionCategoryAddFormData
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionCategoryAddForm (Assign Values)")> _
    Public NotInheritable Class InteractionCategoryAddFormAssignValues
        Inherits FormDataAssignValues(Of InteractionCategoryAddFormData)
        ''' <summary>
        ''' Each argument's type mirrors the matching form data field. A bound expression that
        ''' evaluates to Nothing therefore sets fd.ID to Nothing rather than leaving it as it was.
        ''' </summary>
        Public Property ID As System.Activities.InArgument(Of Nullable(Of System.Guid))
        Public Property NAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The argument is typed with the form data's nested SORTMETHODCODEVALUES enum, so only
        ''' values of that enum can be bound.
        ''' </summary>
        Public Property SORTMETHODCODE As System.Activities.InArgument(Of InteractionCategoryAddFormData.SORTMETHODCODEVALUES)
        ''' <summary>
        ''' Each field is written only when its argument has an expression bound; unbound arguments
        ''' leave the existing value in fd as it is. For example, if only NAME is bound to "Phone",
        ''' fd.NAME becomes "Phone" while ID and SORTMETHODCODE keep whatever fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionCategoryAddFormData)
            If Me.ID.Expression IsNot Nothing Then
                fd.ID = Me.ID.Get(context)
            End If
            If Me.NAME.Expression IsNot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Me.SORTMETHODCODE.Expression IsNot Nothing Then
                fd.SORTMETHODCODE = Me.SORTMETHODCODE.Get(context)
            End If

        End Sub
    End Class

    ''' <summary>
    ''' Combined Save and Load activity for InteractionCategoryAddForm dataform
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionCategoryAddForm"), _
     System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class InteractionCategoryAddForm
        Inherits AddForm(Of InteractionCategoryAddFormData)
        ''' <summary>
        ''' These arguments and the assignment method below duplicate
        ''' InteractionCategoryAddFormAssignValues. Adding or renaming a form data field means
        ''' updating both classes.
        ''' </summary>
        Public Property ID As System.Activities.InArgument(Of Nullable(Of System.Guid))
        Public Property NAME As System.Activities.InArgument(Of System.String)
        Public Property SORTMETHODCODE As System.Activities.InArgument(Of InteractionCategoryAddFormData.SORTMETHODCODEVALUES)
        ''' <summary>
        ''' This uses the same bound-only rule as the Assign Values class: a field changes only if
        ''' its argument has an expression.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionCategoryAddFormData)
            If Me.ID.Expression IsNot Nothing Then
                fd.ID = Me.ID.Get(context)
            End If
            If Me.NAME.Expression IsNot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Me.SORTMETHODCODE.Expression IsNot Nothing Then
                fd.SORTMETHODCODE = Me.SORTMETHODCODE.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' This is the same provider-only LoadData call as the Load class; contextRecordId is again
        ''' unused.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As InteractionCategoryAddFormData
            Dim fd As InteractionCategoryAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionCategory.InteractionCategoryAddForm.LoadData(provider)
            Return fd
        End Function
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Category Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add interaction categories."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction category"
            End Get
        End Property
        ''' <summary>
        ''' As in the other two classes, the empty string marks the form as having no context
        ''' record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
