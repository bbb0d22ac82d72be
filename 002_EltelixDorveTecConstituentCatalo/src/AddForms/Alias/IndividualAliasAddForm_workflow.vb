' Workflow activities that carry values for an individual's alias into IndividualAliasAddFormData.
' IndividualAliasAddFormAssignValues only copies its eight arguments into a form data object it is
' given. IndividualAliasAddForm copies the same eight arguments, loads the form data through the
' Web API client and returns the catalog spec strings for the form. Both classes copy an argument
' only when the workflow has bound an expression to it, so unbound fields keep whatever the form
' data already holds. Option Strict On requires each argument's type to match its form data field
' exactly, with no implicit conversion.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias]
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Alias

    ' Derive From FormDataAssignValues
    ' Provide Generic Constraint <- System.Type of Form Data Specification (Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Alias.IndividualAliasAddFormData)
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualAliasAddForm (Assign Values)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualAliasAddFormAssignValues
        Inherits FormDataAssignValues(Of IndividualAliasAddFormData)

        ' Define input arguments
        Public Property ALIASTYPECODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Only the binding is tested, not the value, so a bound expression that evaluates to
        ''' Nothing still overwrites KEYNAME with Nothing.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property MIDDLENAME As InArgument(Of String)

        ''' <summary>
        ''' The title and suffix arguments, like ALIASTYPECODEID, are nullable Guids, so an
        ''' expression can clear a code field by yielding Nothing instead of a Guid.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))

        Public Property TITLE2CODEID As InArgument(Of Nullable(Of Guid))

        Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))

        Public Property SUFFIX2CODEID As InArgument(Of Nullable(Of Guid))


        '***********************************************************
        ' Interface to CodeActivity to take arguments and assign to form data specification
        '***********************************************************
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As IndividualAliasAddFormData)

            ' Each line tests Expression rather than the value. If only KEYNAME is bound to
            ' "Smith" and the form data already holds FIRSTNAME "Ann", the call leaves KEYNAME
            ' "Smith" and FIRSTNAME still "Ann".
            If (Me.ALIASTYPECODEID.Expression IsNot Nothing) Then fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)

            If (Me.KEYNAME.Expression IsNot Nothing) Then fd.KEYNAME = Me.KEYNAME.Get(context)

            If (Me.FIRSTNAME.Expression IsNot Nothing) Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)

            If (Me.MIDDLENAME.Expression IsNot Nothing) Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)

            If (Me.TITLECODEID.Expression IsNot Nothing) Then fd.TITLECODEID = Me.TITLECODEID.Get(context)

            If (Me.TITLE2CODEID.Expression IsNot Nothing) Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)

            If (Me.SUFFIXCODEID.Expression IsNot Nothing) Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)

            ' A field added to the form data can be set from a workflow only once it has both an
            ' argument and a matching guarded line here.
            If (Me.SUFFIX2CODEID.Expression IsNot Nothing) Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)

        End Sub

    End Class

    ''' <summary>
    ''' Combined add form activity with the same eight arguments as the Assign Values class above,
    ''' plus loading and catalog identity; the Designer attribute selects AddFormDesigner for
    ''' editing it.
    ''' </summary>
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualAliasAddForm")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class IndividualAliasAddForm
        Inherits AddForm(Of IndividualAliasAddFormData)

        ' Define input arguments
        Public Property ALIASTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property KEYNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property MIDDLENAME As InArgument(Of String)

        Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))

        Public Property TITLE2CODEID As InArgument(Of Nullable(Of Guid))

        Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))

        Public Property SUFFIX2CODEID As InArgument(Of Nullable(Of Guid))

        '***********************************************************
        ' Interface to CodeActivity to take arguments and assign to form data specification
        '***********************************************************
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As IndividualAliasAddFormData)

            ' This is the same guarded copy as in IndividualAliasAddFormAssignValues, kept as a
            ' separate copy, so a change to one must be repeated in the other for both activities
            ' to set the same fields.
            If (Me.ALIASTYPECODEID.Expression IsNot Nothing) Then fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)

            If (Me.KEYNAME.Expression IsNot Nothing) Then fd.KEYNAME = Me.KEYNAME.Get(context)

            If (Me.FIRSTNAME.Expression IsNot Nothing) Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)

            If (Me.MIDDLENAME.Expression IsNot Nothing) Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)

            If (Me.TITLECODEID.Expression IsNot Nothing) Then fd.TITLECODEID = Me.TITLECODEID.Get(context)

            If (Me.TITLE2CODEID.Expression IsNot Nothing) Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)

            If (Me.SUFFIXCODEID.Expression IsNot Nothing) Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)

            If (Me.SUFFIX2CODEID.Expression IsNot Nothing) Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)

        End Sub

        '***********************************************************
        ' Interface to Execute Data Form Load from CodeActivity
        '***********************************************************
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As IndividualAliasAddFormData

            ' The name is fully qualified because inside this class the bare name
            ' IndividualAliasAddForm means this workflow class rather than the client class that
            ' has the shared LoadData. Provider and contextRecordId are passed on unchanged, with
            ' no null or empty check here.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].IndividualAliasAddForm.LoadData(provider, contextRecordId)

        End Function

        ''' <summary>
        ''' The four CatalogSpec properties return fixed strings naming and describing the catalog
        ''' form this activity wraps.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Alias Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an alias for an individual."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

        ''' <summary>
        ''' Alias is the record type and Constituent the context record type, matching the
        ''' description of adding an alias for an individual.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
