' Workflow activities that expose two add forms to a workflow designer: one for constituent merge
' configurations and one for constituent merge processes. Load steps fetch a form data object
' through the web service provider. Assign-values steps copy each workflow argument that has an
' expression bound to it onto the matching field of that object. The save step adds only catalog
' descriptors to its base class. The configuration form overrides both loading and assigning in
' one class, while the merge process form splits load, assign and save into three activities.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Activities.Statements
Imports System.CodeDom.Compiler

Namespace AddForms.ConstituentMergeConfiguration
    ''' <summary>
    ''' Single activity for the configuration form that overrides both the load step and the assign
    ''' step. Its toolbox and designer attributes only affect how it is shown while a workflow is
    ''' being built.
    ''' </summary>
    <Designer(GetType(AddFormDesigner)), _
         ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeConfigurationAddForm"), _
         GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationAddForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData)

        ''' <summary>
        ''' Nullable, so a bound expression may supply no identifier at all; whatever it yields,
        ''' Nothing included, is written to the form data unchanged.
        ''' </summary>
        Public Property MERGETASKS As InArgument(Of System.Nullable(Of System.Guid))

        Public Property NAME As InArgument(Of String)

        Public Property DESCRIPTION As InArgument(Of String)

        Public Property CONFIGURATION As InArgument(Of String)


        ''' <summary>
        ''' Copies workflow arguments onto the form data one field at a time. A field is written
        ''' only when its argument has an expression bound, so an unbound argument leaves the field
        ''' with whatever the form data already held. For example, binding NAME to "Dedupe" and
        ''' leaving the other three unbound changes only fd.NAME.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData)

            ' Testing Expression rather than the evaluated value keeps two cases apart: a bound
            ' expression that yields Nothing clears the field, while an unbound argument leaves it
            ' untouched.
            If Not Me.MERGETASKS.Expression Is Nothing Then
                fd.MERGETASKS = Me.MERGETASKS.Get(context)
            End If

            If Not Me.NAME.Expression Is Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If

            If Not Me.DESCRIPTION.Expression Is Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If

            If Not Me.CONFIGURATION.Expression Is Nothing Then
                fd.CONFIGURATION = Me.CONFIGURATION.Get(context)
            End If


            'Custom Code Block Begin - CustomReadWrite - BEGIN
            'Custom Code Block End - CustomReadWrite - END

            'Custom Code Block Begin - BeforeValidation - BEGIN
            'Custom Code Block End - BeforeValidation - END

            'Custom Code Block Begin - AfterValidation - BEGIN
            'Custom Code Block End - AfterValidation - END

        End Sub

        'Custom Code Block Begin - PostRead - BEGIN
        'Custom Code Block End - PostRead - END

        'Custom Code Block Begin - PostWrite - BEGIN
        'Custom Code Block End - PostWrite - END

        'Custom Code Block Begin - PostValidation - BEGIN
        'Custom Code Block End - PostValidation - END

        'Custom Code Block Begin - CustomMembers - BEGIN
        'Custom Code Block End - CustomMembers - END

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData
            ' The workflow context and contextRecordId are not passed on, so the form data depends
            ' only on what the provider's LoadData call returns.
            Return WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddForm.LoadData(provider)
        End Function


        ''' <summary>
        ''' The catalog descriptors are fixed strings that name the spec and record type this
        ''' activity targets; they carry no behavior of their own.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Configuration Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to create a new configuration for the constituent merge process"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Configuration"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Standalone assign step for the configuration form. It has the same four arguments and the
    ''' same bound-only rule as the assignment inside the add form above, but does no loading of its
    ''' own and works on whatever form data its base class passes in.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeConfigurationAddForm (Assign Values)"), _
         GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData)

        Public Property MERGETASKS As InArgument(Of System.Nullable(Of System.Guid))

        Public Property NAME As InArgument(Of String)

        Public Property DESCRIPTION As InArgument(Of String)

        Public Property CONFIGURATION As InArgument(Of String)


        ''' <summary>
        ''' The order of the blocks below has no effect, since each assignment reads only its own
        ''' argument and writes only its own field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData)

            If Not Me.MERGETASKS.Expression Is Nothing Then
                fd.MERGETASKS = Me.MERGETASKS.Get(context)
            End If

            If Not Me.NAME.Expression Is Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If

            If Not Me.DESCRIPTION.Expression Is Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If

            If Not Me.CONFIGURATION.Expression Is Nothing Then
                fd.CONFIGURATION = Me.CONFIGURATION.Get(context)
            End If


        End Sub

    End Class

End Namespace

