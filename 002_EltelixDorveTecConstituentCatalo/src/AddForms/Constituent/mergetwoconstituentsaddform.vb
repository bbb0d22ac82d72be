' Exposes the catalog's merge-two-constituents add form as workflow activities: separate Save,
' Load and Assign Values activities, plus one combined activity that both assigns and loads.
' Loading asks the web API client's MergeTwoConstituentsAddForm.LoadData for a
' MergeTwoConstituentsAddFormData object through the supplied web service provider. Assigning
' copies bound workflow arguments onto that kind of object field by field. The combined class
' repeats both pieces of logic, so a change to the argument set or the load call must be made
' there as well as in the separate classes. Every class reports the same fixed catalog name,
' description and record types.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent

    ''' <summary>
    ''' Save step of the form; it adds only the catalog metadata below, and its run-time behaviour
    ''' comes from AddFormSave. The toolbox attribute gives the embedded icon resource and the label
    ''' shown in the workflow designer.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MergeTwoConstituentsAddForm (Save)"),
    Designer(GetType(AddFormSaveDesigner)),
    GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class MergeTwoConstituentsAddFormSave
        Inherits AddFormSave(Of MergeTwoConstituentsAddFormData)

#Region " Class Attributes "

        ''' <summary>
        ''' The identical string appears in every class of this file; editing one copy alone makes
        ''' the activities report different names for the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Merge Two Constituents Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form lets the user merge two selected constituent records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Empty string rather than a record type, in line with the load call below, which receives
        ''' no context record id and only the provider.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Load step, which produces the form's initial data object.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "MergeTwoConstituentsAddForm (Load)"),
     Designer(GetType(AddFormLoadDesigner)),
     GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    Public NotInheritable Class MergeTwoConstituentsAddFormLoad
        Inherits AddFormLoad(Of MergeTwoConstituentsAddFormData)

#Region " Class Attributes "

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Merge Two Constituents Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form lets the user merge two selected constituent records."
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

#End Region

        ''' <summary>
        ''' The result comes from LoadData called with the provider alone; context and
        ''' contextRecordId are not passed on, so the returned data depends only on what the service
        ''' sends back.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As MergeTwoConstituentsAddFormData
            Dim result As MergeTwoConstituentsAddFormData
            result = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.MergeTwoConstituentsAddForm.LoadData(provider)

            Return result
        End Function

    End Class

    ''' <summary>
    ''' Assign Values step: unlike the other three classes it has no Designer attribute, and it only
    ''' fills fields on a data object handed to it.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "MergeTwoConstituentsAddForm (Assign Values)"),
    GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class MergeTwoConstituentsAddFormAssignValues
        Inherits FormDataAssignValues(Of MergeTwoConstituentsAddFormData)

#Region " Class Attributes "

        ''' <summary>
        ''' Each InArgument mirrors the field of the same name on MergeTwoConstituentsAddFormData;
        ''' the Guid and Boolean ones are Nullable, so a bound expression can supply Nothing.
        ''' </summary>
        Public Property SOURCEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property TARGETID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONFIGID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property DELETESOURCE As InArgument(Of System.Nullable(Of Boolean))

        Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)

        ''' <summary>
        ''' DELETESOURCE and DELETESOURCECONSTITUENT are separate arguments, and each is copied on
        ''' its own; binding one does not set the other here.
        ''' </summary>
        Public Property DELETESOURCECONSTITUENT As InArgument(Of MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES)

#End Region

        ''' <summary>
        ''' Copies only bound arguments: when an argument's Expression is Nothing, the matching
        ''' field of fd is left untouched, so a value already on fd, such as a loaded default,
        ''' survives. Example: with only SOURCEID and TARGETID bound, fd.CONFIGID and the rest keep
        ''' their prior values. A bound expression that evaluates to Nothing is different, because
        ''' it overwrites the field with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As MergeTwoConstituentsAddFormData)

            ' The test is on Expression, not on the evaluated value, so binding alone decides
            ' whether the field is written.
            If Not Me.SOURCEID.Expression Is Nothing Then
                fd.SOURCEID = Me.SOURCEID.Get(context)
            End If

            If Not Me.TARGETID.Expression Is Nothing Then
                fd.TARGETID = Me.TARGETID.Get(context)
            End If

            If Not Me.CONFIGID.Expression Is Nothing Then
                fd.CONFIGID = Me.CONFIGID.Get(context)
            End If

            If Not Me.DELETESOURCE.Expression Is Nothing Then
                fd.DELETESOURCE = Me.DELETESOURCE.Get(context)
            End If

            If Not Me.CONSTITUENTINACTIVITYREASONCODEID.Expression Is Nothing Then
                fd.CONSTITUENTINACTIVITYREASONCODEID = Me.CONSTITUENTINACTIVITYREASONCODEID.Get(context)
            End If

            If Not Me.CONSTITUENTINACTIVITYDETAILS.Expression Is Nothing Then
                fd.CONSTITUENTINACTIVITYDETAILS = Me.CONSTITUENTINACTIVITYDETAILS.Get(context)
            End If

            If Not Me.DELETESOURCECONSTITUENT.Expression Is Nothing Then
                fd.DELETESOURCECONSTITUENT = Me.DELETESOURCECONSTITUENT.Get(context)
            End If
        End Sub

    End Class


    ''' <summary>
    ''' Combined activity: the same argument copying as the Assign Values class plus the same load
    ''' call as the Load class, shown with the save toolbox icon and AddFormDesigner.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MergeTwoConstituentsAddForm"),
    Designer(GetType(AddFormDesigner)),
    GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class MergeTwoConstituentsAddForm
        Inherits AddForm(Of MergeTwoConstituentsAddFormData)

