' Defines a workflow activity that adds a constituent interaction attribute through the web API
' client's add form. Fifteen InArgument properties carry workflow inputs, one per form field.
' AssignValuesToFormData copies each bound input onto a
' ConstituentInteractionAttributeAddDataFormData. ExecuteDataFormLoad obtains that data object
' from the client's LoadData for a context record id. Both are overrides, so the AddForm base
' class decides when they run. The four CatalogSpec properties return fixed text naming the form,
' the record type it adds and its context record type.
#Region "Using directives"
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute

#End Region

Namespace AddForms.ConstituentInteractionAttribute

	''' <summary>
	''' The toolbox attribute pairs an embedded icon resource name with the activity's name, and the
	''' Designer attribute attaches AddFormDesigner as its design-time surface.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttributeAddDataForm")> _
	<Designer(GetType(AddFormDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentInteractionAttributeAddDataForm
		Inherits AddForm(Of ConstituentInteractionAttributeAddDataFormData)

		#Region "Arguments"

        ''' <summary>
        ''' Most value arguments are Nullable, so an expression that is bound but yields no value
        ''' writes Nothing into the form field.
        ''' </summary>
        Public Property ATTRIBUTECATEGORYID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property STRINGVALUE As InArgument(Of String)

        Public Property NUMBERVALUE As InArgument(Of System.Nullable(Of Integer))

        Public Property MONEYVALUE As InArgument(Of System.Nullable(Of Decimal))

        Public Property DATEVALUE As InArgument(Of System.Nullable(Of Date))

        ''' <summary>
        ''' This argument does not use a Nullable wrapper like its neighbours; it uses the form
        ''' data's nested BOOLEANVALUEVALUES type, so a bound expression must produce a value of
        ''' that type.
        ''' </summary>
        Public Property BOOLEANVALUE As InArgument(Of ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES)

        Public Property CODETABLEVALUE As InArgument(Of System.Nullable(Of System.Guid))

        Public Property FUZZYDATEVALUE As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

        Public Property CONSTITUENTIDVALUE As InArgument(Of System.Nullable(Of System.Guid))

        Public Property HOURMINUTEVALUE As InArgument(Of Global.Eltelix.DorveTec.HourMinute)

        Public Property MEMOVALUE As InArgument(Of String)

        Public Property COMMENT As InArgument(Of String)

        Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))

        Public Property ENDDATE As InArgument(Of System.Nullable(Of Date))

        Public Property CURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

		#End Region

		''' <summary>
		''' Every field follows one pattern. An argument with no expression is skipped, and the
		''' matching field of fd keeps whatever it already held. An argument with an expression is
		''' evaluated against context and overwrites the field. For example, if only STRINGVALUE and
		''' COMMENT are bound, those two fields change and the other thirteen stay as they were.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInteractionAttributeAddDataFormData)

			' Testing Expression, not the evaluated value, lets a bound expression set a field to
			' Nothing on purpose while an unbound argument leaves the field untouched.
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

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInteractionAttributeAddDataFormData
			' Loading is handed to the web API client's LoadData for this form, passing the
			' provider and contextRecordId through unchanged; context is not used.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataForm.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' These four properties return constant strings, so the catalog description of this
		''' activity cannot vary between instances or runs.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Interaction Attribute Add Data Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Data form for adding a constituent interaction attribute."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Interaction Attribute"
			End Get
		End Property
		''' <summary>
		''' The context record type is a constituent interaction, which is the kind of record that
		''' contextRecordId in ExecuteDataFormLoad is expected to identify.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent Interaction"
			End Get
		End Property
	End Class


End Namespace
