' Describes how an ID set joins to a table or alias through an ID column, with OrderByIDSet,
' JoinType, UseAsOfDate and ExecuteAs options. All members are attributes; each option's
' DefaultValue equals its initializer, so a default is left out when written and restored by the
' initializer when absent on read.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class IDSetJoin

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public JoinTableNameOrAlias As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IDColumnName As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute(False)> _
    Public OrderByIDSet As Boolean = False

    ''' <summary>
    ''' Only a value other than IDSetJoinType.Inner appears in the output; Inner itself is never
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute(IDSetJoinType.Inner)> _
    Public JoinType As IDSetJoinType = IDSetJoinType.Inner

    <DefaultValueAttribute(False)> _
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public UseAsOfDate As Boolean = False

    ''' <summary>
    ''' Same rule as JoinType: Owner is omitted on write, and any other value is written out.
    ''' </summary>
    <DefaultValueAttribute(IDSetJoinExecuteAsType.Owner)> _
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ExecuteAs As IDSetJoinExecuteAsType = IDSetJoinExecuteAsType.Owner
End Class
