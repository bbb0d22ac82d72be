' Wraps form metadata for export parameters in bb_dorvetec_configurationdata.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ExportParametersFormMetaDataType

    ''' <summary>
    ''' The FormMetaData child is qualified by bb_dorvetec_commontypes rather than this type's
    ''' namespace, so readers must match it in that namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", _
                                                  Namespace:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

End Class
