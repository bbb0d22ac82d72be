' Holds one user's KPI dashboard page: an ID, the owning AppUserID, a name and its tabs, each
' exposed as a property over a private field. The constructors set the user and name, optionally
' with an explicit ID. Any field left unset stays Guid.Empty or Nothing.
Imports System
Imports System.Collections.Generic
Imports System.Xml.Serialization

Namespace Kpi
''' <summary>
''' Defines a Kpi Dashboard page
''' </summary>
<Serializable(), _
XmlRoot(ElementName:="KpiDashboardPage", Namespace:="bb_dorvetec_kpi"), _
XmlType(Namespace:="bb_dorvetec_kpi")> _
Public Class KpiDashboardPage
    ''' <summary>
    ''' A plain data holder with no schema set or Validate. It serializes in the bb_dorvetec_kpi
    ''' namespace.
    ''' </summary>
    Private _id As Guid
	Private _appUserID As Guid
    Private _name As String
    Private _tabs As List(Of KpiDashboardPageTab)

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
	Public Property AppUserID() As Guid
		Get
			Return _appUserID
		End Get
		Set(ByVal value As Guid)
			_appUserID = value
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
    ''' Serialized as a wrapper element with one t child per tab. It is Nothing until assigned,
    ''' since no constructor creates the list.
    ''' </summary>
    <XmlArrayItem("t")> _
    Public Property Tabs() As List(Of KpiDashboardPageTab)
        Get
            Return _tabs
        End Get
        Set(ByVal value As List(Of KpiDashboardPageTab))
            _tabs = value
        End Set
    End Property

    Public Sub New()

    End Sub

	Public Sub New(ByVal appUserID As Guid, ByVal name As String)
		_appUserID = appUserID
        _name = name
    End Sub

	Public Sub New(ByVal id As Guid, ByVal appUserID As Guid, ByVal name As String)
		' Chains to the two-argument constructor, so both paths set the user and name the same way
		' before the ID is assigned.
		Me.New(appUserID, name)
        _id = id
    End Sub
End Class

End Namespace
