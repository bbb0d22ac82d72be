' Holds one context value in the single Item field, with the XML element name deciding which of
' five classes the serializer creates, plus an optional ID mapper descriptor. ContextType reads
' the choice back by testing Item's runtime type, so callers can branch on an enum instead of
' casting Item themselves.
#Region "using statements"

Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization

#End Region

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
Public Class ActionContext

#Region "Fields"

    ''' <summary>
    ''' Each element name maps to one listed type; for example, a PageContextID element deserializes
    ''' to a PageContext instance and a SearchListReturnValue element to a SearchListDescriptor.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext)), _
     System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext)), _
     System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext)), _
     System.Xml.Serialization.XmlElementAttribute("SearchListReturnValue", GetType(SearchListDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("SectionField", GetType(SectionFieldContext))> _
    Public Item As Object

    Public IDMapperDescriptor As IDMapperDescriptor

#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The tests run in a fixed order and the first match wins; Item = Nothing, or an object of a
    ''' type not listed above, yields None.
    ''' </summary>
    Public ReadOnly Property ContextType As ActionContextType
        Get
            If (Item Is Nothing) Then Return ActionContextType.None
            If (TypeOf Item Is PageContext) Then
                Return ActionContextType.PageContext
            ElseIf TypeOf Item Is PageExpressionFieldContext Then
                Return ActionContextType.PageExpressionField
            ElseIf TypeOf Item Is SectionFieldContext Then
                Return ActionContextType.SectionField
            ElseIf TypeOf Item Is ExpressionContext Then
                Return ActionContextType.Expression
            ElseIf TypeOf Item Is SearchListDescriptor Then
                Return ActionContextType.SearchListReturnValue

            Else
                Return ActionContextType.None
            End If
        End Get
    End Property

#End Region

#Region "Enums"
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public Enum ActionContextType As Integer
        ''' <summary>
        ''' None (0) is the default of an unassigned enum variable and is also what ContextType
        ''' reports for an empty Item.
        ''' </summary>
        None = 0
        PageContext = 1
        PageExpressionField = 2
        SectionField = 3
        Expression = 4
        SearchListReturnValue = 5
    End Enum
#End Region

End Class
