Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
	''' <summary>
	''' This Assign Values activity assigns parameter values to the filter data of the CorrespondenceOutputList data list.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceOutputList (Filter Assign Values)")> _
	Public NotInheritable Class CorrespondenceOutputListFilterAssignValues 
		Inherits DataListFilterAssignValues(Of CorrespondenceOutputListFilterData)
		
		''' <summary>
		''' Constituent whose household to use in building saluations.
		''' </summary>
		Public Property SELECTIONID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Exclude non-processed records with a bad email.
		''' </summary>
		Public Property EXCLUDEMAIL() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Exclude non-processed records with no phone number.
		''' </summary>
		Public Property EXCLUDEPHONE() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Exclude non-processed records with no email address.
		''' </summary>
		Public Property EXCLUDEEMAIL() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Name format parameter identifier to use to create the formatted name value.
		''' </summary>
		Public Property NAMEFORMATPARAMETERID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Address processing option identifier used to specify the address type printed.
		''' </summary>
		Public Property ADDRESSPROCESSINGOPTIONID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Saved parameter set identifier.
		''' </summary>
		Public Property PARAMETERSETID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Exclude records from constituents without the specified user as the owner if processing order is based on owner.
		''' </summary>
		Public Property OWNERID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Return records starting with this date.
		''' </summary>
		Public Property STARTDATE() As InArgument(Of Global.System.Nullable(Of Date))

		''' <summary>
		''' Exclude records of constituents marked as deceased.
		''' </summary>
		Public Property EXCLUDEDECEASED() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Exclude records of inactive constituents.
		''' </summary>
		Public Property EXCLUDEINACTIVE() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Include processing of household constituents. If false, only primary constituents are included. This is equivalent to the &quot;Include processing of household constituents&quot; system-defined parameter in constituent Mail Forms.
		''' </summary>
		Public Property INCLUDEHOUSEHOLDPROCESSING() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' A simplified seasonal correspondence date.
		''' </summary>
		Public Property SEASONALDATE() As InArgument(Of Global.System.Nullable(Of Date))

		''' <summary>
		''' Assigns parameter values to the specified filter.
		''' </summary>
		''' <param name="fd">The filter object.</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceOutputListFilterData)			
			' An argument changes fd only when the designer has bound it. Otherwise fd keeps
			' whatever an earlier step put there. A bound expression that yields Nothing clears
			' the field.
			If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
			If EXCLUDEMAIL.Expression IsNot Nothing Then fd.EXCLUDEMAIL = EXCLUDEMAIL.Get(context)
			If EXCLUDEPHONE.Expression IsNot Nothing Then fd.EXCLUDEPHONE = EXCLUDEPHONE.Get(context)
			If EXCLUDEEMAIL.Expression IsNot Nothing Then fd.EXCLUDEEMAIL = EXCLUDEEMAIL.Get(context)
			' NAMEFORMATPARAMETERID and ADDRESSPROCESSINGOPTIONID exist on this filter but not on
			' the email output filter. Values meant for one list do not carry over to the other.
			If NAMEFORMATPARAMETERID.Expression IsNot Nothing Then fd.NAMEFORMATPARAMETERID = NAMEFORMATPARAMETERID.Get(context)
			If ADDRESSPROCESSINGOPTIONID.Expression IsNot Nothing Then fd.ADDRESSPROCESSINGOPTIONID = ADDRESSPROCESSINGOPTIONID.Get(context)
			If PARAMETERSETID.Expression IsNot Nothing Then fd.PARAMETERSETID = PARAMETERSETID.Get(context)
			If OWNERID.Expression IsNot Nothing Then fd.OWNERID = OWNERID.Get(context)
			If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
			If EXCLUDEDECEASED.Expression IsNot Nothing Then fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
			If EXCLUDEINACTIVE.Expression IsNot Nothing Then fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
			' If this argument is unbound, fd keeps its current value and is not forced to false.
			' Bind it to False to limit the list to primary constituents.
			If INCLUDEHOUSEHOLDPROCESSING.Expression IsNot Nothing Then fd.INCLUDEHOUSEHOLDPROCESSING = INCLUDEHOUSEHOLDPROCESSING.Get(context)
			' SEASONALDATE and STARTDATE are copied independently. No check here requires one to
			' come before the other.
			If SEASONALDATE.Expression IsNot Nothing Then fd.SEASONALDATE = SEASONALDATE.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
