' Makes the correspondence process additional parameters view form available as a catalog workflow
' activity, deriving from ViewFormLoad over CorrespondenceProcessAdditionalParametersViewFormData.
' Its load override passes the provider and record ID straight to
' CorrespondenceProcessAdditionalParametersViewForm.LoadData and returns that object. The catalog
' properties return constant name, description and record type text.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.CorrespondenceProcessAdditionalParameters
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CorrespondenceProcessAdditionalParameters

	''' <summary>
	''' This View Form defines additional properties on the correspondence process parameter
	''' </summary>
	<Designer(GetType(ViewFormLoadDesigner))>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CorrespondenceProcessAdditionalParametersViewForm (Load)")>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
	Public NotInheritable Class CorrespondenceProcessAdditionalParametersViewFormLoad
		Inherits ViewFormLoad(Of CorrespondenceProcessAdditionalParametersViewFormData)

		''' <summary>
		''' The context is ignored. No check is made on recordId before the call, so null, empty or
		''' unknown IDs and any exception come through from LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceProcessAdditionalParametersViewFormData

			Return CorrespondenceProcessAdditionalParametersViewForm.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Correspondence Process Additional Parameters View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns additional values for correspondence process parameters"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Correspondence process additional parameters"
			End Get
		End Property

	End Class


End Namespace
