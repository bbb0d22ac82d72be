' Root XML type whose element is named StaticParameters and which wraps an array of Param entries.
' CreateFromXML deserializes it through the shared Common helper.
#Region "using statements"

Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization

#End Region

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
System.Xml.Serialization.XmlRootAttribute("StaticParameters", Namespace:="bb_dorvetec_commontypes", IsNullable:=False)> _
Public Class ParameterValueObjectList

#Region "Fields"
    ''' <summary>
    ''' With IsNullable False, a Nothing entry is not written as a nil Param element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Param", IsNullable:=False)> _
    Public ParameterList() As ParameterValue
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Public Methods..."
    ''' <summary>
    ''' Passes no schema set, unlike the validating path of FormMetaData.CreateFromXML, and runs no
    ''' cross-reference checks.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String) As ParameterValueObjectList
        Return Common.CreateFromXML(Of ParameterValueObjectList)(xml)
    End Function

#End Region
End Class