Namespace AddForms.ConstituentMergeProcess

    ''' <summary>
    ''' Save step for the merge process form. Beyond its base class it supplies only catalog
    ''' descriptors, and these match those of the load activity below.
    ''' </summary>
    <Designer(GetType(AddFormSaveDesigner)), _
         GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
            ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeProcessAddForm (Save)")> _
    Public NotInheritable Class ConstituentMergeProcessAddFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Process Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form is used to create a new parameter set for use in the constituent merge process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property


    End Class

    ''' <summary>
    ''' Load step for the merge process form. It declares no arguments, so nothing in the workflow
    ''' can shape the loaded data except the provider.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentMergeProcessAddForm (Load)"), _
        Designer(GetType(AddFormLoadDesigner)), _
            GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class ConstituentMergeProcessAddFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData
            ' As in the configuration form, only the provider reaches LoadData; context and
            ' contextRecordId are not used here.
            Return WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Process Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form is used to create a new parameter set for use in the constituent merge process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign step for the merge process form with fifteen arguments. Each argument maps to the
    ''' form data field of the same name under the same bound-only rule.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
      ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeProcessAddForm (Assign Values)")> _
    Public NotInheritable Class ConstituentMergeProcessAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData)

        Public Property NAME As InArgument(Of String)

        Public Property DESCRIPTION As InArgument(Of String)

        Public Property MERGECONFIGURATIONID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SOURCETABLEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Typed with the form data's own nested TARGETCRITERIAVALUES type, so a bound expression
        ''' must produce that type rather than a plain string or number.
        ''' </summary>
        Public Property TARGETCRITERIA As InArgument(Of WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES)

        Public Property FILTERSELECTIONID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' The only argument in this class whose type is a non-nullable value type. When bound, its
        ''' expression always yields a Decimal, so this step can set a number on the field but can
        ''' never clear it.
        ''' </summary>
        Public Property MINSIMILARITY As InArgument(Of Decimal)

        Public Property INDIVIDUALSONLY As InArgument(Of System.Nullable(Of Boolean))

        Public Property OMITINDORGMATCHES As InArgument(Of System.Nullable(Of Boolean))

        Public Property DELETEDUPES As InArgument(Of System.Nullable(Of Boolean))

        Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)

        Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

        Public Property OUTPUTIDSETNAME As InArgument(Of String)

        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))


        ''' <summary>
        ''' Each of the fifteen fields goes through the same guarded copy. Adding a field to the
        ''' form needs both a new property and a matching guarded block here; without the block, the
        ''' new argument is never read.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData)

            If Not Me.NAME.Expression Is Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If

            If Not Me.DESCRIPTION.Expression Is Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If

            If Not Me.MERGECONFIGURATIONID.Expression Is Nothing Then
                fd.MERGECONFIGURATIONID = Me.MERGECONFIGURATIONID.Get(context)
            End If

            If Not Me.SOURCETABLEID.Expression Is Nothing Then
                fd.SOURCETABLEID = Me.SOURCETABLEID.Get(context)
            End If

            ' The whole value returned by the expression replaces the field; nothing inside it is
            ' combined with the criteria the form data held before.
            If Not Me.TARGETCRITERIA.Expression Is Nothing Then
                fd.TARGETCRITERIA = Me.TARGETCRITERIA.Get(context)
            End If

            If Not Me.FILTERSELECTIONID.Expression Is Nothing Then
                fd.FILTERSELECTIONID = Me.FILTERSELECTIONID.Get(context)
            End If

            If Not Me.MINSIMILARITY.Expression Is Nothing Then
                fd.MINSIMILARITY = Me.MINSIMILARITY.Get(context)
            End If

            If Not Me.INDIVIDUALSONLY.Expression Is Nothing Then
                fd.INDIVIDUALSONLY = Me.INDIVIDUALSONLY.Get(context)
            End If

            If Not Me.OMITINDORGMATCHES.Expression Is Nothing Then
                fd.OMITINDORGMATCHES = Me.OMITINDORGMATCHES.Get(context)
            End If

            If Not Me.DELETEDUPES.Expression Is Nothing Then
                fd.DELETEDUPES = Me.DELETEDUPES.Get(context)
            End If

            If Not Me.CONSTITUENTINACTIVITYREASONCODEID.Expression Is Nothing Then
                fd.CONSTITUENTINACTIVITYREASONCODEID = Me.CONSTITUENTINACTIVITYREASONCODEID.Get(context)
            End If

            If Not Me.CONSTITUENTINACTIVITYDETAILS.Expression Is Nothing Then
                fd.CONSTITUENTINACTIVITYDETAILS = Me.CONSTITUENTINACTIVITYDETAILS.Get(context)
            End If

            ' CREATEOUTPUTIDSET, OUTPUTIDSETNAME and OVERWRITEOUTPUTIDSET are copied
            ' independently. This step does not check that a name is bound when a set is to be
            ' created.
            If Not Me.CREATEOUTPUTIDSET.Expression Is Nothing Then
                fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            End If

            If Not Me.OUTPUTIDSETNAME.Expression Is Nothing Then
                fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            End If

            ' Last guarded copy. Because every block only writes its own field, reordering these
            ' blocks cannot change the resulting form data.
            If Not Me.OVERWRITEOUTPUTIDSET.Expression Is Nothing Then
                fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            End If


            'Custom Code Block Begin - CustomReadWrite - BEGIN
            'Custom Code Block End - CustomReadWrite - END

            'Custom Code Block Begin - BeforeValidation - BEGIN
            'Custom Code Block End - BeforeValidation - END


            'Custom Code Block Begin - AfterValidation - BEGIN
            'Custom Code Block End - AfterValidation - END

        End Sub

    End Class

End Namespace
