Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads rows from the AutoMatchConstituentBySearchSettingsCriteriaDataList data list.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png",
		"AutoMatchConstituentBySearchSettingsCriteriaDataList (Load)"
	)>
	Partial Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataListLoad
		Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListRow)
	
		#Region "Properties"
	
		''' <summary>
		''' Gets or sets the value for the FilterData parameter.
		''' </summary>
		Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData)
	
		#End Region
	
	End Class
	
	''' <summary>
	''' Assigns values to the parameters of the AutoMatchConstituentBySearchSettingsCriteriaDataList data list&#39;s filter data.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
		"AutoMatchConstituentBySearchSettingsCriteriaDataList (Filter Assign Values)"
	)>
	Partial Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData)
	
		#Region "Properties"
	
		''' <summary>
		''' Gets or sets the value for the SEARCHSETTINGSID parameter.
		''' </summary>
		Public Property SEARCHSETTINGSID As InArgument(Of System.Guid?)
		''' <summary>
		''' Gets or sets the value for the TRANSACTIONTYPE parameter.
		''' </summary>
		Public Property TRANSACTIONTYPE As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the EMAILADDRESS parameter.
		''' </summary>
		Public Property EMAILADDRESS As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the FIRSTNAME parameter.
		''' </summary>
		Public Property FIRSTNAME As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the KEYNAME parameter.
		''' </summary>
		Public Property KEYNAME As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the MAIDENNAME parameter.
		''' </summary>
		Public Property MAIDENNAME As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the MIDDLENAME parameter.
		''' </summary>
		Public Property MIDDLENAME As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the ADDRESSBLOCK parameter.
		''' </summary>
		Public Property ADDRESSBLOCK As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the CITY parameter.
		''' </summary>
		Public Property CITY As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the COUNTRYID parameter.
		''' </summary>
		Public Property COUNTRYID As InArgument(Of System.Guid?)
		''' <summary>
		''' Gets or sets the value for the STATEID parameter.
		''' </summary>
		Public Property STATEID As InArgument(Of System.Guid?)
		''' <summary>
		''' Gets or sets the value for the POSTCODE parameter.
		''' </summary>
		Public Property POSTCODE As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the PHONENUMBER parameter.
		''' </summary>
		Public Property PHONENUMBER As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the BIRTHDATE parameter.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of System.DateTime?)
		''' <summary>
		''' Gets or sets the value for the GENDERCODE parameter.
		''' </summary>
		Public Property GENDERCODE As InArgument(Of WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData.GENDERCODEVALUES)
		''' <summary>
		''' Gets or sets the value for the LOOKUPID parameter.
		''' </summary>
		Public Property LOOKUPID As InArgument(Of System.String)
		''' <summary>
		''' Gets or sets the value for the TITLECODEID parameter.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of System.Guid?)
	
		#End Region
	
	End Class

End Namespace