#Region " Class Attributes "

        Public Property SOURCEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property TARGETID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONFIGID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property DELETESOURCE As InArgument(Of System.Nullable(Of Boolean))

        Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)

        Public Property DELETESOURCECONSTITUENT As InArgument(Of MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES)

#End Region

        ''' <summary>
        ''' Line-for-line copy of the Assign Values logic; a new form field needs a new argument and
        ''' a new guarded copy in both classes.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As MergeTwoConstituentsAddFormData)

            If Not Me.SOURCEID.Expression Is Nothing Then
                fd.SOURCEID = Me.SOURCEID.Get(context)
            End If

            If Not Me.TARGETID.Expression Is Nothing Then
                fd.TARGETID = Me.TARGETID.Get(context)
            End If

            If Not Me.CONFIGID.Expression Is Nothing Then
                fd.CONFIGID = Me.CONFIGID.Get(context)
            End If

            If Not Me.DELETESOURCE.Expression Is Nothing Then
                fd.DELETESOURCE = Me.DELETESOURCE.Get(context)
            End If

            If Not Me.CONSTITUENTINACTIVITYREASONCODEID.Expression Is Nothing Then
                fd.CONSTITUENTINACTIVITYREASONCODEID = Me.CONSTITUENTINACTIVITYREASONCODEID.Get(context)
            End If

            If Not Me.CONSTITUENTINACTIVITYDETAILS.Expression Is Nothing Then
                fd.CONSTITUENTINACTIVITYDETAILS = Me.CONSTITUENTINACTIVITYDETAILS.Get(context)
            End If

            If Not Me.DELETESOURCECONSTITUENT.Expression Is Nothing Then
                fd.DELETESOURCECONSTITUENT = Me.DELETESOURCECONSTITUENT.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The same provider-only LoadData call as the Load class, declared and assigned in one
        ''' statement.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As MergeTwoConstituentsAddFormData
            Dim result As MergeTwoConstituentsAddFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.MergeTwoConstituentsAddForm.LoadData(provider)

            Return result
        End Function

#Region " Class Attributes "

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Merge Two Constituents Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form lets the user merge two selected constituent records."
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

#End Region

    End Class

End Namespace
