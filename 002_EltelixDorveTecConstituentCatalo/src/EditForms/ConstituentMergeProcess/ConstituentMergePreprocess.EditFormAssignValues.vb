' A workflow activity that overlays bound workflow values onto
' ConstituentMergePreprocessEditFormData, the parameter set for a constituent merge process; it
' neither loads nor saves. Each of the seven arguments maps to the formData property of the same
' name. Each one is copied only when an expression is bound to it, so unbound parameters keep the
' values the form data already holds.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler
Imports System.Activities

#End Region

Namespace EditForms.ConstituentMergeProcess

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditFormData">ConstituentMergePreprocessEditFormData</see>
	''' activity that inherits from <see cref="FormDataAssignValues(Of FormData)">FormDataAssignValues(Of ConstituentMergePreprocessEditFormData)</see>.
	''' </summary>
	'''

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergePreprocessEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentMergePreprocessEditFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentMergePreprocessEditFormData)

		#Region "Method Overrides"

		''' <summary>
		''' Unbound arguments leave formData untouched. Bound nullable flags such as DELETEDUPES can
		''' write True, False or Nothing, and Nothing clears whatever value was stored.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal formData As ConstituentMergePreprocessEditFormData)

			If Me.SOURCETABLEID.Expression IsNot Nothing Then formData.SOURCETABLEID = Me.SOURCETABLEID.Get(context)
			If Me.FILTERSELECTIONID.Expression IsNot Nothing Then formData.FILTERSELECTIONID = Me.FILTERSELECTIONID.Get(context)
			' MINSIMILARITY is a plain Decimal, so a bound expression always writes a number. For
			' example, binding 0.8 stores 0.8, and this argument cannot express a missing value.
			If Me.MINSIMILARITY.Expression IsNot Nothing Then formData.MINSIMILARITY = Me.MINSIMILARITY.Get(context)
			If Me.DELETEDUPES.Expression IsNot Nothing Then formData.DELETEDUPES = Me.DELETEDUPES.Get(context)
			If Me.CREATEOUTPUTIDSET.Expression IsNot Nothing Then formData.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
			' OUTPUTIDSETNAME is copied whenever it is bound, whatever CREATEOUTPUTIDSET holds. No
			' check ties the two together here.
			If Me.OUTPUTIDSETNAME.Expression IsNot Nothing Then formData.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
			If Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then formData.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)

		End Sub

		#End Region

		#Region "Argument properties"

		Public Property SOURCETABLEID As InArgument(Of Nullable(Of Guid))
		Public Property FILTERSELECTIONID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' This is the one argument that is not Nullable. Both IDs and all three flags can carry
		''' Nothing, but this one cannot.
		''' </summary>
		Public Property MINSIMILARITY As InArgument(Of Decimal)
		Public Property DELETEDUPES As InArgument(Of Nullable(Of Boolean))
		Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
		Public Property OUTPUTIDSETNAME As InArgument(Of String)
		Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

		#End Region

	End Class

End Namespace
