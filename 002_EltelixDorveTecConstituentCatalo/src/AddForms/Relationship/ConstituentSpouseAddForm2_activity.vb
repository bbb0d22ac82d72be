#Region "Namespaces"

Imports System.Diagnostics.CodeAnalysis
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

#End Region

Namespace AddForms.Relationship

    ''' <summary>Assign values to a ConstituentSpouseAddForm2Data form data instance.</summary>
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Matching catalog spec name + '(Assign Values)' for toolbox name.")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSpouseAddForm2 (Assign Values)")>
    Public NotInheritable Class ConstituentSpouseAddForm2AssignValues
        Inherits FormDataAssignValues(Of ConstituentSpouseAddForm2Data)

#Region "Public Arguments"

        ''' <summary>The ID of the constituent of one side of the spouse relationship.</summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)

        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

        ''' <summary>The type of the relationship.</summary>
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Date the relationship started.</summary>
        Public Property STARTDATE As InArgument(Of DateTime?)

        ''' <summary>Flag indicating the a soft credit relationship should be added to the database for the primary constituent.  Default is false.</summary>
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

        ''' <summary>The soft credit percentage that should be used for the primary soft credit relationhip.</summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        ''' <summary>Flag indicating the a soft credit relationship should be added to the database for the reciprocal constituent.  Default is false.</summary>
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

        ''' <summary>The soft credit percentage that should be used for the reciprocal soft credit relationhip.</summary>
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        ''' <summary>Flag designating whether or not to skip adding security groups.</summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)

        ''' <summary>Flag designating whether or not to skip adding sites.</summary>
        Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)

        Public Property UPDATERELATIONSHIPID As InArgument(Of Guid?)

#End Region

#Region "Protected Overrides"

        ''' <summary>Override to assign the values to a ConstituentSpouseAddForm2Data bound to this activity.</summary>
        ''' <param name="context">Current activity context</param>
        ''' <param name="fd">ConstituentSpouseAddForm2Data instance to assign values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentSpouseAddForm2Data)
            ' Any argument whose Expression is Nothing is skipped, so fd keeps the value it
            ' already holds, whether loaded or default. A set expression that evaluates to Nothing
            ' is not skipped. It writes Nothing into fd.
            With RECIPROCALCONSTITUENTID
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALCONSTITUENTID = .Get(context)
                End If
            End With

            With RECIPROCALTYPECODEID
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALTYPECODEID = .Get(context)
                End If
            End With

            With RELATIONSHIPTYPECODEID
                If .Expression IsNot Nothing Then
                    fd.RELATIONSHIPTYPECODEID = .Get(context)
                End If
            End With

            With STARTDATE
                If .Expression IsNot Nothing Then
                    fd.STARTDATE = .Get(context)
                End If
            End With

            ' This is Boolean? rather than Boolean, so a set expression can write Nothing into fd
            ' as well as True or False.
            With PRIMARYSOFTCREDITRELATIONSHIPEXISTS
                If .Expression IsNot Nothing Then
                    fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = .Get(context)
                End If
            End With

            ' This is a plain Decimal, not nullable. Once an expression is set it always writes a
            ' number and can never clear the field to Nothing. With no expression, fd keeps its
            ' current value.
            With PRIMARYSOFTCREDITMATCHFACTOR
                If .Expression IsNot Nothing Then
                    fd.PRIMARYSOFTCREDITMATCHFACTOR = .Get(context)
                End If
            End With

            With RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = .Get(context)
                End If
            End With

            ' As with the primary factor, a set expression writes a Decimal and never Nothing.
            With RECIPROCALSOFTCREDITMATCHFACTOR
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALSOFTCREDITMATCHFACTOR = .Get(context)
                End If
            End With

            ' Both skip flags are Boolean?, so a set expression that yields Nothing passes Nothing
            ' into fd unchanged.
            With SKIP_ADDING_SECURITYGROUPS
                If .Expression IsNot Nothing Then
                    fd.SKIP_ADDING_SECURITYGROUPS = .Get(context)
                End If
            End With

            With SKIP_ADDING_SITES
                If .Expression IsNot Nothing Then
                    fd.SKIP_ADDING_SITES = .Get(context)
                End If
            End With

            With UPDATERELATIONSHIPID
                If .Expression IsNot Nothing Then
                    fd.UPDATERELATIONSHIPID = .Get(context)
                End If
            End With
        End Sub

