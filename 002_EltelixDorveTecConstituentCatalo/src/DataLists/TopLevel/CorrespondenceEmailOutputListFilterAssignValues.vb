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
	''' This Assign Values activity assigns parameter values to the filter data of the CorrespondenceEmailOutputList data list.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceEmailOutputList (Filter Assign Values)")> _
	Public NotInheritable Class CorrespondenceEmailOutputListFilterAssignValues 
		Inherits DataListFilterAssignValues(Of CorrespondenceEmailOutputListFilterData)
		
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
		''' A parameter set ID to seed the filter.
		''' </summary>
		Public Property PARAMETERSETID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Assigns parameter values to the specified filter.
		''' </summary>
		''' <param name="fd">The filter object.</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceEmailOutputListFilterData)			
			' Only arguments the designer has bound have an expression. An unbound one leaves its
			' field as fd already holds it, so values set earlier in the workflow survive. A bound
			' expression that yields Nothing still overwrites the field with Nothing.
			If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
			If EXCLUDEMAIL.Expression IsNot Nothing Then fd.EXCLUDEMAIL = EXCLUDEMAIL.Get(context)
			If EXCLUDEPHONE.Expression IsNot Nothing Then fd.EXCLUDEPHONE = EXCLUDEPHONE.Get(context)
			If EXCLUDEEMAIL.Expression IsNot Nothing Then fd.EXCLUDEEMAIL = EXCLUDEEMAIL.Get(context)
			' OWNERID and STARTDATE are copied as given, with no range or date check at this
			' point.
			If OWNERID.Expression IsNot Nothing Then fd.OWNERID = OWNERID.Get(context)
			If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
			If EXCLUDEDECEASED.Expression IsNot Nothing Then fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
			If EXCLUDEINACTIVE.Expression IsNot Nothing Then fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
			' Each line writes only its own field, so the order of these assignments does not
			' change the result.
			If PARAMETERSETID.Expression IsNot Nothing Then fd.PARAMETERSETID = PARAMETERSETID.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
