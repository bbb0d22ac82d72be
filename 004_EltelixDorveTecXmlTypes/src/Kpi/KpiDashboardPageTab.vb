' Holds one tab of a KPI dashboard page: its own ID, the PageID of the page it belongs to, a name
' and a list of KPI instances, all as field-backed properties serialized in the bb_dorvetec_kpi
' namespace. Its constructors mirror those of KpiDashboardPage.
Imports System
Imports System.Collections.Generic
Imports System.Xml.Serialization

Namespace Kpi
''' <summary>
''' Defines a Kpi Dashboard page tab
''' </summary>
<Serializable(), _
XmlType(Namespace:="bb_dorvetec_kpi"), _
XmlRoot(ElementName:="KpiDashboardPageTab", Namespace:="bb_dorvetec_kpi")> _
Public Class KpiDashboardPageTab
    Private _id As Guid
	Private _pageID As Guid
    Private _name As String
    Private _kpiInstances As List(Of KpiDashboardPageTabKpiInstance)

    <XmlAttribute()> _
    Public Property ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal value As Guid)
            _id = value
        End Set
    End Property

    <XmlAttribute()> _
	Public Property PageID() As Guid
		Get
			Return _pageID
		End Get
		Set(ByVal value As Guid)
			_pageID = value
		End Set
	End Property

    <XmlAttribute()> _
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    ''' <summary>
    ''' Carries no XmlArrayItem attribute, unlike Tabs, so the serializer names each entry after its
    ''' type. It stays Nothing until assigned.
    ''' </summary>
    Public Property KpiInstances() As List(Of KpiDashboardPageTabKpiInstance)
        Get
            Return _kpiInstances
        End Get
        Set(ByVal value As List(Of KpiDashboardPageTabKpiInstance))
            _kpiInstances = value
        End Set
    End Property

    Public Sub New()

    End Sub

	Public Sub New(ByVal pageID As Guid, ByVal name As String)
		_pageID = pageID
        _name = name
    End Sub

	Public Sub New(ByVal id As Guid, ByVal pageID As Guid, ByVal name As String)
		' Reuses the two-argument constructor for PageID and name, then sets the ID.
		Me.New(pageID, name)
        _id = id
    End Sub

End Class

End Namespace
