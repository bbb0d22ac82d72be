#Region "Usings"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads rows of the seasonal address output list from the web service for use in a workflow.
	''' The filter values come from the FilterData argument, whose type is the same filter data that
	''' the FilterAssignValues activity below fills.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMailSeasonalAddressOutputList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentMailSeasonalAddressOutputListLoad
    Inherits DataListLoad(Of ConstituentMailSeasonalAddressOutputListRow)

		''' <summary>
		''' Constituent Mail Seasonal Address Output List FilterData
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentMailSeasonalAddressOutputListFilterData)

		''' <summary>
		''' Get the data list rows
		''' </summary>
		''' <param name="provider">The provider that requested the data list rows.</param>
		''' <param name="activityContext">The activity contxt if any.</param>
		''' <returns>An array of ConstituentMailSeasonalAddressOutputListRows</returns>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentMailSeasonalAddressOutputListRow()
			' The filter object goes to GetRows as it was read from the context. This method adds
			' no defaults or checks, so any filtering is decided by GetRows and the server.
			Dim filterValues = Me.FilterData.Get(activityContext)
			Dim returnValue = ConstituentMailSeasonalAddressOutputList.GetRows(provider, filterValues)
			Return returnValue
		End Function

		''' <summary>
		''' Name for catalog
		''' </summary>
		''' <value>Constituent Mail Seasonal Address Output List</value>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' This name and the description below are what the catalog shows for this
				' activity. Keep them matching the summary comments above them.
				Return "Constituent Mail Seasonal Address Output List"
			End Get
		End Property

		''' <summary>
		''' Description for catalog
		''' </summary>
		''' <value>Returns a list of records from the correspondence process in seasonal address output form.</value>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of records from the correspondence process in seasonal address output form."
			End Get
		End Property

        ''' <summary>
        ''' Record Type for catalog
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
	End Class

	''' <summary>
	''' Builds ConstituentMailSeasonalAddressOutputListFilterData from workflow arguments. Each
	''' argument that has no expression bound leaves the field already on the filter data unchanged.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMailSeasonalAddressOutputList (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentMailSeasonalAddressOutputListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentMailSeasonalAddressOutputListFilterData)

		''' <remarks>Maps to SELECTIONID on the server.</remarks>
		Public Property SELECTIONID As InArgument(Of Global.System.Nullable(Of Guid))

		''' <summary>
		''' Exclude Postal Addresses
		''' </summary>
		''' <remarks>Select this option to return records that do not have postal addresses.
		''' Maps to EXCLUDEMAIL on the server.</remarks>
		Public Property EXCLUDEMAIL As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Exclude Phone Numbers
		''' </summary>
		''' <remarks>Select this option to return records that do not have phone numbers.
		''' Maps to EXCLUDEPHONE on the server.</remarks>
		Public Property EXCLUDEPHONE As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Exclude Email Addresses
		''' </summary>
		''' <remarks>Select this option to return records that do not have email addresses.
		''' Maps to EXCLUDEEMAIL on the server.</remarks>
		Public Property EXCLUDEEMAIL As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Portfolio
		''' </summary>
		''' <remarks>View the constituents in this user's portfolio.
		''' Maps to OWNERID on the server.</remarks>
		Public Property OWNERID As InArgument(Of Global.System.Nullable(Of Guid))

		''' <summary>
		''' Start Date
		''' </summary>
		''' <remarks>Start from this date when retrieving actions.
		''' Maps to STARTDATE on the server.</remarks>
		Public Property STARTDATE As InArgument(Of Global.System.Nullable(Of Date))

		''' <summary>
		''' Exclude Deceased Constituents
		''' </summary>
		''' <remarks>Select this option to exclude records for deceased constituents.
		''' Maps to EXCLUDEDECEASED on the server.</remarks>
		Public Property EXCLUDEDECEASED As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Exclude Inactive Constituents
		''' </summary>
		''' <remarks>Select this option to exclude records for inactive constituents.
		''' Maps to EXCLUDEINACTIVE on the server.</remarks>
		Public Property EXCLUDEINACTIVE As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data
		''' </summary>
		''' <param name="fd">The filterdata to assign values to</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentMailSeasonalAddressOutputListFilterData)

			' A field is written only when its argument has an expression bound. A bound
			' expression that yields Nothing still overwrites the field with Nothing, so an
			' unbound argument and one bound to Nothing give different results.
			If SELECTIONID.Expression IsNot Nothing Then
				fd.SELECTIONID = SELECTIONID.Get(context)
			End If

			' The exclude flags are nullable Booleans, so each can be set to True, False, or
			' Nothing when the bound expression yields no value.
			If EXCLUDEMAIL.Expression IsNot Nothing Then
				fd.EXCLUDEMAIL = EXCLUDEMAIL.Get(context)
			End If

			If EXCLUDEPHONE.Expression IsNot Nothing Then
				fd.EXCLUDEPHONE = EXCLUDEPHONE.Get(context)
			End If

			If EXCLUDEEMAIL.Expression IsNot Nothing Then
				fd.EXCLUDEEMAIL = EXCLUDEEMAIL.Get(context)
			End If

			If OWNERID.Expression IsNot Nothing Then
				fd.OWNERID = OWNERID.Get(context)
			End If

			' STARTDATE is a nullable Date. It is written only when bound, under the same rule as
			' the flags.
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If

			If EXCLUDEDECEASED.Expression IsNot Nothing Then
				fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
			End If

			If EXCLUDEINACTIVE.Expression IsNot Nothing Then
				fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
			End If

		End Sub

	End Class

End Namespace
