' Describes the batch duplicate-record check as plain data classes that XmlSerializer reads and
' writes. BatchDuplicateRecordCheckType extends the common check and holds the types below as
' child objects: messages for each match outcome, bulk-add actions and an auto-match block. Fields
' marked XmlAttribute become attributes, and all other fields become child elements qualified with
' the bb_dorvetec_batchtype namespace. None of the classes has methods or validation. A missing
' child element leaves its field Nothing, and a missing value-type attribute leaves that field at
' its type default.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel


''' <summary>
''' Listed in the XmlInclude attributes on DuplicateRecordCheckType, so it can appear wherever the
''' base type is declared. Its own child elements use the bb_dorvetec_batchtype namespace. There are
''' three message fields, one each for no match, a single match and multiple matches.
''' </summary>
<Serializable(),
  XmlType(Namespace:="bb_dorvetec_batchtype"),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
  System.Diagnostics.DebuggerStepThroughAttribute()>
Public Class BatchDuplicateRecordCheckType
    Inherits DuplicateRecordCheckType

    ''' <remarks/>
    Public NoMatchMsg As DuplicateRecordMessage

    ''' <remarks/>
    Public SingleMatchMsg As DuplicateRecordMessage

    ''' <remarks/>
    Public MultipleMatchesMsg As DuplicateRecordMessage

    ''' <remarks/>
    Public BulkAddDuplicateRecordCheck As BulkAddDuplicateRecordCheckType

    ''' <remarks/>
    Public AutoMatch As BatchDuplicateRecordCheckAutoMatchType

    ''' <remarks/>
    <XmlAttribute()> _
    Public IdentifiedDuplicateActionToPerform As BatchDuplicateRecordIdentifiedActionToPerformType

    ''' <remarks/>
    <XmlAttribute()> _
    Public LinkFieldID As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public DuplicateMatchThresholdField As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public NextDuplicateRecordField As String

End Class

''' <summary>
''' Shared by the NoMatchMsg, SingleMatchMsg and MultipleMatchesMsg elements. Neither attribute has
''' a DefaultValue, so each is written when set and dropped when Nothing. A non-Nothing message with
''' both attributes Nothing is still written, as an empty element.
''' </summary>
<Serializable(),
  XmlType(Namespace:="bb_dorvetec_batchtype"),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
  System.Diagnostics.DebuggerStepThroughAttribute()>
Public Class DuplicateRecordMessage

    ''' <remarks/>
    <XmlAttribute()> _
    Public MessageText As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public MessageTextResourceKey As String

End Class

''' <summary>
''' Gives one action per outcome, matching the three message fields of the batch check. Each action
''' is a child element, so an outcome with no element leaves its field Nothing rather than falling
''' back to a default action.
''' </summary>
<Serializable(),
  XmlType(Namespace:="bb_dorvetec_batchtype"),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
  System.Diagnostics.DebuggerStepThroughAttribute()>
Public Class BulkAddDuplicateRecordCheckType

    ''' <remarks/>
    Public NoMatch As BulkAddDuplicateRecordActionType

	''' <remarks/>
    Public SingleMatch As BulkAddDuplicateRecordActionType

	''' <remarks/>
    Public MultipleMatches As BulkAddDuplicateRecordActionType

End Class

''' <summary>
''' ActionType has no DefaultValue, so it is always written as an attribute. When the attribute is
''' absent on read, the field keeps the enum field's default.
''' </summary>
<Serializable(),
  XmlType(Namespace:="bb_dorvetec_batchtype"),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
  System.Diagnostics.DebuggerStepThroughAttribute()>
Public Class BulkAddDuplicateRecordActionType

    ''' <remarks/>
    <XmlAttribute()> _
    Public ActionType As BulkAddDuplicateRecordActionToPerformType

End Class


''' <summary>
''' OverallMatchThresholdFormFieldID pairs a DefaultValue with an identical initializer. On write,
''' the attribute is omitted when the value is OVERALLMATCHTHRESHOLD, and on read its absence
''' restores that same value, so both must change together. The two Guid attributes have no
''' DefaultValue and are always written. UIAddIn and RaiseExceptions are child elements.
''' </summary>
<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_batchtype"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class BatchDuplicateRecordCheckAutoMatchType

    ''' <remarks/>
    Public UIAddIn As ComponentIdentifier


	''' <remarks/>
	Public RaiseExceptions As RaiseExceptionForAutoMatchesType

    ''' <remarks/>
    <XmlAttribute()> _
    Public AutoMatchThresholdDataFormID As Guid

    ''' <remarks/>
    <XmlAttribute()> _
    Public AutoMatchThresholdFormFieldID As String

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue("OVERALLMATCHTHRESHOLD")> _
    Public OverallMatchThresholdFormFieldID As String = "OVERALLMATCHTHRESHOLD"

	''' <remarks/>
	<XmlAttribute()> _
	Public SearchResultScoreColumn As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public SaveAutoMatchDataFormID As Guid

    ''' <remarks/>
    <XmlAttribute()> _
    Public SaveAutoMatchDataFormMatchedFieldID As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public RaiseExceptionForAutoMatchesFieldID As String

End Class

''' <summary>
''' Appears under the auto-match block as the RaiseExceptions element. RaiseExceptionDataListID is a
''' Guid and is always written, while the three string attributes are dropped when Nothing.
''' </summary>
<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class RaiseExceptionForAutoMatchesType

    ''' <remarks/>
    <XmlAttribute()> _
    Public RaiseExceptionDataListID As Guid

    ''' <remarks/>
    <XmlAttribute()> _
    Public BatchRowFieldID As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public AutoMatchRecordFieldID As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public RaiseExceptionColumn As String

End Class
