' Holds one follow-up event, chosen from seven kinds, in Item (the XML element name picks the
' class), plus an optional toast descriptor. EventType maps Item's runtime type to an enum, and
' each typed property returns Item cast to its type or Nothing. Callers can therefore switch on
' EventType or test a single property for Nothing. The typed properties are read-only and marked
' XmlIgnore, so only Item and Toast appear in the XML.
#Region "using statements"
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization

#End Region

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
Public Class PostActionEvent

#Region "Fields"
    ''' <summary>
    ''' Element names follow the class names; for example, a RefreshPage element becomes a
    ''' RefreshPageEvent and a GoToPage element a GoToPageEvent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CustomSectionMethod", GetType(CustomSectionMethod)), _
     System.Xml.Serialization.XmlElementAttribute("GoToPage", GetType(GoToPageEvent)), _
     System.Xml.Serialization.XmlElementAttribute("RefreshOtherSections", GetType(RefreshOtherSections)), _
     System.Xml.Serialization.XmlElementAttribute("RefreshPage", GetType(RefreshPageEvent)), _
     System.Xml.Serialization.XmlElementAttribute("RefreshSection", GetType(RefreshSectionEvent)), _
     System.Xml.Serialization.XmlElementAttribute("RefreshShellNavigation", GetType(RefreshShellNavigation)), _
     System.Xml.Serialization.XmlElementAttribute("SectionModelAction", GetType(SectionModelAction))> _
    Public Item As Object

    ''' <summary>
    ''' Independent of Item: a toast may be present with no event, and EventType then reports None.
    ''' </summary>
    Public Toast As ToastDescriptor
#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' The tests run in a fixed order and the first match wins; Nothing or any unmapped type gives
    ''' None.
    ''' </summary>
    Public ReadOnly Property EventType As PostActionEventType
        Get
            If (Item Is Nothing) Then Return PostActionEventType.None
            If (TypeOf Item Is RefreshPageEvent) Then
                Return PostActionEventType.RefreshPage
            ElseIf (TypeOf Item Is RefreshSectionEvent) Then
                Return PostActionEventType.RefreshSection
            ElseIf (TypeOf Item Is GoToPageEvent) Then
                Return PostActionEventType.GoToPage
            ElseIf (TypeOf Item Is CustomSectionMethod) Then
                Return PostActionEventType.CustomSectionMethod
            ElseIf (TypeOf Item Is RefreshOtherSections) Then
                Return PostActionEventType.RefreshOtherSections
            ElseIf (TypeOf Item Is RefreshShellNavigation) Then
                Return PostActionEventType.RefreshShellNavigation
            ElseIf (TypeOf Item Is SectionModelAction) Then
                Return PostActionEventType.SectionModelAction
            Else
                Return PostActionEventType.None
            End If
        End Get
    End Property

    ''' <summary>
    ''' TryCast returns Nothing instead of throwing when Item holds another kind, so a caller can
    ''' test the property it handles without checking EventType first. XmlIgnore keeps it out of
    ''' serialization, because the data lives only in Item.
    ''' </summary>
    <XmlIgnore()>
    Public ReadOnly Property RefreshPage As RefreshPageEvent
        Get
            Return TryCast(Item, RefreshPageEvent)
        End Get
    End Property

    <XmlIgnore()>
    Public ReadOnly Property RefreshSection As RefreshSectionEvent
        Get
            Return TryCast(Item, RefreshSectionEvent)
        End Get
    End Property

    <XmlIgnore()>
    Public ReadOnly Property GoToPage As GoToPageEvent
        Get
            Return TryCast(Item, GoToPageEvent)
        End Get
    End Property

    <XmlIgnore()>
    Public ReadOnly Property CustomSectionMethod As CustomSectionMethod
        Get
            Return TryCast(Item, CustomSectionMethod)
        End Get
    End Property

    <XmlIgnore()>
    Public ReadOnly Property RefreshOtherSections As RefreshOtherSections
        Get
            Return TryCast(Item, RefreshOtherSections)
        End Get
    End Property

    <XmlIgnore()>
    Public ReadOnly Property RefreshShellNavigation As RefreshShellNavigation
        Get
            Return TryCast(Item, RefreshShellNavigation)
        End Get
    End Property

    <XmlIgnore()>
    Public ReadOnly Property SectionModelAction As SectionModelAction
        Get
            Return TryCast(Item, SectionModelAction)
        End Get
    End Property

#End Region

#Region "Enums"
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public Enum PostActionEventType As Integer
        ''' <summary>
        ''' None (0) is what EventType reports for an empty Item and is also the default of an
        ''' unassigned variable of this enum.
        ''' </summary>
        None = 0
        RefreshPage = 1
        RefreshSection = 2
        GoToPage = 3
        CustomSectionMethod = 4
        RefreshOtherSections = 5
        RefreshShellNavigation = 6
        SectionModelAction = 7
    End Enum
#End Region

End Class
