' Workflow activity for adding a matching gift condition to a constituent. ExecuteDataFormLoad
' fetches MatchingGiftConditionAddFormData through the web API client, and AssignValuesToFormData
' copies each bound workflow argument onto that data. Four read-only properties supply fixed
' catalog metadata. Arguments are copied one field at a time and only when bound, so any field
' left unbound keeps its existing value in fd. The same metadata strings appear in
' MatchingGiftConditionAddFormSave.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Server
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace AddForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionAddForm"), _
		Designer(GetType(AddFormDesigner))>
	Public NotInheritable Class MatchingGiftConditionAddForm
		Inherits AddForm(Of MatchingGiftConditionAddFormData)

		Public Property MATCHINGGIFTCONDITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' MATCHINGFACTOR is the one plain Decimal. The per-gift, annual and total limits below are
		''' nullable, so a bound expression can clear them with Nothing.
		''' </summary>
		Public Property MATCHINGFACTOR As InArgument(Of Decimal)
		Public Property MINMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
		Public Property MAXMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
		Public Property MAXMATCHANNUAL As InArgument(Of System.Nullable(Of Decimal))
		Public Property MAXMATCHTOTAL As InArgument(Of System.Nullable(Of Decimal))
		Public Property NOTES As InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As MatchingGiftConditionAddFormData)

			If MATCHINGGIFTCONDITIONTYPECODEID.Expression IsNot Nothing Then
				fd.MATCHINGGIFTCONDITIONTYPECODEID = MATCHINGGIFTCONDITIONTYPECODEID.Get(context)
			End If

			' For example, with MATCHINGFACTOR unbound and MINMATCHPERGIFT bound to 50, this block
			' is skipped and the next sets fd.MINMATCHPERGIFT to 50, while fd.MATCHINGFACTOR is
			' left untouched.
			If MATCHINGFACTOR.Expression IsNot Nothing Then
				fd.MATCHINGFACTOR = MATCHINGFACTOR.Get(context)
			End If

			If MINMATCHPERGIFT.Expression IsNot Nothing Then
				fd.MINMATCHPERGIFT = MINMATCHPERGIFT.Get(context)
			End If

			If MAXMATCHPERGIFT.Expression IsNot Nothing Then
				fd.MAXMATCHPERGIFT = MAXMATCHPERGIFT.Get(context)
			End If

			If MAXMATCHANNUAL.Expression IsNot Nothing Then
				fd.MAXMATCHANNUAL = MAXMATCHANNUAL.Get(context)
			End If

			If MAXMATCHTOTAL.Expression IsNot Nothing Then
				fd.MAXMATCHTOTAL = MAXMATCHTOTAL.Get(context)
			End If

			If NOTES.Expression IsNot Nothing Then
				fd.NOTES = NOTES.Get(context)
			End If


		End Sub

		''' <summary>
		''' contextRecordId goes unchanged to the client's LoadData; per
		''' CatalogSpecContextRecordType it identifies a constituent record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As MatchingGiftConditionAddFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition.MatchingGiftConditionAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add matching gift conditions."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Matching Gift Condition"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property


	End Class
End Namespace
