' Defines the XML-serialized specification of a feature group, a set of folders and features, and
' checks it when loaded with validation. CreateFromXml deserializes the text, passing a shared
' schema set built once from three schema files when validateSpec is True, and then calls
' Validate. Validate requires at least one folder and a backslash path exactly two levels deep for
' each. UIName prefers NameUIOverride over the base Name.
Imports System.Xml.Serialization

''' <summary>
''' Defines the FeatureGroupSpec, the entity type 
''' description for the Feature Group
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_featuregroup"), _
 Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_featuregroup", IsNullable:=False), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Partial Public NotInheritable Class FeatureGroupSpec
	Inherits CatalogBase

    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    ''' <summary>
    ''' Serialized as a wrapper element with one Folder child per entry. Validate rejects the spec
    ''' when this array is Nothing or empty.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Folder", IsNullable:=False)> _
    Public Folders() As FeatureGroupFolder

    <System.Xml.Serialization.XmlArrayItemAttribute("Feature", IsNullable:=False)> _
    Public Features() As FeatureGroupFeature

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NameUIOverride As String

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet("FeatureGroupSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
    End Sub


    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As FeatureGroupSpec
        Dim spec As FeatureGroupSpec

        If Not validateSpec Then
            Return Common.CreateFromXML(Of FeatureGroupSpec)(xml)
        End If

        spec = Common.CreateFromXML(Of FeatureGroupSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function


    Public Shared Sub Validate(ByVal spec As FeatureGroupSpec)
        Dim folders As FeatureGroupFolder() = spec.Folders
        ' A missing Folders element leaves the array Nothing, which is treated the same as an
        ' empty list.
        If folders Is Nothing OrElse folders.Length = 0 Then
            Throw New Exception("At least one folder must be specified.")
        End If

        Dim folder As FeatureGroupFolder
        Dim folderPath As String
        Dim folderPathComponents() As String

        For Each folder In folders
            folderPath = Trim(folder.Path)

            ' The trimmed path is tested, so a path of only spaces is rejected as empty.
            If String.IsNullOrEmpty(folderPath) Then
                Throw New Exception("A folder was specified with an empty folder path.")
            End If

            ' The untrimmed Path is split on backslash. For example, "Sales\Reports" yields 2
            ' parts and passes, "Sales" yields 1, and "A\B\C" yields 3, so both of those throw.
            folderPathComponents = folder.Path.Split("\"c)

            ' The message quotes the trimmed path, and the first bad folder ends the loop.
            If folderPathComponents.Length <> 2 Then
                Throw New Exception((("The folder path """ _
                            & (folderPath & """ is invalid.  All folder paths must be exactly two levels deep with each level separated by the """ _
                            & ("\" & """ character.")))))
            End If
        Next
    End Sub

    <XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            ' Len treats Nothing and "" the same, so both mean no override.
            Return (Len(NameUIOverride) > 0)
        End Get
    End Property

    <XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            If (Len(Me.NameUIOverride) > 0) Then
                Return Me.NameUIOverride
            Else
                Return Me.Name
            End If
        End Get
    End Property
End Class
