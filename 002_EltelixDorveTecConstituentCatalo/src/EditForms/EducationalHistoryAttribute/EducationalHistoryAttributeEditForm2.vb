' Two workflow activities that move educational history attribute values into an
' EducationalHistoryAttributeEditForm2Data instance. The edit form activity loads the record's
' data through the web API client's LoadData, using the provider and record id. It also copies
' bound input arguments onto form data. The assign activity only does the copying, onto a form
' data variable it is given. Both copy an argument only when it has an expression, so unbound
' arguments leave the existing field value as it was. Both classes declare the same fourteen
' arguments with identical copy logic, so a field added to the data type has to be added to both.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute

Namespace EditForms.EducationalHistoryAttribute
''' <summary>
''' Data form for editing an educational history attributes.
''' For internal use only.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAttributeEditForm2")> _
Public NotInheritable Class EducationalHistoryAttributeEditForm2
    Inherits EditForm(Of EducationalHistoryAttributeEditForm2Data)

    ''' <summary>
    ''' Each optional argument maps to the form data field of the same name. The nullable types let
    ''' a bound expression set a field to Nothing, which is different from leaving the argument
    ''' unbound.
    ''' </summary>
    Public Property STRINGVALUE As InArgument(Of String)

    Public Property NUMBERVALUE As InArgument(Of Integer?)

    Public Property MONEYVALUE As InArgument(Of Decimal?)

    Public Property DATEVALUE As InArgument(Of Date?)

    ''' <summary>
    ''' Typed as the data class's nested BOOLEANVALUEVALUES enumeration rather than Boolean?, so a
    ''' bound expression must produce a member of that enumeration.
    ''' </summary>
    Public Property BOOLEANVALUE As InArgument(Of EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES)

    Public Property CODETABLEVALUE As InArgument(Of Guid?)

    Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)

    Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)

    Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)

    Public Property MEMOVALUE As InArgument(Of String)

    Public Property COMMENT As InArgument(Of String)

    Public Property STARTDATE As InArgument(Of Date?)

    Public Property ENDDATE As InArgument(Of Date?)

    ''' <summary>
    ''' Copied independently of MONEYVALUE; nothing in this activity checks that a currency
    ''' accompanies a money value.
    ''' </summary>
    Public Property CURRENCYID As InArgument(Of Guid?)

    ''' <summary>
    ''' Sets values from the designer-based activity on the passed in FormData.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As EducationalHistoryAttributeEditForm2Data)
        ' An argument with no expression was never bound in the designer, and skipping it
        ' preserves what fd already holds. For example, if only COMMENT and ENDDATE are bound,
        ' just those two fields change and the other twelve keep their values.
        If Me.STRINGVALUE.Expression IsNot Nothing Then
            ' Get evaluates the bound expression against the current activity context each time
            ' the activity executes.
            fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
        End If
        If Me.NUMBERVALUE.Expression IsNot Nothing Then
            fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
        End If
        If Me.MONEYVALUE.Expression IsNot Nothing Then
            fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
        End If
        If Me.DATEVALUE.Expression IsNot Nothing Then
            fd.DATEVALUE = Me.DATEVALUE.Get(context)
        End If
        If Me.BOOLEANVALUE.Expression IsNot Nothing Then
            fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
        End If
        If Me.CODETABLEVALUE.Expression IsNot Nothing Then
            fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
        End If
        If Me.FUZZYDATEVALUE.Expression IsNot Nothing Then
            fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
        End If
        If Me.CONSTITUENTIDVALUE.Expression IsNot Nothing Then
            fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
        End If
        If Me.HOURMINUTEVALUE.Expression IsNot Nothing Then
            fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
        End If
        If Me.MEMOVALUE.Expression IsNot Nothing Then
            fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
        End If
        If Me.COMMENT.Expression IsNot Nothing Then
            fd.COMMENT = Me.COMMENT.Get(context)
        End If
        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If
        If Me.ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If
        If Me.CURRENCYID.Expression IsNot Nothing Then
            fd.CURRENCYID = Me.CURRENCYID.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Called when the data form is loaded in the CreateExecuteActivity() process.
    ''' Designers can over-ride this to allow for the returned form data to be altered
    ''' based on other input values (in other words, this gives the ability to "pre-
    ''' populate" the form with some values).
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalHistoryAttributeEditForm2Data
        ' Delegates entirely to the client's LoadData with the provider and record id. The context
        ' parameter is not used, so no input argument affects what is loaded in this method.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute.EducationalHistoryAttributeEditForm2.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Fixed catalog metadata describing the spec this activity wraps. The three strings match
    ''' those the form's description gives, not anything computed at run time.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' Returned unchanged on every call, so renaming the spec means editing this literal.
            Return "Educational History Attribute Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for editing an educational history attributes."
        End Get
    End Property

    ''' <summary>
    ''' Names the kind of record the recordId passed to ExecuteDataFormLoad refers to.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History Attribute"
        End Get
    End Property
End Class

''' <summary>
''' Sets the values of an EducationalHistoryAttributeEditForm2Data variable based on a set of input values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationalHistoryAttributeEditForm2 (Assign Values)")> _
Public NotInheritable Class EducationalHistoryAttributeEditForm2AssignValues
    Inherits FormDataAssignValues(Of EducationalHistoryAttributeEditForm2Data)

    ''' <summary>
    ''' Same fourteen arguments, in the same order and of the same types, as the edit form activity.
    ''' Keeping the two lists in step lets a workflow move between the activities without losing
    ''' fields.
    ''' </summary>
    Public Property STRINGVALUE As InArgument(Of String)

    Public Property NUMBERVALUE As InArgument(Of Integer?)

    Public Property MONEYVALUE As InArgument(Of Decimal?)

    Public Property DATEVALUE As InArgument(Of Date?)

    ''' <summary>
    ''' Uses the same nested enumeration as the edit form, so values from one activity can be
    ''' assigned to the other directly.
    ''' </summary>
    Public Property BOOLEANVALUE As InArgument(Of EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES)

    Public Property CODETABLEVALUE As InArgument(Of Guid?)

    Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)

    Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)

    Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)

    Public Property MEMOVALUE As InArgument(Of String)

    Public Property COMMENT As InArgument(Of String)

    Public Property STARTDATE As InArgument(Of Date?)

    Public Property ENDDATE As InArgument(Of Date?)

    Public Property CURRENCYID As InArgument(Of Guid?)

    ''' <summary>
    ''' Sets values from the designer-based activity on the passed in FormData.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As EducationalHistoryAttributeEditForm2Data)
        ' Applies the same bound-only rule as the edit form, so this activity can update part of
        ' an existing form data variable. Any field whose argument is left empty keeps its earlier
        ' value.
        If Me.STRINGVALUE.Expression IsNot Nothing Then
            fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
        End If
        If Me.NUMBERVALUE.Expression IsNot Nothing Then
            fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
        End If
        If Me.MONEYVALUE.Expression IsNot Nothing Then
            fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
        End If
        If Me.DATEVALUE.Expression IsNot Nothing Then
            fd.DATEVALUE = Me.DATEVALUE.Get(context)
        End If
        If Me.BOOLEANVALUE.Expression IsNot Nothing Then
            ' An enumeration value is never Nothing, so once bound, this argument always
            ' overwrites fd.BOOLEANVALUE with some member.
            fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
        End If
        If Me.CODETABLEVALUE.Expression IsNot Nothing Then
            fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
        End If
        If Me.FUZZYDATEVALUE.Expression IsNot Nothing Then
            ' FuzzyDate and HourMinute arguments are copied as returned by Get, with no conversion
            ' or validation here.
            fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
        End If
        If Me.CONSTITUENTIDVALUE.Expression IsNot Nothing Then
            fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
        End If
        If Me.HOURMINUTEVALUE.Expression IsNot Nothing Then
            fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
        End If
        If Me.MEMOVALUE.Expression IsNot Nothing Then
            fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
        End If
        If Me.COMMENT.Expression IsNot Nothing Then
            fd.COMMENT = Me.COMMENT.Get(context)
        End If
        ' STARTDATE and ENDDATE are assigned separately, and their relative order is not checked
        ' by this activity.
        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If
        If Me.ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If
        If Me.CURRENCYID.Expression IsNot Nothing Then
            ' The last copy; nothing follows it, and no further processing of fd happens within
            ' this method.
            fd.CURRENCYID = Me.CURRENCYID.Get(context)
        End If
    End Sub

End Class

End Namespace
