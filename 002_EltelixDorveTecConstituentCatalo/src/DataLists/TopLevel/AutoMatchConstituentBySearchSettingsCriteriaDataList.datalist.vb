' Constituent auto-match rows are fetched by a workflow activity, and a second activity builds the
' matching criteria. The Load activity reads the filter data argument and passes it, with the
' provider, to the client GetRows call. The FilterAssignValues activity builds that filter from
' seventeen optional arguments, from a search settings id through to name, address, phone, birth
' date and title fields. Each field is copied only when its argument has a bound expression, so a
' caller can supply any subset of the criteria.
Imports System

Namespace DataLists.TopLevel
	
	Partial Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataListLoad
	
		#Region "Method Overrides"
	
		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Catalog.WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListRow()
	
			Dim filterDataValue As Catalog.WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData = Me.FilterData.Get(activityContext)
			' The filter data is handed over as built, and the rows come back from GetRows
			' unchanged.
			Dim rows As Catalog.WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListRow() = Catalog.WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataList.GetRows( _
				provider, _
				filterDataValue _
			)
			Return rows
	
		End Function
	
		#End Region
	
		#Region "Script Generated Specification Information"
	
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Auto Match Constituent By Search Settings Criteria Data List"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This datalist returns constituents that match the provided criteria data."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' An empty record type means the list runs at top level, with no context record
				' id.
				Return ""
			End Get
		End Property
	
		#End Region
	
	End Class
	
	Partial Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataListFilterAssignValues
	
		#Region "Method Overrides"
	
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, fd As Catalog.WebApiClient.DataLists.TopLevel.AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData)
	
			' Each of the seventeen guards checks one argument alone. For example, if only KEYNAME
			' and POSTCODE are bound, then only those two properties are written, and the other
			' fifteen keep their prior values on fd.
			If (Not Me.SEARCHSETTINGSID.Expression Is Nothing) Then
				fd.SEARCHSETTINGSID = Me.SEARCHSETTINGSID.Get(context)
			End If
	
			' The transaction type is copied under the same rule as every other criterion: it is
			' written only when its argument is bound.
			If (Not Me.TRANSACTIONTYPE.Expression Is Nothing) Then
				fd.TRANSACTIONTYPE = Me.TRANSACTIONTYPE.Get(context)
			End If
	
			If (Not Me.EMAILADDRESS.Expression Is Nothing) Then
				fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
			End If
	
			If (Not Me.FIRSTNAME.Expression Is Nothing) Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
	
			If (Not Me.KEYNAME.Expression Is Nothing) Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
	
			If (Not Me.MAIDENNAME.Expression Is Nothing) Then
				fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
			End If
	
			If (Not Me.MIDDLENAME.Expression Is Nothing) Then
				fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			End If
	
			If (Not Me.ADDRESSBLOCK.Expression Is Nothing) Then
				fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			End If
	
			If (Not Me.CITY.Expression Is Nothing) Then
				fd.CITY = Me.CITY.Get(context)
			End If
	
			' Country and state are separate arguments, so either one can be supplied without the
			' other.
			If (Not Me.COUNTRYID.Expression Is Nothing) Then
				fd.COUNTRYID = Me.COUNTRYID.Get(context)
			End If
	
			If (Not Me.STATEID.Expression Is Nothing) Then
				fd.STATEID = Me.STATEID.Get(context)
			End If
	
			If (Not Me.POSTCODE.Expression Is Nothing) Then
				fd.POSTCODE = Me.POSTCODE.Get(context)
			End If
	
			If (Not Me.PHONENUMBER.Expression Is Nothing) Then
				fd.PHONENUMBER = Me.PHONENUMBER.Get(context)
			End If
	
			' BIRTHDATE follows the same guard, so an unbound birth date leaves the existing fd
			' value untouched, not cleared.
			If (Not Me.BIRTHDATE.Expression Is Nothing) Then
				fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
			End If
	
			If (Not Me.GENDERCODE.Expression Is Nothing) Then
				fd.GENDERCODE = Me.GENDERCODE.Get(context)
			End If
	
			If (Not Me.LOOKUPID.Expression Is Nothing) Then
				fd.LOOKUPID = Me.LOOKUPID.Get(context)
			End If
	
			' This is the last criterion. Nothing after the guards checks whether any argument was
			' bound at all, so an empty filter can reach GetRows.
			If (Not Me.TITLECODEID.Expression Is Nothing) Then
				fd.TITLECODEID = Me.TITLECODEID.Get(context)
			End If
	
		End Sub
	
		#End Region
	
	End Class
	
End Namespace
