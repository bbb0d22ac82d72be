' Describes an action that opens a report with parameter values, as XmlSerializer classes.
' ShowReportActionDescriptor can be a root element named ShowReport. Each ParameterValueDescriptor
' pairs a parameter ID with a value context.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel


''' <summary>
''' ParameterValues serializes as a ParameterValues wrapper with one ParameterValue child per entry.
''' The Boolean and ExportType attributes are written only when they differ from their initializers.
''' So DisplayToolbar appears only as False, the other flags only as True, and ExportType only when
''' it is not none.
''' </summary>
<Serializable(),
XmlType(Namespace:="bb_dorvetec_commontypes"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    XmlRootAttribute("ShowReport", Namespace:="bb_dorvetec_commontypes", IsNullable:=false)> _
Public Class ShowReportActionDescriptor

    ''' <remarks/>
    <XmlArrayItem("ParameterValue", IsNullable:=False)> _
    Public ParameterValues() As ParameterValueDescriptor

    ''' <remarks/>
    <XmlAttribute()> _
    Public ReportID As Guid

    ''' <remarks/>
    <XmlAttribute()> _
    Public Caption As String

    ''' <remarks/>
    <XmlAttribute(), DefaultValue(False)> _
    Public ShowInNewWindow As Boolean = False

    ''' <remarks/>
    <XmlAttribute(), DefaultValue(False)> _
    Public DisplayPromptArea As Boolean = False

    ''' <remarks/>
    <XmlAttribute(), DefaultValue(False)> _
    Public DisplayDocumentMap As Boolean = False

    ''' <remarks/>
    <XmlAttribute(), DefaultValue(True)> _
    Public DisplayToolbar As Boolean = True

    ''' <remarks/>
    <XmlAttribute(), DefaultValue(Global.Eltelix.DorveTec.XmlTypes.ExportType.none)> _
    Public ExportType As ExportType = Global.Eltelix.DorveTec.XmlTypes.ExportType.none

    ''' <remarks/>
    <XmlAttribute(), DefaultValue("")> _
    Public CaptionResourceKey As String = ""

End Class

''' <summary>
''' ID is an attribute naming the report parameter, and Value is a child element holding its
''' context.
''' </summary>
<Serializable(),
XmlType(Namespace:="bb_dorvetec_commontypes"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ParameterValueDescriptor

    ''' <remarks/>
    Public Value As ParameterValueContext

    ''' <remarks/>
    <XmlAttribute()> _
    Public ID As String

End Class
