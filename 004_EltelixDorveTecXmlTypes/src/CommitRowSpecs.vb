' Holds the data form templates for committing rows: a BatchRowSpec for adds and a
' BatchEditRowSpec, which also carries an EditLoadField, for edits.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CommitRowSpecs

    Public CommitRowAddDataFormTemplate As BatchRowSpec

    Public CommitRowEditDataFormTemplate As BatchEditRowSpec

End Class
