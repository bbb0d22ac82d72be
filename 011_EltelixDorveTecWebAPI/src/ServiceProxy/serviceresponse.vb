' Declares plain data types exchanged with the service: the report export reply with its
' paper-size and margin parts, a report root folder list, and the client header that
' ServiceRequest carries. All map through XmlSerializer into the service's namespace, and
' ClientAppInfoHeader is the only one with a constructor.
Imports System.Xml.Serialization
Namespace ServiceProxy

    ''' <summary>
    ''' None of the four integer edges declares a default, so all four are always written as child
    ''' elements.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Margins

        Public Left As Integer

        Public Right As Integer

        Public Top As Integer

        Public Bottom As Integer

    End Class

    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ReportsExportReply

        ''' <summary>
        ''' Written as a base64Binary element, and omitted when Nothing.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public ExportBytes() As Byte

        ''' <summary>
        ''' Jagged array: each inner byte array becomes one base64 item inside the
        ''' ExportPageBytesArray element.
        ''' </summary>
        Public ExportPageBytesArray()() As Byte

        Public ExportReportPaperSize As PaperSize

        Public ExportReportMargins As Margins

    End Class

    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class ReportRootFoldersGetListReply
        ''' <summary>
        ''' Each row is written as a short r element inside the Rows wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")> _
        Public Rows() As ReportRootFolderListOutputRow
    End Class

    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class ReportRootFolderListOutputRow
        ''' <summary>
        ''' All four row fields are attributes of the r element rather than child elements.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As Guid
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public FolderPath As String
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DisplayName As String
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Sequence As Integer
    End Class

    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class ClientAppInfoHeader
        ''' <summary>
        ''' The constructor values match the DefaultValue attributes on ClientAppName and both
        ''' cultures, so an unchanged header omits them and a receiver restores them. For example,
        ''' setting ClientCulture to "de-DE" writes that attribute, while ClientUICulture stays
        ''' "en-US" and is omitted.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.ClientAppName = "Eltelix Enterprise"
            Me.ClientUICulture = "en-US"
            Me.ClientCulture = "en-US"
        End Sub

        ''' <summary>
        ''' This is the only field without XmlAttribute, so it is a child element; every other field
        ''' is an attribute of the header element.
        ''' </summary>
        Public ClientAppLicenseID As String
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public REDatabaseToUse As String
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("Eltelix Enterprise")> _
        Public ClientAppName As String
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SessionKey As String
        ''' <summary>
        ''' No default is declared, so TimeOutSeconds and RunAsUserID appear on every header even
        ''' when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public TimeOutSeconds As Integer
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public RunAsUserName As String
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public RunAsUserID As Guid
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("en-US")> _
        Public ClientUICulture As String
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("en-US")> _
        Public ClientCulture As String
    End Class

    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class PaperSize

        Public Height As Integer

        Public PaperName As String

        Public RawKind As Integer

        Public Width As Integer

    End Class

End Namespace
