' Wraps the relationship map's data source element, whose single DataList child is deserialized
' into Item. DataSourceType always reports DataList whatever Item holds, and DataList returns Item
' unchanged, Nothing included. XmlSerializer skips both read-only properties.
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap")>  _
Partial Public NotInheritable Class RelationshipMapDataSource

    <System.Xml.Serialization.XmlElementAttribute("DataList")> _
    Public Item As RelationshipMapDataListDataSource

    Public Sub New()
        MyBase.New()
    End Sub

    Public ReadOnly Property DataSourceType() As RelationshipMapDataSourceType
        Get
            Return Global.Eltelix.DorveTec.XmlTypes.RelationshipMapDataSourceType.DataList
        End Get
    End Property

    Public ReadOnly Property DataList() As RelationshipMapDataListDataSource
        Get
            Return Item
        End Get
    End Property

End Class
