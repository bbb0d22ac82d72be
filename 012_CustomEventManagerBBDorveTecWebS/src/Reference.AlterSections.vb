' Defines XML-serializable data classes in the bb_dorvetec_pagedefinition namespace that nest into
' a tree of page edits. An AlterTabsDescriptor holds tab changes, each AlterTabDescriptor holds an
' AlterSectionsDescriptor, and that in turn holds arrays of section additions and alterations of
' each section kind, with targets named by Guid attributes. An AddSectionDescriptor carries a
' SectionType, whose Item holds one concrete section object chosen on the wire by element name.
' Every class stores its state in private backing fields and exposes it through properties whose
' setters store first and then call that class's own RaisePropertyChanged. The classes never call
' each other's methods; they relate only by holding one another in properties.
Option Strict On
Option Explicit On



''' <summary>
''' Holds an optional detail view form, an optional legend and an AutoSize flag. It is
''' serialized in the bb_dorvetec_pagedefinition namespace and raises PropertyChanged on every
''' property set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class StandardViewDataListRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until assigned; while it is Nothing the serializer writes no DetailViewForm
    ''' element, and Order 0 puts it ahead of Legend when both are present.
    ''' </summary>
    Private detailViewFormField As DetailViewForm
    
    Private legendField As Legend
    
    ''' <summary>
    ''' Starts False to equal the DefaultValue on AutoSize, so the serializer omits the AutoSize
    ''' attribute unless it was set to True, and reading a document without it leaves False.
    ''' </summary>
    Private autoSizeField As Boolean = false
    
    ''' <summary>
    ''' Order must appear on every element member once any member uses it, or XmlSerializer rejects
    ''' the type; attribute members such as AutoSize are exempt.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DetailViewForm() As DetailViewForm
        Get
            Return Me.detailViewFormField
        End Get
        Set
            Me.detailViewFormField = value
            ' Fires after the store and even when the new value equals the old one, so listeners
            ' can receive notifications that change nothing.
            Me.RaisePropertyChanged("DetailViewForm")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Legend() As Legend
        Get
            Return Me.legendField
        End Get
        Set
            Me.legendField = value
            Me.RaisePropertyChanged("Legend")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AutoSize() As Boolean
        Get
            Return Me.autoSizeField
        End Get
        Set
            Me.autoSizeField = value
            Me.RaisePropertyChanged("AutoSize")
        End Set
    End Property
    
    ''' <summary>
    ''' Declaring the event makes VB create a hidden delegate field named PropertyChangedEvent,
    ''' which RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Copies the hidden delegate into a local before testing it, so a handler removed on another
    ''' thread between the test and the call cannot leave a null invoke; with no subscribers the
    ''' call does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Pairs a SectionID and a ReportID attribute with one AlterActionsDescriptor element; both Guids
