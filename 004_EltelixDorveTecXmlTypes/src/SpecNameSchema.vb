' Declares XML-serializable classes in the bb_dorvetec_task namespace for task wizard metadata.
' TaskWizardInfoType groups an array of wizard references, a single status-info holder and an
' array of dependencies, and each reference or dependency identifies a task by Guid.
' TaskStatusInfoType holds one of two implementation objects, chosen by element name. Two small
' option classes carry captions with resource keys. The classes only carry data.
Option Strict On
Option Explicit On


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TaskWizardInfoType

    ''' <summary>
    ''' Each array is written as a wrapper element with TaskWizard or Dependency children. Nothing
    ''' entries are skipped rather than written as nil, and a Nothing array writes no wrapper
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("TaskWizard", IsNullable:=False)> _
    Public TaskWizardList() As TaskWizardType

    Public TaskStatusInfo As TaskStatusInfoType


    <System.Xml.Serialization.XmlArrayItemAttribute("Dependency", IsNullable:=False)> _
    Public TaskDependencyList() As TaskDependencyType
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TaskWizardType

    ''' <summary>
    ''' Guid attributes are written as text; an XML without ID reads as Guid.Empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid

    ''' <summary>
    ''' Sequence has no default and is always written. Nothing here sorts TaskWizardList by it, so
    ''' the array keeps its XML order.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Sequence As Integer
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TaskStatusInfoType

    ''' <summary>
    ''' The element name selects the runtime type on read: SPTaskStatusInfo gives
    ''' SPCatalogImplementation and CLRTaskStatusInfo gives CLRCatalogImplementation. On write, the
    ''' object's type picks the name, and any other type makes XmlSerializer throw
    ''' InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SPTaskStatusInfo", GetType(SPCatalogImplementation)), System.Xml.Serialization.XmlElementAttribute("CLRTaskStatusInfo", GetType(CLRCatalogImplementation))> _
    Public Item As Object
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TaskDependencyType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TaskID As System.Guid
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TaskPervasiveSearchOptions

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    ''' <summary>
    ''' The resource keys are omitted when empty and read back as empty strings when absent, whereas
    ''' Caption and PlaceholderText read back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PlaceholderText As String

    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public PlaceholderTextResourceKey As String = ""
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TaskGlobalAddMenuOptions

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""

End Class
