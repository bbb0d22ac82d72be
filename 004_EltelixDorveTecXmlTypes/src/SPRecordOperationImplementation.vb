Imports System.Xml.Serialization

''' <summary>
''' Serializable XML holder pairing a catalog implementation with optional expected database
''' exceptions, in the bb_dorvetec_recordoperation namespace.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_recordoperation"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class SPRecordOperationImplementation

    ''' <summary>
    ''' Written as a child element of the same name; when Nothing, the element is left out.
    ''' </summary>
    Public SPOperationImplementation As SPCatalogImplementation

    ''' <summary>
    ''' Optional. When Nothing, no ExpectedOperationDBExceptions element is written.
    ''' </summary>
    Public ExpectedOperationDBExceptions As ExpectedDBExceptions
End Class