''' are value types, so they are written even when never assigned and cannot be absent as Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class AlterReportSectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only child element; a Nothing value writes no AlterActions element rather than an empty
    ''' one.
    ''' </summary>
    Private alterActionsField As AlterActionsDescriptor
    
    Private sectionIDField As System.Guid
    
    Private reportIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            Return Me.alterActionsField
        End Get
        Set
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    ''' <summary>
    ''' Attributes carry no Order, since sequencing applies only to child elements; SectionID and
    ''' ReportID may appear in any order in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SectionID() As System.Guid
        Get
            Return Me.sectionIDField
        End Get
        Set
            Me.sectionIDField = value
            Me.RaisePropertyChanged("SectionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same local-copy pattern as in StandardViewDataListRenderStyle; the sender passed is Me,
        ' so one listener attached to many descriptors can tell which one changed.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Same shape as AlterReportSectionDescriptor but keyed by a single PageActionGroupID attribute
''' instead of a section and report pair.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class AlterPageActionGroupDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private alterActionsField As AlterActionsDescriptor
    
    Private pageActionGroupIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            Return Me.alterActionsField
        End Get
        Set
            ' Stores the reference as given, so later edits to the shared AlterActionsDescriptor
            ' raise events on that object, not on this one.
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageActionGroupID() As System.Guid
        Get
            Return Me.pageActionGroupIDField
        End Get
        Set
            Me.pageActionGroupIDField = value
            Me.RaisePropertyChanged("PageActionGroupID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Two arrays written flat, with no wrapper element: all AlterTab elements come first, then all
''' AddTab elements, as their Order values require.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class AlterTabsDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing and an empty array both produce no AlterTab elements in the output.
    ''' </summary>
    Private alterTabField() As AlterTabDescriptor
    
    Private addTabField() As AddTabDescriptor
    
    <System.Xml.Serialization.XmlElementAttribute("AlterTab", Order:=0)>  _
    Public Property AlterTab() As AlterTabDescriptor()
        Get
            ' Returns the stored array itself, so a caller that changes its entries changes this
            ' object without raising PropertyChanged; only assigning a new array notifies.
            Return Me.alterTabField
        End Get
        Set
            Me.alterTabField = value
            Me.RaisePropertyChanged("AlterTab")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AddTab", Order:=1)>  _
    Public Property AddTab() As AddTabDescriptor()
        Get
            Return Me.addTabField
        End Get
        Set
            Me.addTabField = value
            Me.RaisePropertyChanged("AddTab")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Holds the TabID attribute and one AlterSectionsDescriptor, which is how section edits hang
''' beneath a tab edit in the tree.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class AlterTabDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing here writes no AlterSections element, leaving a tab entry that names a tab but lists
    ''' no section changes.
    ''' </summary>
    Private alterSectionsField As AlterSectionsDescriptor
    
    Private tabIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterSections() As AlterSectionsDescriptor
        Get
            Return Me.alterSectionsField
        End Get
        Set
            Me.alterSectionsField = value
            Me.RaisePropertyChanged("AlterSections")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Six arrays, one per kind of section change, each written as repeated sibling elements named
''' after its property; Order fixes the sequence AddSection, AlterDataFormSection,
''' AlterDataListSection, AlterReportSection, AlterCustomComponentSection, AlterDashboardSection.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class AlterSectionsDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private addSectionField() As AddSectionDescriptor
    
    Private alterDataFormSectionField() As AlterDataFormSectionDescriptor
    
    Private alterDataListSectionField() As AlterDataListSectionDescriptor
    
    ''' <summary>
    ''' Holds AlterReportSectionDescriptor items, each naming its own SectionID and ReportID.
    ''' </summary>
    Private alterReportSectionField() As AlterReportSectionDescriptor
    
    Private alterCustomComponentSectionField() As AlterCustomComponentSectionDescriptor
    
    Private alterDashboardSectionField() As AlterDashboardSectionDescriptor
    
    <System.Xml.Serialization.XmlElementAttribute("AddSection", Order:=0)>  _
    Public Property AddSection() As AddSectionDescriptor()
        Get
            Return Me.addSectionField
        End Get
        Set
            ' Replacing the array raises one AddSection notification; resizing or editing the
            ' existing array in place raises none.
            Me.addSectionField = value
            Me.RaisePropertyChanged("AddSection")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AlterDataFormSection", Order:=1)>  _
    Public Property AlterDataFormSection() As AlterDataFormSectionDescriptor()
        Get
            Return Me.alterDataFormSectionField
        End Get
        Set
            Me.alterDataFormSectionField = value
            Me.RaisePropertyChanged("AlterDataFormSection")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AlterDataListSection", Order:=2)>  _
    Public Property AlterDataListSection() As AlterDataListSectionDescriptor()
        Get
            Return Me.alterDataListSectionField
        End Get
        Set
            Me.alterDataListSectionField = value
            Me.RaisePropertyChanged("AlterDataListSection")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AlterReportSection", Order:=3)>  _
    Public Property AlterReportSection() As AlterReportSectionDescriptor()
        Get
            Return Me.alterReportSectionField
        End Get
        Set
            Me.alterReportSectionField = value
            Me.RaisePropertyChanged("AlterReportSection")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AlterCustomComponentSection", Order:=4)>  _
    Public Property AlterCustomComponentSection() As AlterCustomComponentSectionDescriptor()
        Get
            Return Me.alterCustomComponentSectionField
        End Get
        Set
            Me.alterCustomComponentSectionField = value
            Me.RaisePropertyChanged("AlterCustomComponentSection")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AlterDashboardSection", Order:=5)>  _
    Public Property AlterDashboardSection() As AlterDashboardSectionDescriptor()
        Get
            Return Me.alterDashboardSectionField
        End Get
        Set
            Me.alterDashboardSectionField = value
            Me.RaisePropertyChanged("AlterDashboardSection")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Wraps a complete SectionType with a Sequence attribute, so an added section is stored in full
''' beside an integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class AddSectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private sectionField As SectionType
    
    ''' <summary>
    ''' Starts at 0, the DefaultValue, so Sequence is written only when nonzero; any Integer,
    ''' negatives included, is stored unchecked.
    ''' </summary>
    Private sequenceField As Integer = 0
    
    ''' <summary>
    ''' A Nothing Section writes no Section element, so the descriptor then carries only its
    ''' Sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Section() As SectionType
        Get
            Return Me.sectionField
        End Get
        Set
            Me.sectionField = value
            Me.RaisePropertyChanged("Section")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' One section: a single typed content object in Item, optional context, actions and help key, plus
''' attributes for identity, caption and display.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class SectionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed Object because it holds one of nine section classes; only the types listed on Item
    ''' below can be written or read.
    ''' </summary>
    Private itemField As Object
    
    Private sectionContextField As SectionContext
    
    Private actionsField() As PageActionType
    
    Private helpKeyField As String
    
    Private idField As System.Guid
    
    Private captionField As String
    
    ''' <summary>
    ''' Visible and HideCaption are strings, not Booleans, so any text is kept exactly as written
    ''' and nothing here parses it; each starts equal to its DefaultValue, so untouched objects
    ''' write neither attribute.
    ''' </summary>
    Private visibleField As String = "True"
    
    Private hideCaptionField As String = "False"
    
    ''' <summary>
    ''' Starts equal to the DefaultValue on CaptionResourceKey, so the attribute is written only
    ''' after a different key is assigned.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Starts as Block to match the DefaultValue, so DisplayStyle is written only for other
    ''' SectionDisplayStyle values.
    ''' </summary>
    Private displayStyleField As SectionDisplayStyle = SectionDisplayStyle.Block
    
    ''' <summary>
    ''' Each XmlElementAttribute maps a class to an element name: on write the runtime type of Item
    ''' picks the name, e.g. a DashboardSection becomes a Dashboard element; on read the name picks
    ''' the class to build. Any other type makes serialization throw. All share Order 0 because they
    ''' fill one choice slot ahead of SectionContext.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RelationshipMap", GetType(RelationshipMapSection), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("UIWidget", GetType(UIWidgetSection), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CustomComponent", GetType(CustomComponentSectionType), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("DataForm", GetType(DataFormSectionType), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Dashboard", GetType(DashboardSection), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("WebPage", GetType(WebPageSection), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Report", GetType(ReportSectionType), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Calendar", GetType(CalendarSection), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("DataList", GetType(DataListSectionType), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Accepts any object with no type check; an unlisted type is only rejected later, when
            ' the serializer runs.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SectionContext() As SectionContext
        Get
            Return Me.sectionContextField
        End Get
        Set
            Me.sectionContextField = value
            Me.RaisePropertyChanged("SectionContext")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the flat arrays elsewhere, this array is wrapped: one Actions element containing an
    ''' Action element per entry; IsNullable False makes Nothing entries produce no Action element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property Actions() As PageActionType()
        Get
            Return Me.actionsField
        End Get
        Set
            Me.actionsField = value
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing HelpKey writes no element; Order 3 keeps it last among the child elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, since a Guid cannot be Nothing and carries no DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no DefaultValue, so any non-Nothing caption is written and a Nothing caption leaves the
    ''' attribute out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
            Me.RaisePropertyChanged("Caption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property Visible() As String
        Get
            ' Returns the raw text, so callers must interpret values such as True themselves; case
            ' and spelling are not normalized.
            Return Me.visibleField
        End Get
        Set
            Me.visibleField = value
            Me.RaisePropertyChanged("Visible")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("False")>  _
    Public Property HideCaption() As String
        Get
            Return Me.hideCaptionField
        End Get
        Set
            Me.hideCaptionField = value
            Me.RaisePropertyChanged("HideCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property CaptionResourceKey() As String
        Get
            Return Me.captionResourceKeyField
        End Get
        Set
            Me.captionResourceKeyField = value
            Me.RaisePropertyChanged("CaptionResourceKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(SectionDisplayStyle.Block)>  _
    Public Property DisplayStyle() As SectionDisplayStyle
        Get
            Return Me.displayStyleField
        End Get
        Set
            Me.displayStyleField = value
            Me.RaisePropertyChanged("DisplayStyle")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Holds an ID and a DefaultDate attribute; DefaultDate is free text with no DefaultValue, written
''' whenever not Nothing and never parsed here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class CalendarSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    Private defaultDateField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultDate() As String
        Get
            Return Me.defaultDateField
        End Get
        Set
            Me.defaultDateField = value
            Me.RaisePropertyChanged("DefaultDate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same local-copy pattern; CalendarSection and the other section classes each keep their
        ' own event, so listening to a SectionType does not report changes made inside its Item.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Holds an ID and an IsScrollable flag that defaults to True, the reverse of the same-named flag
''' on DataFormSectionType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class DashboardSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Starts True to equal its DefaultValue, so the serializer writes IsScrollable only when it is
    ''' False, and a document without it reads back as True.
    ''' </summary>
    Private isScrollableField As Boolean = true
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IsScrollable() As Boolean
        Get
            Return Me.isScrollableField
        End Get
        Set
            Me.isScrollableField = value
            Me.RaisePropertyChanged("IsScrollable")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Holds an ID plus ShowBorder and IsScrollable flags, both False by default and written only when
''' True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Class DataFormSectionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    Private showBorderField As Boolean = false
    
    ''' <summary>
    ''' Kept in step with the DefaultValue(False) below; changing one without the other would make
    ''' absent attributes read back differently from what an untouched object holds.
    ''' </summary>
    Private isScrollableField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowBorder() As Boolean
        Get
            Return Me.showBorderField
        End Get
        Set
            Me.showBorderField = value
            Me.RaisePropertyChanged("ShowBorder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsScrollable() As Boolean
        Get
            Return Me.isScrollableField
        End Get
        Set
            ' Like every setter in these classes, stores first and notifies second, so a handler
            ' reading IsScrollable sees the new value.
            Me.isScrollableField = value
            Me.RaisePropertyChanged("IsScrollable")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
