Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI

''' <summary>
''' Activity used to get a code table entry id. 
''' This activity takes a code table description. 
''' If the code table entry does
''' not exist and if AddEntryIfNotFound is true, the code table entry is created, and the Id is 
''' returned. If AddEntryIfNotFound is false, Guid.Empty is returned.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class CodeTableEntryGetId : Inherits CodeActivity(Of Guid)

#Region "Properties"

    ''' <summary>
    ''' Boolean to add a code table entry if it isn't found, default is false.
    ''' </summary>
    Private _AddEntryIfNotFound As Boolean
    ''' <summary>
    ''' A plain property rather than an argument, so it is fixed at design time and the same for
    ''' every run. When False, a missing entry gives Guid.Empty.
    ''' </summary>
    Public Property AddEntryIfNotFound() As Boolean
        Get
            Return _AddEntryIfNotFound
        End Get
        Set(ByVal value As Boolean)
            _AddEntryIfNotFound = value
        End Set
    End Property

    ''' <summary>
    ''' Code table entry description to search for.
    ''' </summary>
    Private _CodeTableEntryDescription As InArgument(Of String)
    ''' <summary>
    ''' The same description is used for the lookup and, on the add path, as the new entry's
    ''' description.
    ''' </summary>
    <RequiredArgument()> _
    Public Property CodeTableEntryDescription() As InArgument(Of String)
        Get
            Return _CodeTableEntryDescription
        End Get
        Set(ByVal value As InArgument(Of String))
            _CodeTableEntryDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean used to tell if the code table entry was added. True if
    ''' a record was added, false if not.
    ''' </summary>
    Private _CodeTableEntryAdded As OutArgument(Of Boolean)
    ''' <summary>
    ''' Set on every run, so a bound variable receives False whenever the entry already existed
    ''' or adding was disabled.
    ''' </summary>
    Public Property CodeTableEntryAdded() As OutArgument(Of Boolean)
        Get
            Return _CodeTableEntryAdded
        End Get
        Set(ByVal value As OutArgument(Of Boolean))
            _CodeTableEntryAdded = value
        End Set
    End Property

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Unlike the form activities, there is no empty default here; every subclass must supply a
    ''' name and description.
    ''' </summary>
    Public MustOverride ReadOnly Property CatalogSpecName() As String
    Public MustOverride ReadOnly Property CatalogSpecDescription() As String

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As Guid
        Dim codeTableEntryId As Guid
        Dim entryDescription As String
        ' Starts False and only the add branch sets it True.
        Dim addFlag As Boolean

        ' Get the web service provider.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' Get the Code Table Entry Description.
        entryDescription = CodeTableEntryDescription.Get(context)

        ' Get the Code Table Entry Id.
        codeTableEntryId = ExecuteGetCodeTableEntryId(context, provider, entryDescription)

        ' If no code table entry id, then and flag is true, execute Add Code Table Entry.
        If (codeTableEntryId = Guid.Empty AndAlso Me.AddEntryIfNotFound) Then

            ' Add a Code Table Entry to the database, with default values.
            codeTableEntryId = ExecuteAddCodeTableEntry(context, provider, entryDescription)
            addFlag = True
        End If

        ' Set the Code Table Entry Added output argument.
        CodeTableEntryAdded.Set(context, addFlag)

        ' Guid.Empty comes back only when the entry was not found and AddEntryIfNotFound is
        ' False.
        Return codeTableEntryId
    End Function

    ''' <summary>
    ''' Looks the entry up by description in the table named by CodeTableDbTableName; Guid.Empty
    ''' means not found, which is what Execute tests for.
    ''' </summary>
    Private Function ExecuteGetCodeTableEntryId(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal entryDescription As String) As Guid
        Return CodeTableServices.GetID(provider, Me.CodeTableDbTableName, entryDescription)
    End Function

    ''' <summary>
    ''' Adding uses CodeTableId, not the table name used for the lookup, so both overrides
    ''' should name the same code table or a later lookup will not find the added entry.
    ''' </summary>
    Private Function ExecuteAddCodeTableEntry(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal entryDescription As String) As Guid
        Return CodeTableServices.Add(provider, Me.CodeTableId, entryDescription)
    End Function

    ''' <summary>
    ''' Code table dbTableName.
    ''' </summary>
    Public MustOverride ReadOnly Property CodeTableDbTableName() As String

    ''' <summary>
    ''' Code table Id (Guid).
    ''' </summary>
    Public MustOverride ReadOnly Property CodeTableId() As Guid

#End Region

End Class
