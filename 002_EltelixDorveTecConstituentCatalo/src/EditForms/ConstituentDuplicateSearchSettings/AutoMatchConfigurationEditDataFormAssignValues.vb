' Workflow activity that writes caller-supplied values into an
' AutoMatchConfigurationEditDataFormData instance. Each public property is an input argument that
' a workflow designer can bind to an expression. AssignValuesToFormData runs when the activity
' executes. For each argument that has an expression, it evaluates the argument in the current
' activity context and stores the result in the matching field of the form data. Fields whose
' argument was left unbound are not touched, so the form data keeps whatever values it already
' held for them.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings

Namespace EditForms.ConstituentDuplicateSearchSettings
    ''' <summary>
    ''' The toolbox attribute sets the icon resource and display caption the workflow designer shows
    ''' for this activity; the base class supplies the form data instance that is passed to
    ''' AssignValuesToFormData.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0")>  _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","AutoMatchConfigurationEditDataForm (Assign Values)")>  _
    Public NotInheritable Class AutoMatchConfigurationEditDataFormAssignValues
    Inherits FormDataAssignValues(Of AutoMatchConfigurationEditDataFormData)
    
        ''' <summary>
        ''' The transaction type is the only text argument; every other match-field argument is a
        ''' nullable Boolean or one of the form data's nested value enums.
        ''' </summary>
        Public Property TRANSACTIONTYPE() As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' These flags are nullable, so a bound expression that evaluates to Nothing clears the
        ''' field, while leaving the argument unbound keeps the field's existing value.
        ''' </summary>
        Public Property EMAIL() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property LASTNAMEORORG() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property FIRSTNAME() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property MAIDENNAME() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property MIDDLENAME() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [ADDRESS]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [CITY]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [COUNTRY]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [COUNTY]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [STATE]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [ZIP]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property ANYPHONE() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property BIRTHDATE() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property GENDER() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property [LOOKUP_ID]() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property INACTIVE() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property DECEASED() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        ''' <summary>
        ''' The argument type is an enum nested in the form data class, so a bound expression must
        ''' produce one of its members rather than a raw number.
        ''' </summary>
        Public Property LEFTPOSTCODECOUNT() As System.Activities.InArgument(Of AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES)
        
        Public Property OVERALLMATCHTHRESHOLD() As System.Activities.InArgument(Of AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES)
        
        Public Property TITLE() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property INCLUDENICKNAME() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        Public Property INCLUDEALIAS() As System.Activities.InArgument(Of Nullable(Of Boolean))
        
        ''' <summary>
        ''' Each block follows the same pattern: check whether the argument has an expression, then
        ''' read it with Get(context). Every block writes a different field, so their order does not
        ''' change the result.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AutoMatchConfigurationEditDataFormData)
        
            ' Expression is Nothing when the designer left the argument unbound; skipping the Get
            ' call in that case keeps an unbound argument from overwriting the field with its
            ' default value.
            If (Not (Me.TRANSACTIONTYPE.Expression) Is Nothing) Then
                ' Get(context) evaluates the bound expression against this execution's context, so
                ' it is only valid while the activity is running.
                fd.TRANSACTIONTYPE = Me.TRANSACTIONTYPE.Get(context)
            End If
            If (Not (Me.EMAIL.Expression) Is Nothing) Then
                fd.EMAIL = Me.EMAIL.Get(context)
            End If
            If (Not (Me.LASTNAMEORORG.Expression) Is Nothing) Then
                fd.LASTNAMEORORG = Me.LASTNAMEORORG.Get(context)
            End If
            If (Not (Me.FIRSTNAME.Expression) Is Nothing) Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If (Not (Me.MAIDENNAME.Expression) Is Nothing) Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            If (Not (Me.MIDDLENAME.Expression) Is Nothing) Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            ' Visual Basic identifiers are case-insensitive, so Me.Address here is the bracketed
            ' [ADDRESS] property declared above; the same holds for City, Country, County, State
            ' and Zip.
            If (Not (Me.Address.Expression) Is Nothing) Then
                fd.Address = Me.Address.Get(context)
            End If
            If (Not (Me.City.Expression) Is Nothing) Then
                fd.City = Me.City.Get(context)
            End If
            If (Not (Me.Country.Expression) Is Nothing) Then
                fd.Country = Me.Country.Get(context)
            End If
            If (Not (Me.County.Expression) Is Nothing) Then
                fd.County = Me.County.Get(context)
            End If
            If (Not (Me.State.Expression) Is Nothing) Then
                fd.State = Me.State.Get(context)
            End If
            If (Not (Me.Zip.Expression) Is Nothing) Then
                fd.Zip = Me.Zip.Get(context)
            End If
            If (Not (Me.ANYPHONE.Expression) Is Nothing) Then
                fd.ANYPHONE = Me.ANYPHONE.Get(context)
            End If
            If (Not (Me.BIRTHDATE.Expression) Is Nothing) Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            If (Not (Me.GENDER.Expression) Is Nothing) Then
                fd.GENDER = Me.GENDER.Get(context)
            End If
            If (Not (Me.LOOKUP_ID.Expression) Is Nothing) Then
                fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
            End If
            If (Not (Me.INACTIVE.Expression) Is Nothing) Then
                fd.INACTIVE = Me.INACTIVE.Get(context)
            End If
            If (Not (Me.DECEASED.Expression) Is Nothing) Then
                fd.DECEASED = Me.DECEASED.Get(context)
            End If
            ' The value is copied as the enum member produced by the bound expression, with no
            ' range check applied.
            If (Not (Me.LEFTPOSTCODECOUNT.Expression) Is Nothing) Then
                fd.LEFTPOSTCODECOUNT = Me.LEFTPOSTCODECOUNT.Get(context)
            End If
            If (Not (Me.OVERALLMATCHTHRESHOLD.Expression) Is Nothing) Then
                fd.OVERALLMATCHTHRESHOLD = Me.OVERALLMATCHTHRESHOLD.Get(context)
            End If
            If (Not (Me.TITLE.Expression) Is Nothing) Then
                fd.TITLE = Me.TITLE.Get(context)
            End If
            If (Not (Me.INCLUDENICKNAME.Expression) Is Nothing) Then
                fd.INCLUDENICKNAME = Me.INCLUDENICKNAME.Get(context)
            End If
            ' The last argument is handled the same way as the rest; a new argument needs both a
            ' property and a block like this one, or its value is never copied.
            If (Not (Me.INCLUDEALIAS.Expression) Is Nothing) Then
                fd.INCLUDEALIAS = Me.INCLUDEALIAS.Get(context)
            End If
        End Sub
    End Class
End Namespace
