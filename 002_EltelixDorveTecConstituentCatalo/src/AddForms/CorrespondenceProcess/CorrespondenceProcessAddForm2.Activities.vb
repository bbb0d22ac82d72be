' Defines a Save and a Load workflow activity for one add form. Both are typed on the same
' CorrespondenceProcessAddForm2Data model, so what Load returns has the shape that Save works
' with. Load fetches that model through the web service provider passed in by its base class. Each
' class reports identical catalog spec strings, so both present as one form to anything that reads
' them.
Namespace AddForms.CorrespondenceProcess

	''' <summary>
	''' Save form activity.
	''' </summary>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessAddForm2 (Save)"), _
		Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
	Public NotInheritable Class CorrespondenceProcessAddForm2Save
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data)

#Region "Implementation of IHasCatalogSpec"
		''' <summary>
		''' The name, description and record type here must stay equal to the Load class's values,
		''' because the pair is matched by these same strings.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return ("Correspondence Process Add Form 2")
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return ("Form for adding a new correspondence parameter set.")
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return ("Correspondence Process")
			End Get
		End Property

		''' <summary>
		''' The Load class also returns an empty string here, and its ExecuteDataFormLoad ignores
		''' contextRecordId.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ("")
			End Get
		End Property
#End Region


	End Class

	''' <summary>
	''' Load form activity. Data is loaded in this activity and returned within an instance of <see cref="CorrespondenceProcessAddForm2Data"/>.
	''' </summary>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "CorrespondenceProcessAddForm2 (Load)"), _
		Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
	Public NotInheritable Class CorrespondenceProcessAddForm2Load
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data)

#Region "Constructors"
#End Region

		''' <summary>
		''' Only the provider is used to get the result; context and contextRecordId are accepted to
		''' fit the base signature but play no part in the load.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As Global.System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data

			' Whatever LoadData returns, Nothing included, goes back to the base class unchanged.
			Dim lc = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2.LoadData(provider)
			Return lc

		End Function

#Region "Implementation of IHasCatalogSpec"
		''' <summary>
		''' These values repeat those in the Save class, so an edit here needs the same edit there.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return ("Correspondence Process Add Form 2")
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return ("Form for adding a new correspondence parameter set.")
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return ("Correspondence Process")
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ("")
			End Get
		End Property
#End Region


	End Class
End Namespace
