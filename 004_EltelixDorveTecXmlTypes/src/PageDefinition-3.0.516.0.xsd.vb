' These are the XML-serializable page-definition types: a tab that holds child tabs, sections and
' display zones, a group of actions, and a navigation tree bound to a context. The `XmlSerializer`
' fills the public fields from XML in the page-definition namespace. The helper methods then look
' up children by Guid with linear scans. Each lookup returns the first match or Nothing.
' `ContextType` maps the runtime type of the navigation context's item to a context kind and falls
' back to page context.
Option Strict On
Option Explicit On

Imports System


''' <summary>
''' A tab can hold further tabs, sections and display zones, so a page forms a tree. `Visible` is
''' stored as text rather than a Boolean, and when a `DefaultValue` attribute equals the field
''' value, the serializer leaves that attribute out of the XML.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlType([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>  _
Public Class PageTab
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tab", IsNullable:=false)>  _
    Public Tabs() As PageTab
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Section", IsNullable:=false)>  _
    Public Sections() As SectionType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("DisplayZone", IsNullable:=false)>  _
    Public DisplayZones() As PageDisplayZoneType
    
    '''<remarks/>
    Public HelpKey As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Caption As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Visible As String = "True"
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public ImageKey As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public CaptionResourceKey As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public LayoutUrl As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(LayoutModeType.None)>  _
    Public LayoutMode As LayoutModeType = LayoutModeType.None

    ''' <summary>
    ''' Searches only the immediate `Tabs` array. Neither this tab nor grandchild tabs are checked,
    ''' so a tab two levels down is not found.
    ''' </summary>
    Public Function GetTabByID(ByVal tabID As Guid) As PageTab
        If Not Me.Tabs Is Nothing Then
            For Each Tab As PageTab In Me.Tabs
                ' `Guid` equality compares the full value. If duplicate IDs exist, the earlier tab
                ' in document order wins.
                If Tab.ID = tabID Then
                    Return Tab
                End If
            Next
        End If
        ' Reached when `Tabs` is Nothing or no child has the ID, so callers must handle Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' The search is chosen by whether child tabs exist. With `Tabs` present, only the sections of
    ''' the direct child tabs are scanned, and this tab's own `Sections` are ignored. Without
    ''' `Tabs`, only the own `Sections` are scanned. For example, a tab with one child tab and two
    ''' own sections can never return those two own sections.
    ''' </summary>
    Public Function GetSectionByID(ByVal sectionID As Guid) As SectionType
        If Not Me.Tabs Is Nothing Then
            For Each Tab As PageTab In Me.Tabs
                ' A child tab may carry no sections; skipping it avoids iterating a Nothing array.
                If Not Tab.Sections Is Nothing Then
                    For Each Section As SectionType In Tab.Sections
                        If Section.ID = sectionID Then
                            Return Section
                        End If
                    Next
                End If
            Next
        ElseIf Not Me.Sections Is Nothing Then
            ' This branch runs only when `Tabs` is Nothing, even if `Sections` is also Nothing, in
            ' which case nothing is searched.
            For Each Section As SectionType In Me.Sections
                If Section.ID = sectionID Then
                    Return Section
                End If
            Next
        End If

        ' Returned when no section in the searched set has the ID.
        Return Nothing
    End Function

End Class


''' <summary>
''' Wraps the actions of a page in one XML element whose children are named `Action`.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ActionGroup
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Actions() As PageActionType

    ''' <summary>
    ''' Linear scan of `Actions` that returns the first action with a matching ID, or Nothing when
    ''' the array is absent or has no match.
    ''' </summary>
    Public Function GetActionByID(ByVal actionID As Guid) As PageActionType
        If Not Me.Actions Is Nothing Then
            For Each Action As PageActionType In Me.Actions
                If Action.ID = actionID Then
                    Return Action
                End If
            Next
        End If
        Return Nothing
    End Function
End Class


''' <summary>
''' `Caption` defaults to "Navigation" and `Visible` to "True"; both are omitted from the XML while
''' they keep those values.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageNavigationTree
    
    '''<remarks/>
    Public Context As SectionContext

    ' Custom routine to determine the type of context the Navigation section is using.
    Public ReadOnly Property ContextType() As SectionType.PageSectionContextType
        Get
            ' A missing `Context` element is treated as page context, so callers always get a
            ' kind.
            If Me.Context Is Nothing Then
                Return SectionType.PageSectionContextType.PageContext
            End If

            ' `TypeOf` also matches derived classes, so the order of these three checks decides
            ' the kind for any subclass.
            If TypeOf (Context.Item) Is XmlTypes.PageContext Then
                Return SectionType.PageSectionContextType.PageContext
            ElseIf TypeOf (Context.Item) Is XmlTypes.PageExpressionFieldContext Then
                Return SectionType.PageSectionContextType.PageExpressionField
            ElseIf TypeOf (Context.Item) Is XmlTypes.ExpressionContext Then
                Return SectionType.PageSectionContextType.Expression
            End If

            ' An item of any other type, or no item at all, also falls back to page context.
            Return SectionType.PageSectionContextType.PageContext
        End Get
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("Navigation")>  _
    Public Caption As String = "Navigation"
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ImageKey As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Visible As String = "True"
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataListID As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public CaptionResourceKey As String = ""
End Class
