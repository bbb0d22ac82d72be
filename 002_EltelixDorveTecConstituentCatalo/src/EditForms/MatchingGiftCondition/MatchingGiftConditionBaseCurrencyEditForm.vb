' Exposes the matching gift condition base currency edit form to workflows as save, load,
' assign-values and combined activities. The form data has a single editable field, the base
' currency ID, which is set from a nullable Guid argument. Loading passes the provider and record
' ID to the client's LoadData and returns its result unchanged. The Save activity supplies only
' catalog strings.
Imports System.CodeDom.Compiler
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.WebAPI
Imports System.Data.SqlTypes

Namespace EditForms.MatchingGiftCondition

''' <summary>
''' Save activity that defines only its catalog properties. Everything else it does comes from
''' EditFormSave.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionBaseCurrencyEditForm (Save)")> _
Public NotInheritable Class MatchingGiftConditionBaseCurrencyEditFormSave
    Inherits EditFormSave(Of MatchingGiftConditionBaseCurrencyEditFormData)

    ''' <summary>
    ''' The catalog strings are duplicated in all four classes of this file and must stay identical
    ''' across them.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Matching Gift Condition Base Currency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Changes the base currency on a matching gift condition."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Matching Gift Condition"
        End Get
    End Property

End Class

''' <summary>
''' Load-only activity. It declares no arguments and receives the record ID from its base class.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "MatchingGiftConditionBaseCurrencyEditForm (Load)")> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class MatchingGiftConditionBaseCurrencyEditFormLoad
    Inherits EditFormLoad(Of MatchingGiftConditionBaseCurrencyEditFormData)


    ''' <summary>
    ''' Nothing is checked before the call, so whatever record ID string arrives is passed to
    ''' LoadData as is, and its result or exception goes straight back.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionBaseCurrencyEditFormData

        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionBaseCurrencyEditForm.LoadData(provider, recordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Matching Gift Condition Base Currency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Changes the base currency on a matching gift condition."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Matching Gift Condition"
        End Get
    End Property

End Class

''' <summary>
''' Assign-only activity holding the one argument that maps onto the form data.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "MatchingGiftConditionBaseCurrencyEditForm (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftConditionBaseCurrencyEditFormAssignValues
    Inherits FormDataAssignValues(Of MatchingGiftConditionBaseCurrencyEditFormData)

    ''' <summary>
    ''' Nullable, so a bound expression can set a currency ID or, by yielding Nothing, clear the
    ''' field.
    ''' </summary>
    Public Property BASECURRENCYID() As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Copies the argument only when an expression is bound. With BASECURRENCYID unbound,
    ''' fd.BASECURRENCYID keeps whatever was loaded. When it is bound to a Guid, that Guid replaces
    ''' the loaded value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As MatchingGiftConditionBaseCurrencyEditFormData)
        If BASECURRENCYID.Expression IsNot Nothing Then fd.BASECURRENCYID = BASECURRENCYID.Get(context)
    End Sub

End Class

''' <summary>
''' Combined activity holding both the load override and the assignment override.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionBaseCurrencyEditForm")> _
Public NotInheritable Class MatchingGiftConditionBaseCurrencyEditForm
    Inherits EditForm(Of MatchingGiftConditionBaseCurrencyEditFormData)

    Public Property BASECURRENCYID() As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Must stay identical to the assign-only version above, so both activities treat the argument
    ''' the same way.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As MatchingGiftConditionBaseCurrencyEditFormData)
        If BASECURRENCYID.Expression IsNot Nothing Then fd.BASECURRENCYID = BASECURRENCYID.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionBaseCurrencyEditFormData

        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionBaseCurrencyEditForm.LoadData(provider, recordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Matching Gift Condition Base Currency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Changes the base currency on a matching gift condition."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Matching Gift Condition"
        End Get
    End Property

End Class
End Namespace
