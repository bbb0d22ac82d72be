Option Strict On
Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' Adds no members. It exists so a distinct type in the bb_dorvetec_adddataformtemplate namespace can
''' be named by xsi:type, and it is listed in the XmlInclude attributes on DuplicateRecordCheckType.
''' </summary>
<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_adddataformtemplate"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class AddFormDuplicateRecordCheckType
    Inherits DuplicateRecordCheckType

End Class

''' <summary>
''' SaveImplementation is an SPUpdateDataForm, so it also carries the ExpectedDBExceptions element.
''' </summary>
<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_adddataformtemplate"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class SPAddDataForm

    ''' <remarks/>
    Public LoadImplementation As SPCatalogImplementation

    ''' <remarks/>
    Public SaveImplementation As SPUpdateDataForm

End Class
