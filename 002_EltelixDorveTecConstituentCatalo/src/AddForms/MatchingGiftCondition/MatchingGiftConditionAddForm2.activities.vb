Option Strict On : Option Explicit On
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition


Namespace AddForms.MatchingGiftCondition

        ''' <summary>
        ''' This activity (NOT DATA FORM) assigns values from activity inputs
        ''' to <see cref="MatchingGiftConditionAddForm2Data" /> and returns it. Used to assign values from one data form to another.
        ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "MatchingGiftConditionAddForm2 (Assign Values)")> _
    Public NotInheritable Class MatchingGiftConditionAddForm2AssignValues
        Inherits FormDataAssignValues(Of MatchingGiftConditionAddForm2Data)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MATCHINGGIFTCONDITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MATCHINGFACTOR As InArgument(Of Decimal)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MINMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MAXMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MAXMATCHANNUAL As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MAXMATCHTOTAL As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property NOTES As InArgument(Of String)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MATCHTYPECODE As InArgument(Of MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property REVENUETYPECODE As InArgument(Of MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES)

        ''' <summary>
        ''' Copies only the inputs that have an expression bound in the designer onto fd. An unbound
        ''' input leaves the value fd already holds, so a caller can set a few fields without
        ''' clearing the rest. The AddForm activity below repeats the same nine fields, so add or
        ''' remove a field in both places.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As MatchingGiftConditionAddForm2Data)
            With MATCHINGGIFTCONDITIONTYPECODEID
                ' The guard tests whether an expression is bound, not the value it returns. A
                ' bound expression that yields Nothing clears the code ID instead of keeping the
                ' earlier value.
                If Not .Expression Is Nothing Then fd.MATCHINGGIFTCONDITIONTYPECODEID = .Get(context)
            End With
            With MATCHINGFACTOR
                ' MATCHINGFACTOR is a plain Decimal, so a bound input always writes a number, and
                ' a bound default yields zero. Leaving the input unbound is the only way to keep
                ' the factor already in fd.
                If Not .Expression Is Nothing Then fd.MATCHINGFACTOR = .Get(context)
            End With
            With MINMATCHPERGIFT
                ' The four limit inputs are nullable. A bound expression that yields Nothing
                ' removes that limit from fd rather than leaving the old amount.
                If Not .Expression Is Nothing Then fd.MINMATCHPERGIFT = .Get(context)
            End With
            With MAXMATCHPERGIFT
                If Not .Expression Is Nothing Then fd.MAXMATCHPERGIFT = .Get(context)
            End With
            With MAXMATCHANNUAL
                If Not .Expression Is Nothing Then fd.MAXMATCHANNUAL = .Get(context)
            End With
            With MAXMATCHTOTAL
                If Not .Expression Is Nothing Then fd.MAXMATCHTOTAL = .Get(context)
            End With
            With NOTES
                ' A bound expression that returns Nothing or an empty string replaces any existing
                ' notes.
                If Not .Expression Is Nothing Then fd.NOTES = .Get(context)
            End With
            With MATCHTYPECODE
                If Not .Expression Is Nothing Then fd.MATCHTYPECODE = .Get(context)
            End With
            With REVENUETYPECODE
                If Not .Expression Is Nothing Then fd.REVENUETYPECODE = .Get(context)
            End With

        End Sub
    End Class

        ''' <summary>
        ''' This activity contains the data form functionality to display information to a user
        ''' and save the record. Debug this activity to open the data form in the test area.
        ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionAddForm2")> _
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
    Public NotInheritable Class MatchingGiftConditionAddForm2
        Inherits AddForm(Of MatchingGiftConditionAddForm2Data)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MATCHINGGIFTCONDITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MATCHINGFACTOR As InArgument(Of Decimal)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MINMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MAXMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MAXMATCHANNUAL As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MAXMATCHTOTAL As InArgument(Of System.Nullable(Of Decimal))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property NOTES As InArgument(Of String)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property MATCHTYPECODE As InArgument(Of MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property REVENUETYPECODE As InArgument(Of MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES)

        ''' <summary>
        ''' Applies the same rule as the Assign Values activity above. Only bound inputs overwrite
        ''' fd, and bound nullable inputs that yield Nothing clear their fields.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As MatchingGiftConditionAddForm2Data)
            With MATCHINGGIFTCONDITIONTYPECODEID
                If Not .Expression Is Nothing Then fd.MATCHINGGIFTCONDITIONTYPECODEID = .Get(context)
            End With
            With MATCHINGFACTOR
                If Not .Expression Is Nothing Then fd.MATCHINGFACTOR = .Get(context)
            End With
            With MINMATCHPERGIFT
                If Not .Expression Is Nothing Then fd.MINMATCHPERGIFT = .Get(context)
            End With
            With MAXMATCHPERGIFT
                If Not .Expression Is Nothing Then fd.MAXMATCHPERGIFT = .Get(context)
            End With
            With MAXMATCHANNUAL
                If Not .Expression Is Nothing Then fd.MAXMATCHANNUAL = .Get(context)
            End With
            With MAXMATCHTOTAL
                If Not .Expression Is Nothing Then fd.MAXMATCHTOTAL = .Get(context)
            End With
            With NOTES
                If Not .Expression Is Nothing Then fd.NOTES = .Get(context)
            End With
            With MATCHTYPECODE
                If Not .Expression Is Nothing Then fd.MATCHTYPECODE = .Get(context)
            End With
            With REVENUETYPECODE
                If Not .Expression Is Nothing Then fd.REVENUETYPECODE = .Get(context)
            End With

        End Sub

        ''' <summary>
        ''' Allows the activity to set default values for the new object.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As MatchingGiftConditionAddForm2Data
            ' The name is fully qualified because, inside this class,
            ' MatchingGiftConditionAddForm2 resolves to the activity itself and not to the web API
            ' client class of the same name. contextRecordId is passed on unchanged.
            Dim fd As MatchingGiftConditionAddForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition.MatchingGiftConditionAddForm2.LoadData(provider, contextRecordId)
            Return fd
        End Function

        ''' <summary>
        ''' These four strings describe the form to the catalog and are fixed for every instance of
        ''' the activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Matching Gift Condition Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add matching gift conditions."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Matching Gift Condition"
            End Get
        End Property

        ''' <summary>
        ''' The new condition is added in the context of a Constituent record, not on its own.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property


    End Class

End Namespace
