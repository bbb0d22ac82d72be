' Holds six optional search criteria (two nullable Guids and four strings) and packs them into a
' DataFormItem under upper-case keys that match the property names. Callers set any subset of the
' properties and then call BuildDataFormItemForFilter, which is Friend and so callable only inside
' this assembly. The method returns Nothing instead of an item with no values.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI.SearchListServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Site

#Region "Filter Class"
	<Serializable(), _
	CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SiteSearchFilterData

		''' <summary>
		''' Guid? rather than Guid, so an ID that was never set stays Nothing and can be told apart
		''' from an assigned one.
		''' </summary>
		Private _ID As Guid?
		''' <summary>
		''' Reference-type criteria start as Nothing, which is the same as "not set" for the Guid?
		''' fields.
		''' </summary>
		Private _SITEID As String
		Private _NAME As String
		Private _SHORTNAME As String
		Private _ACRONYM As String
		Private _SITETYPECODEID As Guid?

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property ID As Guid?
			Get
				Return _ID
			End Get
			Set(ByVal value As Guid?)
				_ID = value
			End Set
		End Property
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property SITEID As String
			Get
				Return _SITEID
			End Get
			Set(ByVal value As String)
				_SITEID = value
			End Set
		End Property
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property SHORTNAME As String
			Get
				Return _SHORTNAME
			End Get
			Set(ByVal value As String)
				_SHORTNAME = value
			End Set
		End Property
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property ACRONYM As String
			Get
				Return _ACRONYM
			End Get
			Set(ByVal value As String)
				_ACRONYM = value
			End Set
		End Property
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property SITETYPECODEID As Guid?
			Get
				Return _SITETYPECODEID
			End Get
			Set(ByVal value As Guid?)
				_SITETYPECODEID = value
			End Set
		End Property

		''' <summary>
		''' Builds DataFormItem from Filter values.
		''' Returns Nothing if no filter values are selected.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			' A new item is built on each call, so later property changes never affect an item
			' already returned.
			Dim searchFilter As DataFormItem = New DataFormItem()
			' The val variable is typed Object so one variable can take both the Guid? and the
			' String criteria before each is handed to SetValueIfNotNull.
			Dim val As Object = Nothing

			' Boxing a Guid? with no value yields Nothing. For example, ID left unset passes
			' Nothing under "ID", while any assigned Guid passes a boxed Guid.
			val = ID
			searchFilter.SetValueIfNotNull("ID", val)

			val = SITEID
			searchFilter.SetValueIfNotNull("SITEID", val)

			val = NAME
			searchFilter.SetValueIfNotNull("NAME", val)

			val = SHORTNAME
			searchFilter.SetValueIfNotNull("SHORTNAME", val)

			val = ACRONYM
			searchFilter.SetValueIfNotNull("ACRONYM", val)

			val = SITETYPECODEID
			searchFilter.SetValueIfNotNull("SITETYPECODEID", val)

			' The check on Is Nothing must come first, because OrElse short-circuits and so Count
			' is never read on a null collection. An item left with zero entries becomes Nothing,
			' so callers must be ready for Nothing.
			If searchFilter.Values Is Nothing OrElse searchFilter.Values.Count = 0 Then
				Return Nothing
			End If

			Return searchFilter
		End Function

	End Class

#End Region
End Namespace
