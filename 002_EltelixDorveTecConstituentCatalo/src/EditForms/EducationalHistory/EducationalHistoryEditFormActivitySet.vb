' Defines two workflow activities for educational history edit form data, and each exposes the
' same twelve input arguments that map one to one onto fields of the form data class. The edit
' form activity adds a load step that fetches the form data for a record ID through the web API
' client's LoadData, plus three fixed strings that describe the catalog form. The assign activity
' only copies argument values onto the form data passed to it. Both follow one rule: a field is
' overwritten only when its argument is bound to an expression, so an unbound argument leaves that
' field as it was.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.Types
Namespace EditForms.EducationalHistory


'Begin Auto-generated Code

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryEditForm"), _
Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
Public NotInheritable Class EducationalHistoryEditForm
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditFormData)


    ''' <summary>
    ''' Each argument may be left unbound in the workflow designer, and AssignValuesToFormData skips
    ''' unbound ones. DebuggerNonUserCode makes the debugger step over these auto-property
    ''' accessors.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALINSTITUTIONID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Nullable, so a bound expression that yields Nothing clears the field rather than being
    ''' skipped. The skip test looks at whether an expression is bound, not at the value it
    ''' produces.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [ISPRIMARYRECORD] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [KNOWNNAME] As Global.System.Activities.InArgument(Of String)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALHISTORYTYPECODEID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALHISTORYSTATUSCODEID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Typed with the enum nested in the form data class, so the value is assigned to the matching
    ''' field with no conversion.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [CONSTITUENCYSTATUSCODE] As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALDEGREECODEID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [STARTDATE] As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [ENDDATE] As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

    ''' <summary>
    ''' A plain Decimal, unlike the nullable ID and CLASSOF arguments. A bound GPA always writes a
    ''' number, and an expression yielding Nothing arrives as 0 under Visual Basic's conversion of
    ''' Nothing to a value type.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [GPA] As Global.System.Activities.InArgument(Of Global.System.Decimal)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [CLASSOF] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Int32))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [FRATERNITY] As Global.System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Overlays workflow values onto fd one field at a time. For example, if only GPA and CLASSOF
    ''' are bound, say to 3.5 and 2012, just those two fields change and the other ten keep what fd
    ''' already held. Field order has no effect because each step writes a different member.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationalHistoryEditFormData)
        ' Expression is Nothing when the argument was never bound, and Get is called only when it
        ' was. A field with no binding is not overwritten with a default.
        If Not Me.EDUCATIONALINSTITUTIONID.Expression Is Nothing Then
            fd.EDUCATIONALINSTITUTIONID = EDUCATIONALINSTITUTIONID.Get(context)
        End If

        If Not Me.ISPRIMARYRECORD.Expression Is Nothing Then
            fd.ISPRIMARYRECORD = ISPRIMARYRECORD.Get(context)
        End If

        ' A KNOWNNAME bound to an expression producing Nothing or an empty string still overwrites
        ' the field, because only the presence of a binding is checked.
        If Not Me.KNOWNNAME.Expression Is Nothing Then
            fd.KNOWNNAME = KNOWNNAME.Get(context)
        End If

        If Not Me.EDUCATIONALHISTORYTYPECODEID.Expression Is Nothing Then
            fd.EDUCATIONALHISTORYTYPECODEID = EDUCATIONALHISTORYTYPECODEID.Get(context)
        End If

        If Not Me.EDUCATIONALHISTORYSTATUSCODEID.Expression Is Nothing Then
            fd.EDUCATIONALHISTORYSTATUSCODEID = EDUCATIONALHISTORYSTATUSCODEID.Get(context)
        End If

        If Not Me.CONSTITUENCYSTATUSCODE.Expression Is Nothing Then
            fd.CONSTITUENCYSTATUSCODE = CONSTITUENCYSTATUSCODE.Get(context)
        End If

        If Not Me.EDUCATIONALDEGREECODEID.Expression Is Nothing Then
            fd.EDUCATIONALDEGREECODEID = EDUCATIONALDEGREECODEID.Get(context)
        End If

        If Not Me.STARTDATE.Expression Is Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If

        If Not Me.ENDDATE.Expression Is Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If

        ' A bound GPA replaces the field even when it evaluates to 0. There is no way to bind GPA
        ' and still keep the loaded value.
        If Not Me.GPA.Expression Is Nothing Then
            fd.GPA = GPA.Get(context)
        End If

        If Not Me.CLASSOF.Expression Is Nothing Then
            fd.CLASSOF = CLASSOF.Get(context)
        End If

        If Not Me.FRATERNITY.Expression Is Nothing Then
            fd.FRATERNITY = FRATERNITY.Get(context)
        End If


    End Sub

    ''' <summary>
    ''' Passes the provider and record ID straight to the client's LoadData and returns its result
    ''' unchanged. The workflow context is not used here, and whatever LoadData does on a bad or
    ''' empty ID passes through as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As EducationalHistoryEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Fixed descriptive text for the catalog form. The same three strings are returned on every
    ''' call, whatever the record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing educational history."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History"
        End Get
    End Property


