' Declares the XML-serializable classes that describe table fields in the bb_dorvetec_table
' namespace: one class per field kind, most inheriting FieldBaseType, plus helper classes for enum
' values, identity settings and check constraints. Each public field marked with
' XmlAttributeAttribute becomes an XML attribute on the type's element, while the EnumValues array
' and the Identity object become child elements. Where a field has both a DefaultValueAttribute
' and an initializer, XmlSerializer skips writing a value equal to the attribute's value, and on
' read a missing attribute leaves the initializer in place. Keeping each such pair equal is what
' lets a value survive a save and reload unchanged. The classes only carry data and declare no
' methods.
Option Strict On
Option Explicit On


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TableSpecBinaryField
    Inherits FieldBaseType
    ''' <summary>
    ''' Name has no DefaultValueAttribute, so XmlSerializer writes it whenever it is not Nothing and
    ''' leaves it Nothing when the XML lacks it. Name behaves this way in every field class here
    ''' except SequenceFieldType.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Required is written only when True, and a missing attribute reads back as the initializer
    ''' False. If only one of the attribute value and the initializer is changed, a saved value can
    ''' flip silently on reload.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False

    ''' <summary>
    ''' Size is omitted when it is 0, so a stored XML cannot distinguish an explicit 0 from an
    ''' absent attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public Size As Integer = 0

    ''' <summary>
    ''' IsUnique follows the same pairing rule: it appears in the XML only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsUnique As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DateWithTimeOffsetFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False


    ''' <summary>
    ''' DefaultValue is kept as raw text with no default attribute, so it is written only when not
    ''' Nothing; this class does not parse it as a date.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultValue As String


    ''' <summary>
    ''' Precision is omitted when it is 3 and reads back as 3 when absent. For example, Precision =
    ''' 0 is written as Precision="0" and stays 0, whereas in TimeFieldType a value of 0 is the
    ''' omitted one.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(3), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Precision As Integer = 3


End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class RowVersionFieldType
    Inherits FieldBaseType
    ''' <summary>
    ''' RowVersionFieldType declares only a Name attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class ImageFieldType
    Inherits FieldBaseType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False


    ''' <summary>
    ''' CreateThumbnail is written only when True; an image field read without it gets False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public CreateThumbnail As Boolean = False

End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class WebAddressFieldType
    Inherits FieldBaseType
    ''' <summary>
    ''' WebAddressFieldType, EmailAddressFieldType and GuidFieldType share the Name, Required and
    ''' IsUnique shape, and each flag is written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public Required As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsUnique As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class EmailAddressFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public Required As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsUnique As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class XMLFieldType
    Inherits FieldBaseType

    ''' <summary>
    ''' XMLFieldType declares only Name and Required; Required is omitted when False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TextFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Length has no DefaultValueAttribute, so it is always written, 0 included. An XML without it
    ''' reads as 0.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Length As Integer

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public Required As Boolean = False


    ''' <summary>
    ''' DefaultValue is uninterpreted text. DefaultIsFunction is a separate attribute, and this
    ''' class never checks the two against each other.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultValue As String

    ''' <summary>
    ''' DefaultIsFunction is written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public DefaultIsFunction As Boolean = False

    ''' <summary>
    ''' IsUnique is omitted when False, like the other uniqueness flags here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsUnique As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class EncryptedFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' PlainTextLength has no default attribute and is always written; an XML lacking it reads as
    ''' 0.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PlainTextLength As Integer


    ''' <summary>
    ''' SupportsSearch is written only when True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SupportsSearch As Boolean = False
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class EnumFieldType
    Inherits FieldBaseType

    ''' <summary>
    ''' Without XmlAttributeAttribute, the array becomes an EnumValues child element holding one
    ''' EnumValue element per entry. IsNullable:=False means Nothing entries are not written as nil
    ''' elements. A Nothing array writes no EnumValues element, and reading XML without that element
    ''' leaves the field Nothing rather than an empty array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("EnumValue", IsNullable:=False)> _
    Public EnumValues() As EnumValueType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' DefaultValue is a Byte, so it accepts only 0 to 255, and an out-of-range or non-numeric XML
    ''' value makes deserialization fail. It has no default attribute and is always written, and
    ''' nothing here checks that it matches an ID in EnumValues.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultValue As Byte

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsUnique As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class EnumValueType
    ''' <summary>
    ''' ID is a Byte, so values above 255 or non-numeric text fail on read. Nothing here enforces
    ''' unique IDs within one EnumValues list.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Byte

    ''' <summary>
    ''' Translation is written only when not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Translation As String
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TableSpecYearField
    Inherits FieldBaseType

    ''' <summary>
    ''' TableSpecYearField declares only Name and Required; Required is omitted when False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class SequenceFieldType
    Inherits FieldBaseType

    ''' <summary>
    ''' The initializer is "SEQUENCE", but Name has no DefaultValueAttribute, so it is always
    ''' written. XML without a Name attribute yields "SEQUENCE" instead of Nothing, unlike every
    ''' other Name here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String = "SEQUENCE"
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class NumberFieldType
    Inherits FieldBaseType

    ''' <summary>
    ''' Identity carries no XmlAttributeAttribute, so it is serialized as a child Identity element.
    ''' Nothing writes no element, and XML without that element leaves Identity Nothing.
    ''' </summary>
    Public Identity As IdentityType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Type is an enum-valued attribute, which XmlSerializer writes as the member's XML name rather
    ''' than its number.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(2), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Type As NumericEnumType = NumericEnumType.int

    ''' <summary>
    ''' The (Type, String) form of DefaultValueAttribute converts "0" into a Long, so the stored
    ''' default has the same type as the field. DefaultValue is omitted when 0.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0"), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultValue As Long = 0

