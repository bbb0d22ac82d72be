' These types describe a query view for XML serialization. One lookup type holds a single lookup
' source in `Item` and exposes it through typed properties; these are filled lazily on the first
' read. The spec type keeps its implementation in `Item`, either a view or a table-valued
' function. Non-serialized wrapper properties read and write through to that object and do nothing
' for the other kind. `CreateFromXML` either only deserializes, or also checks the XML against a
' shared schema set and then runs `Validate`. `Validate` enforces business rules one after another
' and throws a plain `Exception` at the first one broken.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports Microsoft.VisualBasic


<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public NotInheritable Class QueryViewLookupInfo
    ''' <summary>
    ''' Set by the first typed-property read and never cleared. After that read, replacing `Item`
    ''' does not change what the four properties return.
    ''' </summary>
    Private _isCached As Boolean = False
    Private _codeTable As FormFieldCodeTableDescriptor = Nothing
    Private _searchList As QueryViewSearchList = Nothing
    Private _simpleDataList As FormFieldSimpleDataListDescriptor = Nothing
    Private _translationList As TranslationList = Nothing

    ''' <summary>
    ''' On reading, the element name chooses which class is created for `Item`. On writing, the
    ''' runtime type of `Item` chooses the element name, so `Item` must be one of these four types.
    ''' </summary>
    <XmlElement("CodeTable", GetType(FormFieldCodeTableDescriptor)), _
     XmlElement("SearchList", GetType(QueryViewSearchList)), _
     XmlElement("TranslationList", GetType(TranslationList)), _
     XmlElement("SimpleDataList", GetType(FormFieldSimpleDataListDescriptor))> _
    Public Item As Object

    ''' <summary>
    ''' Returns the item only when it is a code table; otherwise the result is Nothing. The other
    ''' three properties follow the same pattern.
    ''' </summary>
    Public ReadOnly Property CodeTable() As FormFieldCodeTableDescriptor
        Get
            If Not _isCached Then
                Me.CacheItem()
            End If

            Return _codeTable
        End Get
    End Property
    Public ReadOnly Property SearchList() As QueryViewSearchList
        Get
            If Not _isCached Then
                Me.CacheItem()
            End If

            Return _searchList
        End Get
    End Property
    Public ReadOnly Property SimpleDataList() As FormFieldSimpleDataListDescriptor
        Get
            If Not _isCached Then
                Me.CacheItem()
            End If

            Return _simpleDataList
        End Get
    End Property
    Public ReadOnly Property TranslationList() As TranslationList
        Get
            If Not _isCached Then
                Me.CacheItem()
            End If

            Return _translationList
        End Get
    End Property

    ''' <summary>
    ''' At most one of the four typed fields is filled, matching the runtime type of `Item`. A
    ''' Nothing item or an item of any other type leaves all four as Nothing.
    ''' </summary>
    Private Sub CacheItem()
        If Not (Me.Item Is Nothing) Then
            If TypeOf (Me.Item) Is FormFieldCodeTableDescriptor Then
                _codeTable = DirectCast(Me.Item, FormFieldCodeTableDescriptor)
            ElseIf TypeOf (Me.Item) Is FormFieldSimpleDataListDescriptor Then
                _simpleDataList = DirectCast(Me.Item, FormFieldSimpleDataListDescriptor)
            ElseIf TypeOf (Me.Item) Is QueryViewSearchList Then
                _searchList = DirectCast(Me.Item, QueryViewSearchList)
            ElseIf TypeOf (Me.Item) Is TranslationList Then
                _translationList = DirectCast(Me.Item, TranslationList)
            End If
        End If
        ' Marked cached even when nothing matched, so later reads skip the type tests.
        _isCached = True
    End Sub
End Class

