' Holds a parameter value's source as one of four XML choice elements in Item, and ContextType
' maps Item's runtime type to an enum. The enum has no None member, so an empty or unmapped Item
' is reported as PageContext.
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
Public Class ParameterValueContext

#Region "Fields"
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

#Region "Public Read-Only Properties"
    ''' <summary>
    ''' There is no Nothing check: TypeOf on Nothing is False in every test, so Item = Nothing falls
    ''' to the Else branch and returns PageContext, the same answer as a real PageContext. Callers
    ''' that must tell these apart have to test Item directly.
    ''' </summary>
    Public ReadOnly Property ContextType() As ParameterValueContextType
        Get
            If (TypeOf Item Is PageContext) Then
                Return ParameterValueContextType.PageContext
            ElseIf TypeOf Item Is PageExpressionFieldContext Then
                Return ParameterValueContextType.PageExpressionField
            ElseIf TypeOf Item Is SectionFieldContext Then
                Return ParameterValueContextType.SectionField
            ElseIf TypeOf Item Is ExpressionContext Then
                Return ParameterValueContextType.Expression
            Else
                Return ParameterValueContextType.PageContext
            End If
        End Get
    End Property
#End Region

#Region "Enums"
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public Enum ParameterValueContextType As Integer
        ''' <summary>
        ''' Numbering starts at 0 here, so each shared name is one lower than in ActionContextType;
        ''' PageContext is 0 here but 1 there.
        ''' </summary>
        PageContext = 0
        PageExpressionField = 1
        SectionField = 2
        Expression = 3
    End Enum
#End Region

End Class