End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class IdentityType

    ''' <summary>
    ''' Seed and Increment are each omitted when 1. An IdentityType left at its initial values
    ''' therefore serializes as an empty Identity element, yet reads back as a non-Nothing object
    ''' with Seed 1, Increment 1 and IsUnique True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "1")> _
    Public Seed As Long = 1

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "1")> _
    Public Increment As Long = 1

    ''' <summary>
    ''' IsUnique defaults to True here, the reverse of the field classes, so only IsUnique="false"
    ''' ever appears in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public IsUnique As Boolean = True
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class MoneyFieldType
    Inherits FieldBaseType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Decimal cannot be an attribute argument, so the default is given as a type plus the string
    ''' "0", which converts to Decimal 0. DefaultValue is omitted when it equals that value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")> _
    Public DefaultValue As Decimal = 0

    ''' <summary>
    ''' Required defaults to True here, so an omitted attribute means required and only
    ''' Required="false" is written. DecimalFieldType follows the same rule.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public Required As Boolean = True

End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class MemoFieldType
    Inherits FieldBaseType

    ''' <summary>
    ''' MemoFieldType declares only a Name attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class MonthDayFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Required is omitted when False.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class TimeFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False


    ''' <summary>
    ''' Precision is omitted when it is 0 and reads back as 0 when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public Precision As Integer = 0
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class HourMinuteFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Required is omitted when False.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class HierarchyFieldType
    Inherits FieldBaseType

    ''' <summary>
    ''' HierarchyFieldType declares only a Name attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class GuidFieldType
    Inherits FieldBaseType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsUnique As Boolean = False
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class FuzzyDateFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False

    ''' <summary>
    ''' AllowMonthDay is written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public AllowMonthDay As Boolean = False
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class ForeignKeyFieldType
    Inherits FieldBaseType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False

    ''' <summary>
    ''' ForeignTable has no default and is written whenever it is not Nothing; nothing here checks
    ''' that it names an existing table.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ForeignTable As String

    ''' <summary>
    ''' ForeignFieldName and ForeignDataType are omitted when they equal "ID" and
    ''' "uniqueidentifier", and XML without them reads back those same strings.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("ID"), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ForeignFieldName As String = "ID"

    <System.ComponentModel.DefaultValueAttribute("uniqueidentifier"), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ForeignDataType As String = "uniqueidentifier"

    ''' <summary>
    ''' OnDelete and Cardinality are enum attributes, which XmlSerializer writes by member name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public OnDelete As OnDeleteEnumType = OnDeleteEnumType.RaiseError

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public Cardinality As CardinalityEnumType = CardinalityEnumType.ManyToOne
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DecimalFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Precision and Scale are each omitted at 20 and 4. For example, Precision = 20 with Scale = 2
    ''' writes only Scale="2", and reading that back restores Precision 20. Nothing here checks that
    ''' Scale stays within Precision.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(20), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Precision As Integer = 20

    <System.ComponentModel.DefaultValueAttribute(4), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Scale As Integer = 4

    ''' <summary>
    ''' As in MoneyFieldType, the type-plus-string form is needed to state a Decimal default;
    ''' DefaultValue is omitted when 0.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0"), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultValue As Decimal = 0

    ''' <summary>
    ''' Required defaults to True, so only Required="false" is written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public Required As Boolean = True
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DateFieldType
    Inherits FieldBaseType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Required As Boolean = False

    ''' <summary>
    ''' DefaultValue is raw text, written only when not Nothing and not parsed here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultValue As String

    ''' <summary>
    ''' IncludeTime defaults to True, so only IncludeTime="false" appears in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public IncludeTime As Boolean = True
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class ComputedColumnFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Expression is stored as uninterpreted text with no default; nothing here parses or validates
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Expression As String

    ''' <summary>
    ''' Persisted is written only when True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Persisted As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class CodeTableFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' CodeTable is written whenever it is not Nothing and is not checked against any table here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public CodeTable As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public Required As Boolean = False
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class BooleanFieldType
    Inherits FieldBaseType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' DefaultValue is a Boolean written only when True; a missing attribute reads as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public DefaultValue As Boolean = False

End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class CheckConstraintType

    ''' <summary>
    ''' CheckConstraintType does not inherit FieldBaseType. It pairs a Name with a CheckExpression,
    ''' and each is written only when not Nothing; the expression is kept as uninterpreted text.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public CheckExpression As String
End Class
