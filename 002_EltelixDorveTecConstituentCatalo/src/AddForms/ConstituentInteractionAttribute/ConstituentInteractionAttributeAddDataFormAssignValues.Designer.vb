Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute

Namespace AddForms.ConstituentInteractionAttribute
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionAttributeAddDataForm (Assign Values)")> _
Public NotInheritable Class ConstituentInteractionAttributeAddDataFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentInteractionAttributeAddDataFormData)

    '''<summary>
    '''The ID of the attribute category to which the constituent interaction attribute type belongs.
    '''</summary>
    Public Property [ATTRIBUTECATEGORYID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    '''<summary>
    '''Expands the string value to allow for more characters.
    '''</summary>
    Public Property [STRINGVALUE] As InArgument(Of String)

    '''<summary>
    '''Numeric value.
    '''</summary>
    Public Property [NUMBERVALUE] As InArgument(Of Global.System.Nullable(Of Integer))

    '''<summary>
    '''Expands the money value to allow for larger numbers.
    '''</summary>
    Public Property [MONEYVALUE] As InArgument(Of Global.System.Nullable(Of Decimal))

    '''<summary>
    '''Date value.
    '''</summary>
    Public Property [DATEVALUE] As InArgument(Of Global.System.Nullable(Of Date))

    '''<summary>
    '''Boolean value.
    '''</summary>
    Public Property [BOOLEANVALUE] As InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES)

    '''<summary>
    '''The ID of the code table value.
    '''</summary>
    Public Property [CODETABLEVALUE] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    '''<summary>
    '''The ID of the fuzzy date value.
    '''</summary>
    Public Property [FUZZYDATEVALUE] As InArgument(Of FuzzyDate)

    '''<summary>
    '''The ID of the constituent value.
    '''</summary>
    Public Property [CONSTITUENTIDVALUE] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    '''<summary>
    '''The ID of the hour and minute value.
    '''</summary>
    Public Property [HOURMINUTEVALUE] As InArgument(Of HourMinute)

    '''<summary>
    '''Memo value.
    '''</summary>
    Public Property [MEMOVALUE] As InArgument(Of String)

    '''<summary>
    '''Unstructured attribute values that provide additional information or detail.
    '''</summary>
    Public Property [COMMENT] As InArgument(Of String)

    '''<summary>
    '''The date and time the constituent interaction attribute begins.
    '''</summary>
    Public Property [STARTDATE] As InArgument(Of Global.System.Nullable(Of Date))

    '''<summary>
    '''The date and time the constituent interaction attribute ends.
    '''</summary>
    Public Property [ENDDATE] As InArgument(Of Global.System.Nullable(Of Date))

    '''<summary>
    '''The constituent interaction attribute currency.
    '''</summary>
    Public Property [CURRENCYID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInteractionAttributeAddDataFormData)

        If Not Me.ATTRIBUTECATEGORYID.Expression Is Nothing Then
            fd.ATTRIBUTECATEGORYID = Me.ATTRIBUTECATEGORYID.Get(context)
        End If

        If Not Me.STRINGVALUE.Expression Is Nothing Then
            fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
        End If

        If Not Me.NUMBERVALUE.Expression Is Nothing Then
            fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
        End If

        If Not Me.MONEYVALUE.Expression Is Nothing Then
            fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
        End If

        If Not Me.DATEVALUE.Expression Is Nothing Then
            fd.DATEVALUE = Me.DATEVALUE.Get(context)
        End If

        If Not Me.BOOLEANVALUE.Expression Is Nothing Then
            fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
        End If

        If Not Me.CODETABLEVALUE.Expression Is Nothing Then
            fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
        End If

        If Not Me.FUZZYDATEVALUE.Expression Is Nothing Then
            fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
        End If

        If Not Me.CONSTITUENTIDVALUE.Expression Is Nothing Then
            fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
        End If

        If Not Me.HOURMINUTEVALUE.Expression Is Nothing Then
            fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
        End If

        If Not Me.MEMOVALUE.Expression Is Nothing Then
            fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
        End If

        If Not Me.COMMENT.Expression Is Nothing Then
            fd.COMMENT = Me.COMMENT.Get(context)
        End If

        If Not Me.STARTDATE.Expression Is Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If

        If Not Me.ENDDATE.Expression Is Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If

        If Not Me.CURRENCYID.Expression Is Nothing Then
            fd.CURRENCYID = Me.CURRENCYID.Get(context)
        End If

    End Sub

End Class
End Namespace
