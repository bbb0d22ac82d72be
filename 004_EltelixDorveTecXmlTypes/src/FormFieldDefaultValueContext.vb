' Holds the source of a value as one of four XML choice elements stored in Item. ContextType maps
' Item's runtime type to an enum so callers can dispatch without casting.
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
Public Class FormFieldDefaultValueContext

#Region "Fields"
    ''' <summary>
    ''' Unlike ActionContext.Item, there is no SearchListReturnValue element, so a
    ''' SearchListDescriptor has no element name here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext)), _
     System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext)), _
     System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext)), _
     System.Xml.Serialization.XmlElementAttribute("SectionField", GetType(SectionFieldContext))> _
    Public Item As Object
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns None for Nothing and for any object outside the four mapped types, for example a
    ''' SearchListDescriptor assigned in code.
    ''' </summary>
    Public ReadOnly Property ContextType As FormFieldDefaultValueContextType
        Get
            If (Item Is Nothing) Then Return FormFieldDefaultValueContextType.None
            If TypeOf Item Is PageContext Then
                Return FormFieldDefaultValueContextType.PageContext
            ElseIf TypeOf Item Is PageExpressionFieldContext Then
                Return FormFieldDefaultValueContextType.PageExpressionField
            ElseIf TypeOf Item Is SectionFieldContext Then
                Return FormFieldDefaultValueContextType.SectionField
            ElseIf TypeOf Item Is ExpressionContext Then
                Return FormFieldDefaultValueContextType.Expression
            Else
                Return FormFieldDefaultValueContextType.None
            End If
        End Get
    End Property

#End Region

#Region "Enums"
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public Enum FormFieldDefaultValueContextType As Integer
        ''' <summary>
        ''' The shared members have the same numbers as in ActionContextType (PageContext 1 through
        ''' Expression 4), but the two enums are separate types, so converting between them needs an
        ''' explicit cast.
        ''' </summary>
        None = 0
        PageContext = 1
        PageExpressionField = 2
        SectionField = 3
        Expression = 4
    End Enum
#End Region

End Class
