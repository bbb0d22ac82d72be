Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml
Imports System.Xml.Serialization



''' <summary>
''' Every switch defaults to False. The serializer omits a switch still at False, so an empty
''' ProductConfig element leaves every switch False.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_productconfig"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_productconfig", IsNullable:=false)>  _
Public NotInheritable Class ProductConfig
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoRecordSecurity As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoExtensionModuleProbing As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoVirtualPathProviders As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoScheduleHeartbeat As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoDataFormExtensions As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoWebShell As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoWebDashboard As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ByPassAppInitialize As Boolean = false

    ''' <summary>
    ''' The one and only entry point for exporting to XML.
    ''' </summary>
    ''' <returns>
    ''' Exports this object to its XML representation.
    ''' </returns>
    Public Overrides Function ToString() As String
        ' ToString returns the full XML, so string concatenation and debugger views serialize
        ' the whole object.
        Return ToXml()
    End Function

    ''' <summary>
    ''' The one and only entry point for exporting to XML.
    ''' </summary>
    ''' <returns>
    ''' Exports this object to its XML representation.
    ''' </returns>
    Public Function ToXml() As String
        Return Common.ObjectToXML(Me)
    End Function


    ''' <summary>
    ''' The one and only entry point for creating this object from XML.
    ''' </summary>
    ''' <param name="xml">
    ''' Pass the XML description of this class.
    ''' </param>
    ''' <returns>
    ''' Returns a populated instance of this class.
    ''' </returns>
    Public Shared Function CreateFromXML(ByVal xml As String) As ProductConfig
        ' Unlike the validating QueryViewSpec load, no schema set is passed here.
        Return Common.CreateFromXML(Of ProductConfig)(xml)
    End Function
End Class
