' Workflow activity that edits a matching gift condition. ExecuteDataFormLoad fetches the record's
' current form data by record ID through the web API client. AssignValuesToFormData then
' overwrites only the fields whose workflow arguments have bound expressions. Arguments left
' unbound keep the loaded value, so a workflow can change one field without restating the others.
' The three CatalogSpec properties return fixed text that names the form, describes it and gives
' its record type.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition

Namespace EditForms.MatchingGiftCondition
'''<summary>
'''This dataform template is used to edit matching gift conditions.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute (GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionEditForm2")>  _
<Global.System.ComponentModel.Designer(GetType(EditFormDesigner))>  _
Public NotInheritable Class MatchingGiftConditionEditForm2 
    Inherits EditForm(Of MatchingGiftConditionEditForm2Data)

    ''' <summary>
    ''' Nullable arguments give a bound expression that evaluates to Nothing a way to clear the
    ''' stored value. That is not the same as leaving the argument unbound, which keeps the loaded
    ''' value.
    ''' </summary>
    Public Property MATCHINGGIFTCONDITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' Unlike the amount limits below, the factor is a plain Decimal. Once bound, it always writes
    ''' a number and cannot blank the field.
    ''' </summary>
    Public Property MATCHINGFACTOR As InArgument(Of Decimal)

    Public Property MINMATCHPERGIFT As InArgument(Of Global.System.Nullable(Of Decimal))

    Public Property MAXMATCHPERGIFT As InArgument(Of Global.System.Nullable(Of Decimal))

    Public Property MAXMATCHANNUAL As InArgument(Of Global.System.Nullable(Of Decimal))

    Public Property MAXMATCHTOTAL As InArgument(Of Global.System.Nullable(Of Decimal))

    Public Property NOTES As InArgument(Of String)

    ''' <summary>
    ''' The type is the enumeration nested in MatchingGiftConditionEditForm2Data, so the argument
    ''' and the form field share one type.
    ''' </summary>
    Public Property MATCHTYPECODE As InArgument(Of MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES)

    Public Property REVENUETYPECODE As InArgument(Of MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As MatchingGiftConditionEditForm2Data)
        ' Expression is Nothing when no expression is bound to the argument, and then fd keeps the
        ' value it already held. Each block below follows the same rule and touches only its own
        ' field, so their order does not change the result.
        If (Not (Me.MATCHINGGIFTCONDITIONTYPECODEID.Expression) is Nothing) 
            fd.MATCHINGGIFTCONDITIONTYPECODEID = Me.MATCHINGGIFTCONDITIONTYPECODEID.Get(context)

        End If

        If (Not (Me.MATCHINGFACTOR.Expression) is Nothing) 
            fd.MATCHINGFACTOR = Me.MATCHINGFACTOR.Get(context)

        End If

        If (Not (Me.MINMATCHPERGIFT.Expression) is Nothing) 
            fd.MINMATCHPERGIFT = Me.MINMATCHPERGIFT.Get(context)

        End If

        If (Not (Me.MAXMATCHPERGIFT.Expression) is Nothing) 
            fd.MAXMATCHPERGIFT = Me.MAXMATCHPERGIFT.Get(context)

        End If

        If (Not (Me.MAXMATCHANNUAL.Expression) is Nothing) 
            fd.MAXMATCHANNUAL = Me.MAXMATCHANNUAL.Get(context)

        End If

        If (Not (Me.MAXMATCHTOTAL.Expression) is Nothing) 
            fd.MAXMATCHTOTAL = Me.MAXMATCHTOTAL.Get(context)

        End If

        If (Not (Me.NOTES.Expression) is Nothing) 
            fd.NOTES = Me.NOTES.Get(context)

        End If

        If (Not (Me.MATCHTYPECODE.Expression) is Nothing) 
            fd.MATCHTYPECODE = Me.MATCHTYPECODE.Get(context)

        End If

        If (Not (Me.REVENUETYPECODE.Expression) is Nothing) 
            fd.REVENUETYPECODE = Me.REVENUETYPECODE.Get(context)

        End If

    End Sub

    ''' <summary>
    ''' Passes provider and recordId straight to the client's LoadData and returns its result
    ''' unchanged; context is not read here. Nothing catches exceptions, so a failure in LoadData
    ''' propagates to the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As MatchingGiftConditionEditForm2Data
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionEditForm2.LoadData(provider, recordId)
    End Function


#Region "Code Snippet copied from template"

    ''' <summary>
    ''' These three properties return fixed text. CatalogSpecDescription repeats the class summary
    ''' word for word, so change both together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Matching Gift Condition Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit matching gift conditions."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Matching Gift Condition"
        End Get
    End Property

#End Region


End Class
End Namespace
