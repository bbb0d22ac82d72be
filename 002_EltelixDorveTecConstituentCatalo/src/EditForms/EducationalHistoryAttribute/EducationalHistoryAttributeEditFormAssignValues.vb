' Lets a workflow overwrite selected fields of the first edit form's data object; it has no load
' override of its own. Each InArgument corresponds to one form data field, and the override copies
' a value only when that argument is bound to an expression. The field list and types are the same
' as in the edit form activity, so any field added to the form data needs an argument and an
' assignment line in both classes to be settable from either one.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.EducationalHistoryAttribute
    ''' <summary>
    ''' Assigns values to the Educational History Attribute Edit Form data.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
         "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
        "EducationalHistoryAttributeEditForm (Assign Values)"), _
     System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
     Public NotInheritable Class EducationalHistoryAttributeEditFormAssignValues
        Inherits FormDataAssignValues(Of EducationalHistoryAttributeEditFormData)

        ''' <summary>
        ''' Leaving an argument unbound keeps the existing field value; binding it to an expression
        ''' that evaluates to Nothing sets the field to Nothing.
        ''' </summary>
        Public Property STRINGVALUE As InArgument(Of String)
        Public Property NUMBERVALUE As InArgument(Of Int32?)
        Public Property MONEYVALUE As InArgument(Of Decimal?)
        Public Property DATEVALUE As InArgument(Of Date?)
        Public Property BOOLEANVALUE As InArgument(Of EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES)
        Public Property CODETABLEVALUE As InArgument(Of Guid?)
        Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
        Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)
        Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
        Public Property MEMOVALUE As InArgument(Of String)
        Public Property COMMENT As InArgument(Of String)

        ''' <summary>
        ''' Checks Expression rather than the evaluated value, so an unbound argument and a bound
        ''' one returning Nothing are handled differently. With DATEVALUE bound and MEMOVALUE
        ''' unbound, only fd.DATEVALUE changes.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
            fd As EducationalHistoryAttributeEditFormData)
            ' Set values for each specified input. 
            If STRINGVALUE.Expression IsNot Nothing Then fd.STRINGVALUE = STRINGVALUE.Get(context)

            If NUMBERVALUE.Expression IsNot Nothing Then fd.NUMBERVALUE = NUMBERVALUE.Get(context)

            If MONEYVALUE.Expression IsNot Nothing Then fd.MONEYVALUE = MONEYVALUE.Get(context)

            If DATEVALUE.Expression IsNot Nothing Then fd.DATEVALUE = DATEVALUE.Get(context)

            If BOOLEANVALUE.Expression IsNot Nothing Then fd.BOOLEANVALUE = BOOLEANVALUE.Get(context)

            If CODETABLEVALUE.Expression IsNot Nothing Then fd.CODETABLEVALUE = CODETABLEVALUE.Get(context)

            If FUZZYDATEVALUE.Expression IsNot Nothing Then fd.FUZZYDATEVALUE = FUZZYDATEVALUE.Get(context)

            If CONSTITUENTIDVALUE.Expression IsNot Nothing Then fd.CONSTITUENTIDVALUE = CONSTITUENTIDVALUE.Get(context)

            If HOURMINUTEVALUE.Expression IsNot Nothing Then fd.HOURMINUTEVALUE = HOURMINUTEVALUE.Get(context)

            If MEMOVALUE.Expression IsNot Nothing Then fd.MEMOVALUE = MEMOVALUE.Get(context)

            If COMMENT.Expression IsNot Nothing Then fd.COMMENT = COMMENT.Get(context)

        End Sub
    End Class
End Namespace
