' Serializable holder in the `bb_dorvetec_commontypes` namespace for database constraint
' descriptors and custom exception descriptors. It is written as `Constraints`/`Constraint` and
' `CustomExceptions`/`Exception` element lists, and read back by `CreateFromXML` without schema
' validation.
Option Strict On
Option Explicit On



'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public NotInheritable Class ExpectedDBExceptions
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Constraint", IsNullable:=false)>  _
	Public Constraints() As ConstraintDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Exception", IsNullable:=false)>  _
	Public CustomExceptions() As CustomExceptionDescriptor
	
	''' <remarks/>
	Public Shared Function CreateFromXML(ByVal xml As String) As ExpectedDBExceptions
		' Plain deserialization: no schema set is involved, so malformed XML surfaces as the
		' serializer's own exception.
		Return Common.CreateFromXML(Of ExpectedDBExceptions)(xml)
	End Function
	
End Class
