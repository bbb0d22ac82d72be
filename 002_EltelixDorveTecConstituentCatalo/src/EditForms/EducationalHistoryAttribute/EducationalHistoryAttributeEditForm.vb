' Exposes the educational history attribute edit form as a workflow activity. Each editable field
' has one InArgument. The load override fetches an existing record through the web API client, and
' the assignment override copies bound arguments onto that form data object. Both methods are
' overrides of the EditForm base class, which decides when they run. The catalog properties return
' fixed strings that name the form, describe it and give its record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.EducationalHistoryAttribute
	''' <summary>
    ''' Data form for editing an educational history attributes.
	''' </summary>
    <Designer(GetType(EditFormDesigner)),
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAttributeEditForm"),
     System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EducationalHistoryAttributeEditForm
        Inherits EditForm(Of EducationalHistoryAttributeEditFormData)

        ''' <summary>
        ''' Each argument mirrors one field of the form data. The nullable types let a bound
        ''' expression supply Nothing to clear a value, while a field whose argument is left unbound
        ''' is never touched.
        ''' </summary>
        Public Property STRINGVALUE As InArgument(Of String)
        Public Property NUMBERVALUE As InArgument(Of Int32?)
        Public Property MONEYVALUE As InArgument(Of Decimal?)
        Public Property DATEVALUE As InArgument(Of Date?)
        ''' <summary>
        ''' Typed as the enum nested in the form data rather than as a nullable Boolean, so a bound
        ''' argument always writes one of that enum's values.
        ''' </summary>
        Public Property BOOLEANVALUE As InArgument(Of EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES)
        Public Property CODETABLEVALUE As InArgument(Of Guid?)
        Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
        Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)
        Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
        Public Property MEMOVALUE As InArgument(Of String)
        Public Property COMMENT As InArgument(Of String)

        ''' <summary>
        ''' Copies only the arguments that have an expression. For example, if a workflow binds just
        ''' COMMENT to "Updated", fd.COMMENT becomes "Updated" and the other ten fields keep
        ''' whatever fd held before the call.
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

        ''' <summary>
        ''' Builds no data itself: it passes the provider and record id straight to the web API
        ''' client's LoadData for this form and returns the result unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
            provider As DorveTecWebServiceProvider, recordId As String) As EducationalHistoryAttributeEditFormData

            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute.EducationalHistoryAttributeEditForm.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' These strings are constant; the record type matches the Form 2 activities, but the name
        ''' does not.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Educational History Attribute Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Data form for editing an educational history attributes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Educational History Attribute"
            End Get
        End Property
    End Class
End Namespace
