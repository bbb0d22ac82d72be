' Collects up to six optional criteria for the Smart Query Instance data list and packs them into
' one DataFormItem keyed by criterion name. The list's GetRows assigns that item to the load
' request's parameters. The properties only store values, and nothing is checked or sent until
' BuildDataFormItemForFilter copies them in field order. The nullable and string criteria arrive
' as Nothing when unset. SITEFILTERMODE is a plain enum, so it always arrives as a real value.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI.Fields
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a filter for the <see cref="SmartQueryInstanceList">Smart Query Instance</see> data list.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartQueryInstanceListFilterData

#Region "Fields"

#Region "Filter Fields"

		Private _NAME As String
		Private _RECORDTYPEID As Global.System.Nullable(Of System.Guid)
		Private _QUERYCATEGORYCODEID As Global.System.Nullable(Of System.Guid)
		Private _ONLYSHOWMYQUERIES As Global.System.Nullable(Of Boolean)
		''' <summary>
		''' Explicitly starts at All_Sites, which is also the enum's zero member. A new filter
		''' therefore carries that mode until it is changed.
		''' </summary>
		Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
		Private _ONLYSHOWMOBILIZED As Global.System.Nullable(Of Boolean)

#End Region

#End Region

#Region "Public / Protected / Friend Properties"

#Region "Filter Properties"

		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property

		Public Property RECORDTYPEID() As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._RECORDTYPEID
			End Get
			Set(ByVal value As Global.System.Nullable(Of System.Guid))
				Me._RECORDTYPEID = value
			End Set
		End Property

		Public Property QUERYCATEGORYCODEID() As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._QUERYCATEGORYCODEID
			End Get
			Set(ByVal value As Global.System.Nullable(Of System.Guid))
				Me._QUERYCATEGORYCODEID = value
			End Set
		End Property

		Public Property ONLYSHOWMYQUERIES() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ONLYSHOWMYQUERIES
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				Me._ONLYSHOWMYQUERIES = value
			End Set
		End Property

		Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
			Get
				Return Me._SITEFILTERMODE
			End Get
			Set(ByVal value As SITEFILTERMODEVALUES)
				Me._SITEFILTERMODE = value
			End Set
		End Property

	''' <summary>
	''' Nested in the filter class. The members are numbered 0 to 3 in declaration order, with
	''' All_Sites at 0, so reordering them changes the stored number.
	''' </summary>
	Public Enum SITEFILTERMODEVALUES

		[All_Sites]
		My_Site
		My_SiteS_Branch
		Selected_Sites

	End Enum
		Public Property ONLYSHOWMOBILIZED() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ONLYSHOWMOBILIZED
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				Me._ONLYSHOWMOBILIZED = value
			End Set
		End Property

#End Region

#End Region

#Region "Non-public Methods"

#Region "Building Methods"

	Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim item As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
	Dim itemValue As Object = Nothing

	' Each criterion is boxed into itemValue and added under its own key. An unset NAME and unset
	' Nullable values all reach SetValueIfNotNull as Nothing.
	itemValue = Me.NAME
	item.SetValueIfNotNull("NAME", itemValue)

	itemValue = Me.RECORDTYPEID
	item.SetValueIfNotNull("RECORDTYPEID", itemValue)

	itemValue = Me.QUERYCATEGORYCODEID
	item.SetValueIfNotNull("QUERYCATEGORYCODEID", itemValue)

	' A Nullable Boolean has three states: Nothing for unset, and True or False, which both box to
	' real values.
	itemValue = Me.ONLYSHOWMYQUERIES
	item.SetValueIfNotNull("ONLYSHOWMYQUERIES", itemValue)

	' This boxed enum is never Nothing, whatever mode is set, unlike the criteria above and below.
	itemValue = Me.SITEFILTERMODE
	item.SetValueIfNotNull("SITEFILTERMODE", itemValue)

	itemValue = Me.ONLYSHOWMOBILIZED
	item.SetValueIfNotNull("ONLYSHOWMOBILIZED", itemValue)

	' With no values added, the method returns Nothing rather than an empty item, and GetRows then
	' sets request.Parameters to Nothing.
	If item.Values Is Nothing OrElse item.Values.Count = 0 Then
		Return Nothing
	End If

		Return item

	End Function

#End Region

#End Region

End Class
End Namespace
