' Extends SPCatalogImplementation with an ExpectedDBExceptions child element, and SPAddDataForm
' uses this type for its SaveImplementation.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' Inherited members serialize as the base class declares, and the added element is qualified with
''' bb_dorvetec_commontypes.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class SPUpdateDataForm
    Inherits SPCatalogImplementation

    '''<remarks/>
    Public ExpectedDBExceptions As ExpectedDBExceptions

End Class
