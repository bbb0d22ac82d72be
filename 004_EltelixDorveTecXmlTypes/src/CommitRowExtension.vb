' Pairs the commit settings for adding rows and for editing rows as AddRow and EditRow child
' elements; either may be null, which leaves its element out.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CommitRowExtension
    
    Public AddRow As CommitAddRowExtension
    
    Public EditRow As CommitEditRowExtension
End Class