''' <summary>
''' The root element of a query-view spec document. Its defaults come from both the `DefaultValue`
''' attributes and the constructor.
''' </summary>
<System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_queryview", IsNullable:=False)> _
Public NotInheritable Class QueryViewSpec
    Inherits CatalogBase

    Private Const QUERYVIEWSPECNAMESPACE As String = "bb_dorvetec_queryview"

    ''' <summary>
    ''' Built once per type and shared by all calls. It is used only when `CreateFromXML` is asked
    ''' to validate.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As Xml.Schema.XmlSchemaSet = XmlTypes.Common.CreateSchemaSet(New String() {"QueryViewSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})

    Public QueryViewHiddenCondition As HiddenCondition

    Public Extensibility As QueryViewSpecExtensibility

    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' Holds either a view implementation or a table-valued-function implementation. The typed
    ''' wrapper properties below test which one it holds before casting.
    ''' </summary>
    <XmlElement("ViewImplementation", GetType(QueryViewView)), _
     XmlElement("TVFImplementation", GetType(QueryViewTableValuedFunction))> _
    Public Item As Object

    Public Output As QueryViewOutput

    ''' <summary>
    ''' A polymorphic array. Each child element name maps to its own operation class, and all of
    ''' them share `RelationshipOperationBase`.
    ''' </summary>
    <XmlArrayItem("AddToParentView", GetType(AddToParentViewOperation), IsNullable:=False), _
     XmlArrayItem("CloneRelationships", GetType(CloneRelationshipsOperation), IsNullable:=False), _
     XmlArrayItem("AddTVFRelationship", GetType(AddTVFRelationshipOperation), IsNullable:=False), _
     XmlArrayItem("AddRelatedView", GetType(AddRelatedViewOperation), IsNullable:=False)> _
    Public RelationshipOperations() As RelationshipOperationBase

    Public BusinessProcessOutput As BusinessProcessOutput

    Public ExportDefinitionParameters As ExportDefinitionParameters

    Public ExportDefinitionPostSaveActions As ExportDefinitionPostSaveActions

    <XmlArrayItem("AdditionalDefaultField", IsNullable:=False)> _
    Public ExportDefinitionAdditionalDefaultFields() As ExportDefinitionAdditionalDefaultField

    Public ListBuilder As QueryViewListBuilderDescriptor

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsBuiltIn As Boolean

    <XmlAttribute()> _
    Public PrimaryKeyField As String

    <XmlAttribute()> _
    Public RecordType As String

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsRoot As Boolean

    <XmlAttribute()> _
    Public Subgroup As String

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public EnforceRecordAccessSecurity As Boolean

    ''' <summary>
    ''' Unlike the other attributes, this one is namespace-qualified in bb_dorvetec_commontypes, so
    ''' in XML it must carry that namespace.
    ''' </summary>
    <XmlAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    ''' <summary>
    ''' Unlike the other Boolean attributes, this one defaults to True. The constructor sets it to
    ''' True, so an omitted attribute reads as True, and a True value is not written out.
    ''' </summary>
    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public SecurityUIDisplayFeature As Boolean

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public UseInReportModelGenerator As Boolean

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public UseForExportDefinitionsOnly As Boolean

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public MartKey As String

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public AllowAttributeExtension As Boolean

    ''' <summary>
    ''' Reads False when `Item` is a function or absent, and a write is silently dropped unless
    ''' `Item` is a view.
    ''' </summary>
    <XmlIgnore()> _
    Public Property IsExternalView() As Boolean
        Get
            Return TypeOf Me.Item Is QueryViewView AndAlso DirectCast(Me.Item, QueryViewView).IsExternalView
        End Get
        Set(ByVal value As Boolean)
            If TypeOf Me.Item Is QueryViewView Then
                DirectCast(Me.Item, QueryViewView).IsExternalView = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns `String.Empty` for a non-view. `ViewSQL`, `FunctionName` and `CreateFunctionSQL`
    ''' return Nothing in the same situation.
    ''' </summary>
    <XmlIgnore()> _
    Public Property ViewName() As String
        Get
            If TypeOf Me.Item Is QueryViewView Then
                Return DirectCast(Me.Item, QueryViewView).ViewName
            End If
            Return String.Empty
        End Get
        Set(ByVal value As String)
            If TypeOf Me.Item Is QueryViewView Then
                DirectCast(Me.Item, QueryViewView).ViewName = value
            End If
        End Set
    End Property

    <XmlIgnore()> _
    Public Property ViewSQL() As String
        Get
            If TypeOf Me.Item Is QueryViewView Then
                Return DirectCast(Me.Item, QueryViewView).ViewSQL
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If TypeOf Me.Item Is QueryViewView Then
                DirectCast(Me.Item, QueryViewView).ViewSQL = value
            End If
        End Set
    End Property

    <XmlIgnore()> _
    Public Property FunctionName() As String
        Get
            If TypeOf Me.Item Is QueryViewTableValuedFunction Then
                Return DirectCast(Me.Item, QueryViewTableValuedFunction).FunctionName
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If TypeOf Me.Item Is QueryViewTableValuedFunction Then
                DirectCast(Me.Item, QueryViewTableValuedFunction).FunctionName = value
            End If
        End Set
    End Property

    <XmlIgnore()> _
    Public Property CreateFunctionSQL() As String
        Get
            If TypeOf Me.Item Is QueryViewTableValuedFunction Then
                Return DirectCast(Me.Item, QueryViewTableValuedFunction).CreateFunctionSQL
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            If TypeOf Me.Item Is QueryViewTableValuedFunction Then
                DirectCast(Me.Item, QueryViewTableValuedFunction).CreateFunctionSQL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Typed access to the view implementation. It is Nothing unless `Item` is a view, which is how
    ''' `Validate` tells the two implementation kinds apart.
    ''' </summary>
    <XmlIgnore()> _
    Public ReadOnly Property ViewImplementation() As QueryViewView
        Get
            If TypeOf Me.Item Is QueryViewView Then
                Return DirectCast(Me.Item, QueryViewView)
            End If
            Return Nothing
        End Get
    End Property

    <XmlIgnore()> _
    Public ReadOnly Property TvfImplementation() As QueryViewTableValuedFunction
        Get
            If TypeOf Me.Item Is QueryViewTableValuedFunction Then
                Return DirectCast(Me.Item, QueryViewTableValuedFunction)
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' With `bValidate`, the XML is checked against the shared schema set and the result must also
    ''' pass `Validate`. Without it, only plain deserialization runs, so neither check is made.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As QueryViewSpec
        If bValidate Then
            Dim spec As QueryViewSpec = Common.CreateFromXML(Of QueryViewSpec)(xml, _schemaSet)
            Validate(spec)
            Return spec
        End If

        Return Common.CreateFromXML(Of QueryViewSpec)(xml)
    End Function

    ''' <summary>
    ''' Rules run in a fixed order, and the first violation throws a plain `Exception` whose message
    ''' names the broken rule. A spec with report-model generation and no primary key therefore
    ''' fails on that rule before any view-name rule is checked.
    ''' </summary>
    Public Shared Sub Validate(ByVal oQueryViewSpec As QueryViewSpec)

        ' A non-external view must carry its own SQL, because no other source for the view body
        ' exists.
        If oQueryViewSpec.ViewImplementation IsNot Nothing AndAlso Not oQueryViewSpec.IsExternalView Then
            If String.IsNullOrEmpty(oQueryViewSpec.ViewSQL) Then
                Throw New Exception("The ViewSQL element is required if the query view does not reference an external view.")
            End If
        End If

        ' Report-model generation needs both a primary-key field and an `Output` element with
        ' identifying fields.
        If oQueryViewSpec.UseInReportModelGenerator Then
            If String.IsNullOrEmpty(oQueryViewSpec.PrimaryKeyField) Then
                Throw New Exception("You must provide a primary key field when ""UseInReportModelGenerator"" is set to true.")
            End If
            If oQueryViewSpec.Output Is Nothing OrElse oQueryViewSpec.Output.IdentifyingFields Is Nothing Then
                Throw New Exception("You must provide at least one identifying field when ""UseInReportModelGenerator"" is set to true.")
            End If
        End If

        Dim sSQL As String
        ' Prefix rule for views: for example, a user-defined view named "USR_Gifts" passes, while
        ' "Gifts" throws. A built-in view named "USR_Gifts" also throws. `StartsWith` here is
        ' case-sensitive.
        If oQueryViewSpec.ViewImplementation IsNot Nothing AndAlso Not oQueryViewSpec.IsExternalView Then
            Dim oQueryViewView As QueryViewView = DirectCast(oQueryViewSpec.Item, QueryViewView)
            If oQueryViewSpec.IsBuiltIn AndAlso oQueryViewView.ViewName.StartsWith("USR_") Then
                Throw New Exception("The view name of a built-in query view must not begin with 'USR_'")
            ElseIf Not oQueryViewSpec.IsBuiltIn AndAlso Not oQueryViewView.ViewName.StartsWith("USR_") Then
                Throw New Exception("The view name of a user-defined query view must begin with 'USR_'")
            End If

            sSQL = oQueryViewSpec.ViewSQL.ToString
            ' `InStr` with `CompareMethod.Text` ignores case. The costlier normalization runs only
            ' when "CREATE VIEW" appears somewhere in the text.
            If InStr(sSQL, "CREATE VIEW", CompareMethod.Text) > 0 Then
                ' Replacing `vbCrLf` before `vbCr` and `vbLf` turns each line break into one space
                ' instead of two.
                sSQL = Replace(sSQL, vbCrLf, " ")
                sSQL = Replace(sSQL, vbCr, " ")
                sSQL = Replace(sSQL, vbLf, " ")
                sSQL = Replace(sSQL, vbTab, " ")
                ' Only the start of the trimmed text counts. "CREATE VIEW V AS SELECT 1" gives
                ' "CREATE VI", which starts with "CREATE " and throws. A SELECT that merely
                ' mentions "CREATE VIEW" later in a comment passes.
                If Left(Trim(sSQL), 9).ToUpper.StartsWith("CREATE ") Then
                    Throw New Exception("The ViewSQL element should contain a simple ""SELECT ... "" SQL statement, do not include the ""CREATE VIEW "" clause in the ViewSQL.")
                End If
            End If
        ElseIf oQueryViewSpec.TvfImplementation IsNot Nothing Then
            ' A spec with a table-valued-function implementation may be neither a root query view
            ' nor a report-model source.
            If oQueryViewSpec.IsRoot Then
                Throw New Exception("Query view with table-valued function implementation cannot be a root query view.")
            End If
            If oQueryViewSpec.UseInReportModelGenerator Then
                Throw New Exception("Query view with table-valued function implementation cannot be used to generate report models.")
            End If

            Dim sCreateFunctionSQL As String = oQueryViewSpec.CreateFunctionSQL.ToString

            ' `Context` is optional. When it is present, it must name the parameter that receives
            ' the record ID.
            Dim oContext As ContextInformation = oQueryViewSpec.TvfImplementation.Context
            If oContext IsNot Nothing Then
                If String.IsNullOrEmpty(oContext.RecordIDParameter) Then
                    Throw New Exception("The Context element RecordIDParameter attribute is required for SP-based specs.")
                End If
            End If
        End If

        ' Specs for list builder sections may not have export parameters, need at least one
        ' default column, and must not repeat composite output fields as columns.
        If oQueryViewSpec.ListBuilder IsNot Nothing Then
            If oQueryViewSpec.ExportDefinitionParameters IsNot Nothing Then
                Throw New Exception("Query views used for list builder sections cannot have export definition parameters.")
            End If

            If Not HasDefaultColumn(oQueryViewSpec.ListBuilder.Columns) Then
                Throw New Exception("Query views used for list builder sections must have at least one default column.")
            End If

            ValidateListBuilderColumns(oQueryViewSpec)
        End If

        ' A non-empty `MartKey` rules out business-process output, report-model generation and
        ' export definition parameters.
        If Not String.IsNullOrEmpty(oQueryViewSpec.MartKey) Then
            If oQueryViewSpec.BusinessProcessOutput IsNot Nothing Then
                Throw New Exception("Query view with a MartKey cannot contain BusinessProcessOutput.")
            End If
            If oQueryViewSpec.UseInReportModelGenerator Then
                Throw New Exception("Query view with a MartKey cannot have ""UseInReportModelGenerator"" set to true")
            End If

            If oQueryViewSpec.ExportDefinitionParameters IsNot Nothing Then
                Throw New Exception("Query view with a MartKey cannot have export definition parameters")
            End If
        End If
    End Sub

    ''' <summary>
    ''' For every composite column, each output field name is compared against the names of all
    ''' columns, including the composite column itself. For example, columns "Name" and "Address",
    ''' where "Address" outputs "City" and "Name", throw because "Name" is already a column.
    ''' </summary>
    Private Shared Sub ValidateListBuilderColumns(ByVal spec As QueryViewSpec)
        Dim columns() As QueryViewListBuilderColumn = spec.ListBuilder.Columns
        For Each column As QueryViewListBuilderColumn In columns
            If column.CompositeColumn IsNot Nothing Then
                For Each field As QueryViewListBuilderCompositeColumnOutputField In column.CompositeColumn.OutputFields
                    If CompositeOutputFieldIsFirstClassColumn(field.Name, columns) Then
                        Throw New Exception("Composite column output fields cannot exist as first class columns.")
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' A linear name match over all columns; it returns True on the first equal name.
    ''' </summary>
    Private Shared Function CompositeOutputFieldIsFirstClassColumn(ByVal fieldName As String, ByVal columns() As QueryViewListBuilderColumn) As Boolean
        For Each column As QueryViewListBuilderColumn In columns
            If column.Name = fieldName Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A Nothing or empty column array counts as having no default column, so `Validate` rejects
    ''' it.
    ''' </summary>
    Private Shared Function HasDefaultColumn(ByVal columns() As QueryViewListBuilderColumn) As Boolean
        If columns IsNot Nothing AndAlso columns.Length > 0 Then
            For Each column As QueryViewListBuilderColumn In columns
                If column.IsDefaultColumn Then
                    Return True
                End If
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' Sets each field to the value named in its `DefaultValue` attribute. Omitted attributes
    ''' therefore deserialize to the same values the serializer skips when writing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.IsBuiltIn = False
        Me.IsRoot = False
        Me.EnforceRecordAccessSecurity = False
        Me.SecurityUIDisplayFeature = True
        Me.UseInReportModelGenerator = False
        Me.UseForExportDefinitionsOnly = False
        Me.MartKey = ""
        Me.AllowAttributeExtension = False
    End Sub
End Class
