' Holds one row of the constituent smart field data list, plus the filter that can narrow that
' list. The Friend constructor builds a row from a string array returned by the service. It
' converts the first two positions to Guid values and copies the rest as text, in fixed order,
' after a column check tied to ConstituentSmartFieldList's SpecId. The filter class turns its one
' site-mode setting into a DataFormItem for the load request's parameters.
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' ConstituentSmartFieldListRow
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class ConstituentSmartFieldListRow
		''' <summary>
		''' Filled from position 0 of the row array through DataListUtility's Guid conversion. The
		''' parameterless constructor leaves it at the type's default until it is set.
		''' </summary>
		Private _ID As Global.System.Guid
		Public Property ID() As Global.System.Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Global.System.Guid)
				_ID = value
			End Set
		End Property
		''' <summary>
		''' Filled from position 1 of the row array, converted the same way as ID.
		''' </summary>
		Private _SMARTFIELDID As Global.System.Guid
		Public Property SMARTFIELDID() As Global.System.Guid
			Get
				Return _SMARTFIELDID
			End Get
			Set(ByVal value As Global.System.Guid)
				_SMARTFIELDID = value
			End Set
		End Property
		''' <summary>
		''' This field and the ones after it are taken from positions 2 onward as raw strings with
		''' no conversion, so their formatting is whatever the service returned.
		''' </summary>
		Private _NAME As String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property
		Private _VALUE As String
		Public Property VALUE() As String
			Get
				Return _VALUE
			End Get
			Set(ByVal value As String)
				_VALUE = value
			End Set
		End Property
		Private _VALUEGROUP As String
		Public Property VALUEGROUP() As String
			Get
				Return _VALUEGROUP
			End Get
			Set(ByVal value As String)
				_VALUEGROUP = value
			End Set
		End Property
		Private _SMARTFIELDKEY As String
		Public Property SMARTFIELDKEY() As String
			Get
				Return _SMARTFIELDKEY
			End Get
			Set(ByVal value As String)
				_SMARTFIELDKEY = value
			End Set
		End Property
		Private _SITES As String
		Public Property SITES() As String
			Get
				Return _SITES
			End Get
			Set(ByVal value As String)
				_SITES = value
			End Set
		End Property
		''' -------------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates a default instance; for use in generic constraints
		''' </summary>
		''' -------------------------------------------------------------------------------------------------
		Public Sub New()

		End Sub
		''' <exclude/>
		Friend Sub New(ByVal dataListRowValues As String())
			' The column check runs before any position is read, and the list's SpecId is passed
			' with it. Columns are matched only by index, so these assignments must keep the
			' list's output order; swapping two indexes would silently swap values.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentSmartFieldList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_SMARTFIELDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_NAME = dataListRowValues(2)
			_VALUE = dataListRowValues(3)
			_VALUEGROUP = dataListRowValues(4)
			_SMARTFIELDKEY = dataListRowValues(5)
			_SITES = dataListRowValues(6)
		End Sub
	End Class
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' ConstituentSmartFieldListFilterData
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class ConstituentSmartFieldListFilterData
		''' <exclude/>
		Public Enum SITEFILTERMODEVALUES
			''' <summary>
			''' Members carry explicit values 0 to 3, and the default All_Sites is 0.
			''' </summary>
			All_Sites = 0
			My_Site = 1
			My_SiteS_Branch = 2
			Selected_Sites = 3
		End Enum
		''' <summary>
		''' Starts at All_Sites, so a newly created filter already carries a site mode without the
		''' caller setting one.
		''' </summary>
		Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
		Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
			Get
				Return _SITEFILTERMODE
			End Get
			Set(ByVal value As SITEFILTERMODEVALUES)
				_SITEFILTERMODE = value
			End Set
		End Property
		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			' The enum is boxed into Object. A boxed enum is never Nothing, unlike a Nullable with
			' no value, so SetValueIfNotNull always receives a real value here.
			value = SITEFILTERMODE
			item.SetValueIfNotNull("SITEFILTERMODE", value)
			' If no value was added, the method returns Nothing rather than an empty item, so
			' callers get no parameters instead of an empty set.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing

			End If
			Return item
		End Function
	End Class
End Namespace
