' Holds the typed row and the filter for a datalist of survey documentation. A row is built from
' one array of strings returned by the service. Its Friend constructor checks the column count
' against the list's SpecId, converts Guid, Byte and Date positions, and keeps the other positions
' as text. The filter turns its two settings into a DataFormItem of named parameters, or into
' Nothing when no value was stored. That result can be assigned to a load request's Parameters as
' it is.
#Region "Imports"
Imports System.CodeDom.Compiler
Imports System.Diagnostics.CodeAnalysis

Imports Eltelix.DorveTec.WebAPI.Surface
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.Constituent
#Region "Generated DataList Code"
#Region "ConstituentSurveyDocumentationListRow"

    ''' <summary>
    ''' One row of the <see cref="ConstituentSurveyDocumentationList" /> datalist
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSurveyDocumentationListRow
        ''' <summary>
        ''' Backing fields in column order: the Friend constructor fills them from array positions 0
        ''' through 12 in the same sequence they are declared.
        ''' </summary>
        Private _ID As System.Guid
        Private _ViewFormID As System.Guid
        Private _Survey_ID As System.Guid
        Private _Survey_Name As String
        ''' <summary>
        ''' Held as a raw Byte rather than as the filter's enum, so the field itself accepts any
        ''' value from 0 to 255, not only the three enum members.
        ''' </summary>
        Private _DocumentationTypeCode As Byte
        Private _Media_URL As String
        Private _File_Name As String
        Private _File_Field_ID As String
        Private _Documentation_type As String
        ''' <summary>
        ''' Nullable, so a row can carry no date at all instead of a default Date value.
        ''' </summary>
        Private _Date As System.Nullable(Of Date)
        Private _Type As String
        Private _Title As String
        Private _Author As String

        Public Property ID() As System.Guid
            Get
                Return Me._ID
            End Get
            Set(ByVal value As System.Guid)
                Me._ID = value
            End Set
        End Property

        Public Property ViewFormID() As System.Guid
            Get
                Return Me._ViewFormID
            End Get
            Set(ByVal value As System.Guid)
                Me._ViewFormID = value
            End Set
        End Property

        Public Property Survey_ID() As System.Guid
            Get
                Return Me._Survey_ID
            End Get
            Set(ByVal value As System.Guid)
                Me._Survey_ID = value
            End Set
        End Property

        Public Property Survey_Name() As String
            Get
                Return Me._Survey_Name
            End Get
            Set(ByVal value As String)
                Me._Survey_Name = value
            End Set
        End Property

        ''' <summary>
        ''' Valid values correspond to <see cref="ConstituentSurveyDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES" />
        ''' </summary>
        Public Property DocumentationTypeCode() As Byte
            Get
                Return Me._DocumentationTypeCode
            End Get
            Set(ByVal value As Byte)
                Me._DocumentationTypeCode = value
            End Set
        End Property

        Public Property Media_URL() As String
            Get
                Return Me._Media_URL
            End Get
            Set(ByVal value As String)
                Me._Media_URL = value
            End Set
        End Property

        Public Property File_Name() As String
            Get
                Return Me._File_Name
            End Get
            Set(ByVal value As String)
                Me._File_Name = value
            End Set
        End Property

        Public Property File_Field_ID() As String
            Get
                Return Me._File_Field_ID
            End Get
            Set(ByVal value As String)
                Me._File_Field_ID = value
            End Set
        End Property

        Public Property Documentation_type() As String
            Get
                Return Me._Documentation_type
            End Get
            Set(ByVal value As String)
                Me._Documentation_type = value
            End Set
        End Property

        ''' <summary>
        ''' Date and Type are Visual Basic keywords, so these property names must be bracketed to
        ''' compile.
        ''' </summary>
        Public Property [Date]() As System.Nullable(Of Date)
            Get
                Return Me._Date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me._Date = value
            End Set
        End Property

        Public Property [Type]() As String
            Get
                Return Me._Type
            End Get
            Set(ByVal value As String)
                Me._Type = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me._Title
            End Get
            Set(ByVal value As String)
                Me._Title = value
            End Set
        End Property

        Public Property Author() As String
            Get
                Return Me._Author
            End Get
            Set(ByVal value As String)
                Me._Author = value
            End Set
        End Property

        ''' <summary>
        ''' Creates a new ConstituentSurveyDocumentationListRow to be used as input
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads thirteen positions, 0 through 12. ValidateDataListOutputColumnCount receives 12
        ''' and the list's SpecId before any position is read. An array that gets past that call
        ''' with fewer than 13 entries fails with IndexOutOfRangeException at the first missing
        ''' index.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, ConstituentSurveyDocumentationList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
            Me._Survey_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
            ' String columns are stored exactly as returned, so an empty string or Nothing stays
            ' as it is; only the Guid, Byte and Date columns go through DataListUtility.
            Me._Survey_Name = dataListRowValues(3)
            ' Position 4 becomes the type code. Going by the row's summary, 0, 1 and 2 line up
            ' with Note, Link and Attachment in the filter's enum.
            Me._DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
            Me._Media_URL = dataListRowValues(5)
            Me._File_Name = dataListRowValues(6)
            Me._File_Field_ID = dataListRowValues(7)
            Me._Documentation_type = dataListRowValues(8)
            ' Position 9 becomes the nullable Date; the rest of the row after this point is plain
            ' text.
            Me._Date = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me._Type = dataListRowValues(10)
            Me._Title = dataListRowValues(11)
            Me._Author = dataListRowValues(12)
        End Sub

    End Class
#End Region
#Region "ConstituentSurveyDocumentationListFilterData"

    ''' <summary>
    ''' These filters will be used to filter records displayed in the 
    ''' ConstituentSurveyDocumentationList.
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSurveyDocumentationListFilterData
        ''' <summary>
        ''' An enum field with no initializer starts at its zero member, so a new filter holds Note
        ''' until DOCUMENTATIONTYPECODE is set.
        ''' </summary>
        Private _DOCUMENTATIONTYPECODE As DOCUMENTATIONTYPECODEVALUES
        ''' <summary>
        ''' Starts as Nothing and stays so unless a caller sets TITLE.
        ''' </summary>
        Private _TITLE As String

        ''' <summary>
        '''  This will filter the records based on the DocumentationTypeCode selection.
        '''    If nothing is selected the result list will remain blank.
        ''' </summary>
        Public Property DOCUMENTATIONTYPECODE() As DOCUMENTATIONTYPECODEVALUES
            Get
                Return Me._DOCUMENTATIONTYPECODE
            End Get
            Set(ByVal value As DOCUMENTATIONTYPECODEVALUES)
                Me._DOCUMENTATIONTYPECODE = value
            End Set
        End Property

        ''' <summary>
        '''  This will filter the records based on the Title entered. If left blank, 
        '''   search will be conducted for all records based on other selected filter 
        '''   values.
        ''' </summary>
        Public Property TITLE() As String
            Get
                Return Me._TITLE
            End Get
            Set(ByVal value As String)
                Me._TITLE = value
            End Set
        End Property

        ''' <summary>
        ''' Gathers the filter's settings into one DataFormItem keyed by the parameter names
        ''' DOCUMENTATIONTYPECODE and TITLE. For example, a new filter with TITLE set to "Intro"
        ''' offers Note and "Intro". With TITLE left unset, only the type code arrives as a
        ''' non-Nothing value.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim paramItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            ' Assigning the enum to an Object boxes it, so fieldValue is never Nothing here. The
            ' type code is therefore always offered, even on a filter where it was never set.
            fieldValue = Me.DOCUMENTATIONTYPECODE
            paramItem.SetValueIfNotNull("DOCUMENTATIONTYPECODE", fieldValue)

            ' Unlike the enum, a String can be Nothing, and it is offered as Nothing when TITLE
            ' was left unset.
            fieldValue = Me.TITLE
            paramItem.SetValueIfNotNull("TITLE", fieldValue)

            ' OrElse stops the Count test from running when Values is Nothing. The method hands
            ' back Nothing rather than an empty item when nothing was stored.
            If paramItem.Values Is Nothing OrElse paramItem.Values.Count = 0 Then
                Return Nothing
            Else
                Return paramItem
            End If
        End Function


        ''' <summary>
        ''' Visual Basic numbers these members from 0 in declaration order: Note is 0, Link is 1,
        ''' Attachment is 2. Inserting or reordering members would change the number sent for each
        ''' choice.
        ''' </summary>
        Public Enum DOCUMENTATIONTYPECODEVALUES
            ''' <summary>
            ''' The list will be filtered on documentation type code of 0 (Description- Note)
            ''' </summary>
            Note
            ''' <summary>
            ''' The list will be filtered on documentation type code of 1 (Description- Link)
            ''' </summary>
            Link
            ''' <summary>
            ''' The list will be filtered on documentation type code of 2 (Description- Attachment)
            ''' </summary>
            Attachment
        End Enum

    End Class
#End Region

#End Region 'Generated DataLists
End Namespace