End Class

''' <summary>
''' Carries the same twelve arguments and copy rule as EducationalHistoryEditForm but inherits
''' FormDataAssignValues, so it has no load step or catalog strings. It only changes form data that
''' some other step provides.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationalHistoryEditForm (Assign Values)")> _
Public NotInheritable Class EducationalHistoryEditFormAssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditFormData)


    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALINSTITUTIONID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [ISPRIMARYRECORD] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [KNOWNNAME] As Global.System.Activities.InArgument(Of String)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALHISTORYTYPECODEID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALHISTORYSTATUSCODEID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [CONSTITUENCYSTATUSCODE] As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [EDUCATIONALDEGREECODEID] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [STARTDATE] As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [ENDDATE] As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [GPA] As Global.System.Activities.InArgument(Of Global.System.Decimal)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [CLASSOF] As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Int32))

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property [FRATERNITY] As Global.System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Same field-by-field overlay as EducationalHistoryEditForm.AssignValuesToFormData. When a
    ''' field is added or renamed, both methods and both argument lists need the same change, or the
    ''' two activities will copy different fields.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationalHistoryEditFormData)
        ' Skips unbound arguments, so fields with no binding keep the values already in fd.
        If Not Me.EDUCATIONALINSTITUTIONID.Expression Is Nothing Then
            fd.EDUCATIONALINSTITUTIONID = EDUCATIONALINSTITUTIONID.Get(context)
        End If

        If Not Me.ISPRIMARYRECORD.Expression Is Nothing Then
            fd.ISPRIMARYRECORD = ISPRIMARYRECORD.Get(context)
        End If

        If Not Me.KNOWNNAME.Expression Is Nothing Then
            fd.KNOWNNAME = KNOWNNAME.Get(context)
        End If

        If Not Me.EDUCATIONALHISTORYTYPECODEID.Expression Is Nothing Then
            fd.EDUCATIONALHISTORYTYPECODEID = EDUCATIONALHISTORYTYPECODEID.Get(context)
        End If

        If Not Me.EDUCATIONALHISTORYSTATUSCODEID.Expression Is Nothing Then
            fd.EDUCATIONALHISTORYSTATUSCODEID = EDUCATIONALHISTORYSTATUSCODEID.Get(context)
        End If

        If Not Me.CONSTITUENCYSTATUSCODE.Expression Is Nothing Then
            fd.CONSTITUENCYSTATUSCODE = CONSTITUENCYSTATUSCODE.Get(context)
        End If

        If Not Me.EDUCATIONALDEGREECODEID.Expression Is Nothing Then
            fd.EDUCATIONALDEGREECODEID = EDUCATIONALDEGREECODEID.Get(context)
        End If

        If Not Me.STARTDATE.Expression Is Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If

        If Not Me.ENDDATE.Expression Is Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If

        ' As in the other class, a bound GPA always writes a Decimal, and an expression yielding
        ' Nothing writes 0.
        If Not Me.GPA.Expression Is Nothing Then
            fd.GPA = GPA.Get(context)
        End If

        If Not Me.CLASSOF.Expression Is Nothing Then
            fd.CLASSOF = CLASSOF.Get(context)
        End If

        If Not Me.FRATERNITY.Expression Is Nothing Then
            fd.FRATERNITY = FRATERNITY.Get(context)
        End If


    End Sub

End Class


'End Auto-generated Code

End Namespace
