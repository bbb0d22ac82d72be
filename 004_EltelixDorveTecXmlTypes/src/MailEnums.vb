Option Strict On
Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' FieldID is written as an attribute only when it is not Nothing. This type belongs to
''' bb_dorvetec_commontypes, not the page-model or calendar namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")> _
Public Class FormFieldLastUpdatedSource

    ''' <remarks/>
    <XmlAttributeAttribute()> Public FieldID As String

End Class

''' <summary>
''' ID is a Guid with no Specified flag, so it is always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")> _
Public Class OlapDataSourceLastUpdatedSource

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> Public ID As System.Guid

End Class
 