#End Region

    End Class

    ''' <summary>This form is used to add a spouse relationship record to a given constituent record.</summary>
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Matching catalog spec name for toolbox name.")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentSpouseAddForm2")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class ConstituentSpouseAddForm2
        Inherits AddForm(Of ConstituentSpouseAddForm2Data)

#Region "Public Arguments"

        ''' <summary>The ID of the constituent of one side of the spouse relationship.</summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)

        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

        ''' <summary>The type of the relationship.</summary>
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Date the relationship started.</summary>
        Public Property STARTDATE As InArgument(Of DateTime?)

        ''' <summary>Flag indicating the a soft credit relationship should be added to the database for the primary constituent.  Default is false.</summary>
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

        ''' <summary>The soft credit percentage that should be used for the primary soft credit relationhip.</summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        ''' <summary>Flag indicating the a soft credit relationship should be added to the database for the reciprocal constituent.  Default is false.</summary>
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

        ''' <summary>The soft credit percentage that should be used for the reciprocal soft credit relationhip.</summary>
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        ''' <summary>Flag designating whether or not to skip adding security groups.</summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)

        ''' <summary>Flag designating whether or not to skip adding sites.</summary>
        Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)

        Public Property UPDATERELATIONSHIPID As InArgument(Of Guid?)

#End Region

#Region "Protected Overrides"

        ''' <summary>Override to assign the values to a ConstituentSpouseAddForm2Data bound to this activity.</summary>
        ''' <param name="context">Current activity context</param>
        ''' <param name="fd">ConstituentSpouseAddForm2Data instance to assign values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentSpouseAddForm2Data)
            ' This method repeats ConstituentSpouseAddForm2AssignValues field for field. Each
            ' class copies on its own, so an argument added, renamed or dropped in one must be
            ' changed in the other, or the two activities will fill the form differently.
            With RECIPROCALCONSTITUENTID
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALCONSTITUENTID = .Get(context)
                End If
            End With

            With RECIPROCALTYPECODEID
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALTYPECODEID = .Get(context)
                End If
            End With

            With RELATIONSHIPTYPECODEID
                If .Expression IsNot Nothing Then
                    fd.RELATIONSHIPTYPECODEID = .Get(context)
                End If
            End With

            With STARTDATE
                If .Expression IsNot Nothing Then
                    fd.STARTDATE = .Get(context)
                End If
            End With

            With PRIMARYSOFTCREDITRELATIONSHIPEXISTS
                If .Expression IsNot Nothing Then
                    fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = .Get(context)
                End If
            End With

            ' This is Decimal, not Decimal?, as in the assign-values class, so this path cannot
            ' set the factor to Nothing either.
            With PRIMARYSOFTCREDITMATCHFACTOR
                If .Expression IsNot Nothing Then
                    fd.PRIMARYSOFTCREDITMATCHFACTOR = .Get(context)
                End If
            End With

            With RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = .Get(context)
                End If
            End With

            With RECIPROCALSOFTCREDITMATCHFACTOR
                If .Expression IsNot Nothing Then
                    fd.RECIPROCALSOFTCREDITMATCHFACTOR = .Get(context)
                End If
            End With

            With SKIP_ADDING_SECURITYGROUPS
                If .Expression IsNot Nothing Then
                    fd.SKIP_ADDING_SECURITYGROUPS = .Get(context)
                End If
            End With

            With SKIP_ADDING_SITES
                If .Expression IsNot Nothing Then
                    fd.SKIP_ADDING_SITES = .Get(context)
                End If
            End With

            With UPDATERELATIONSHIPID
                If .Expression IsNot Nothing Then
                    fd.UPDATERELATIONSHIPID = .Get(context)
                End If
            End With
        End Sub

        ''' <summary>Override to fetch values from the database for this ConstituentSpouseAddForm2Data.</summary>
        ''' <param name="context">Current activity context</param>
        ''' <param name="provider">Provider to use to access Eltelix services.</param>
        ''' <param name="contextRecordId">ID of context record to pass to the LoadData method.</param>
        ''' <returns>Newly filled ConstituentSpouseAddForm2Data.</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSpouseAddForm2Data
            ' The name is fully qualified because this activity class is also called
            ' ConstituentSpouseAddForm2. Inside the class, an unqualified name would resolve to
            ' the activity itself, not to the web API client class that owns LoadData.
            ' contextRecordId is passed on as the string it came in as.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.ConstituentSpouseAddForm2.LoadData(provider, contextRecordId)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' These are literal strings, and nothing derives them from the class name. The class is
        ''' ConstituentSpouseAddForm2 while the spec is "Constituent Spouse Add Form 2", so renaming
        ''' the spec means editing this text by hand.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                Return "Constituent Spouse Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                Return "This form is used to add a spouse relationship record to a given constituent record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' The context record is a constituent, so the contextRecordId handed to
        ''' ExecuteDataFormLoad identifies a constituent, while the record the form adds is a
        ''' Relationship.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

End Namespace
