' Defines workflow activities for editing a move interaction, in two sets. The first set uses
' InteractionMoveEditFormData and has four activities. A Save activity only supplies catalog
' metadata, and a Load activity fetches current form data by record ID. An Assign Values activity
' writes seven bound arguments into a form data object, and a combined activity does both the load
' and the assignment. The second set uses InteractionMoveEditForm2Data and defines only a Save and
' a Load activity, under a catalog name ending in 2 but with the same description and record type.
' Within each set the activities share one data type, so form data can be passed from one to
' another.
Imports System
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction

Namespace EditForms.Interaction
    ''' <summary>
    ''' Edit form for a move interaction.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMoveEditForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionMoveEditFormSave
        Inherits EditFormSave(Of InteractionMoveEditFormData)

        ''' <summary>
        ''' Save activity for the first form; it overrides only the catalog strings, which are
        ''' identical to those of the Load and combined activities of the same set.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Move Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for a move interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Edit form for a move interaction.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionMoveEditForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class InteractionMoveEditFormLoad
        Inherits EditFormLoad(Of InteractionMoveEditFormData)

        ''' <summary>
        ''' Returns LoadData's result for recordId unchanged; context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionMoveEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionMoveEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Move Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for a move interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Edit form for a move interaction.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionMoveEditForm (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionMoveEditFormAssignValues
        Inherits FormDataAssignValues(Of InteractionMoveEditFormData)

        ''' <summary>
        ''' Interaction type as a code ID; nullable, so a bound expression can yield no value and
        ''' clear the field.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

        Public Property OBJECTIVE() As InArgument(Of System.String)

        ''' <summary>
        ''' Fundraiser ID, nullable like the type code ID; leaving it unbound keeps the loaded
        ''' fundraiser.
        ''' </summary>
        Public Property FUNDRAISERID() As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Expected and actual dates are separate nullable arguments, so one can be set or cleared
        ''' without touching the other.
        ''' </summary>
        Public Property EXPECTEDDATE() As InArgument(Of System.Nullable(Of DateTime))

        Public Property ACTUALDATE() As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' Status is a non-nullable enum, so a bound expression always writes a status value rather
        ''' than clearing the field.
        ''' </summary>
        Public Property STATUSCODE() As InArgument(Of InteractionMoveEditFormData.STATUSCODEVALUES)

        Public Property COMMENT() As InArgument(Of System.String)

        ''' <summary>
        ''' Each of the seven fields is copied only when its own argument is bound to an expression,
        ''' independently of the others. For example, binding just STATUSCODE and ACTUALDATE changes
        ''' those two fields. Objective, comment, fundraiser, type and expected date then keep
        ''' whatever values fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionMoveEditFormData)
            If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
            If Me.OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
            If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
            If Me.EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
            If Me.ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
            If Me.STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = Me.STATUSCODE.Get(context)
            If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
        End Sub

    End Class

    ''' <summary>
    ''' Edit form for a move interaction.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMoveEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionMoveEditForm
        Inherits EditForm(Of InteractionMoveEditFormData)

        ''' <summary>
        ''' The combined activity declares the same seven arguments, with the same types, as the
        ''' Assign Values activity.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

        Public Property OBJECTIVE() As InArgument(Of System.String)

        Public Property FUNDRAISERID() As InArgument(Of System.Nullable(Of Guid))

        Public Property EXPECTEDDATE() As InArgument(Of System.Nullable(Of DateTime))

        Public Property ACTUALDATE() As InArgument(Of System.Nullable(Of DateTime))

        Public Property STATUSCODE() As InArgument(Of InteractionMoveEditFormData.STATUSCODEVALUES)

        Public Property COMMENT() As InArgument(Of System.String)

        ''' <summary>
        ''' Same per-field rule as the Assign Values activity. Adding a field to the form data means
        ''' adding both the argument and its guarded copy in both classes.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionMoveEditFormData)
            If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
            If Me.OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
            If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
            If Me.EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
            If Me.ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
            If Me.STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = Me.STATUSCODE.Get(context)
            If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
        End Sub

        ''' <summary>
        ''' Same client call as the Load activity, so this activity starts from the same data the
        ''' Load activity returns.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionMoveEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionMoveEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Move Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for a move interaction."
            End Get
        End Property

        ''' <summary>
        ''' Interaction is the record type for every activity in this file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Edit form for a move interaction.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMoveEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionMoveEditForm2Save
        Inherits EditFormSave(Of InteractionMoveEditForm2Data)

        ''' <summary>
        ''' The second form shares the first form's description and record type, but its own name
        ''' tells the two apart in the catalog.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Move Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for a move interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Edit form for a move interaction.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionMoveEditForm2 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class InteractionMoveEditForm2Load
        Inherits EditFormLoad(Of InteractionMoveEditForm2Data)

        ''' <summary>
        ''' Loads through the second form's client class and returns InteractionMoveEditForm2Data,
        ''' which is a different type from the first set's form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionMoveEditForm2Data
            ' Global. anchors the name at the root namespace, so it cannot bind to a namespace of
            ' the same name nested under the current one. The call otherwise follows the same
            ' pattern as the other Load activities.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionMoveEditForm2.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Move Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for a move interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


End Namespace
