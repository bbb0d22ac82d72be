' Defines a workflow activity that only loads data for the second spouse add form. It returns the
' ConstituentSpouseAddForm2Data produced by the web API client's
' ConstituentSpouseAddForm2.LoadData for the context constituent. It declares no input arguments,
' and its catalog strings match those of ConstituentSpouseAddForm2Save, which works on the same
' data type.
Option Strict On
Option Explicit On
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Namespace AddForms.Relationship
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
	 System.ComponentModel.Designer(GetType(AddFormLoadDesigner)),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentSpouseAddForm2 (Load)")>  _
	Public NotInheritable Class ConstituentSpouseAddForm2Load
		Inherits AddFormLoad(Of ConstituentSpouseAddForm2Data)
		
		''' <summary>
		''' Passes the provider and the constituent's record id straight to the client's LoadData;
		''' the activity context is not read.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSpouseAddForm2Data
			'pass the call off to the ConstituentSpouseAddForm2 load method
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.ConstituentSpouseAddForm2.LoadData(provider, contextRecordId)
		End Function
		
		''' <summary>
		''' This name and the description below are identical to the ones in
		''' ConstituentSpouseAddForm2Save. Keep them in step when changing either activity.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Spouse Add Form 2"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add a spouse relationship record to a given constituent record."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
