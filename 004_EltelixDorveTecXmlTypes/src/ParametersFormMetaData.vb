Option Strict On
Option Explicit On

Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")> _
Public Class ParametersFormMetaData

	''' <summary>
	''' The element is in bb_dorvetec_commontypes, not this type's bb_dorvetec_batchtype namespace, so
	''' the XML must qualify it that way.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
	Public FormMetaData As FormMetaData

End Class
