#If Not BB_DISABLE_DATALIST Then
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
''' <summary>
''' Static entry point for the functional areas list. This list has no filter class, so GetRows
''' takes only a provider or a prepared request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FunctionalAreasList
    
    ''' <summary>
    ''' Assigned once in the shared constructor and read-only afterwards.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    
    ''' <summary>
    ''' Id of the list datalistspec: Functional Areas List
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Runs once before first use, so SpecId is set before any request or row check.
    ''' </summary>
    Shared Sub New()
        ' Selects the list on the server. The row constructor validates the column count against
        ' this id, so the id and layout must stay in step.
        _specId = New Guid("6e1a20d1-3012-4455-904f-5516e4b9346d")
        
    End Sub
    
    ''' <summary>
    ''' Private, so the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The row DB type for rows returned from FunctionalAreasList
    ''' </summary>
    ''' <param name="rowValues">data from the srv collection</param>
    ''' <returns>converts row data to the DB type</returns>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As FunctionalAreasListRow
        Return New FunctionalAreasListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Create a DataListLoadRequest for the FunctionalAreasList
    ''' </summary>
    ''' <param name="provider">the DorveTecWebServiceProvider pointing to the web server</param>
    ''' <returns>DataListLoadRequest for this list</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    ''' <summary>
    ''' Load rows of the Functional Areas List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <returns>array of <see cref="FunctionalAreasListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As FunctionalAreasListRow()
        ' The request is used as CreateRequest returns it, with no user filter parameters added.
        Dim request As DataListLoadRequest = CreateRequest(provider)
        Return GetRows(provider, request)
    End Function
    
    ''' <summary>
    ''' Load rows of the Functional Areas List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">defines list and filter (optional)</param>
    ''' <returns>array of <see cref="FunctionalAreasListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As FunctionalAreasListRow()
        ' Nothing here checks that the request was built for this list. Use CreateRequest to get a
        ' matching one.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of FunctionalAreasListRow)(provider, _rowFactoryDelegate, request)
    End Function
    
    ''' <summary>
    ''' delegate method for creating a FunctionalAreasListRow
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of FunctionalAreasListRow) = AddressOf CreateListRow
    
End Class

<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FunctionalAreasListRow
    Inherits Object
    
    Private _ImageKey As String
    
    Private _ID As Guid
    
    Private _Name As String
    
    Private _Description As String
    
    Private _Number_of_Tasks As Int32
    
    Private _Sequence As Int32
    
    Private _IsCustomizable As Boolean
    
    ''' <summary>
    ''' ImageKey
    ''' </summary>
    Public Property ImageKey() As String
        Get
            Return Me._ImageKey
        End Get
        Set
            Me._ImageKey = value
        End Set
    End Property
    
    ''' <summary>
    ''' ID
    ''' </summary>
    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set
            Me._ID = value
        End Set
    End Property
    
    ''' <summary>
    ''' Functional Area
    ''' </summary>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me._Name = value
        End Set
    End Property
    
    ''' <summary>
    ''' Description
    ''' </summary>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            Me._Description = value
        End Set
    End Property
    
    ''' <summary>
    ''' Number of Tasks
    ''' </summary>
    Public Property Number_of_Tasks() As Int32
        Get
            Return Me._Number_of_Tasks
        End Get
        Set
            Me._Number_of_Tasks = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sequence
    ''' </summary>
    Public Property Sequence() As Int32
        Get
            Return Me._Sequence
        End Get
        Set
            Me._Sequence = value
        End Set
    End Property
    
    ''' <summary>
    ''' Is Customizable
    ''' </summary>
    Public Property IsCustomizable() As Boolean
        Get
            Return Me._IsCustomizable
        End Get
        Set
            Me._IsCustomizable = value
        End Set
    End Property
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="dataListRowValues">data from data list loader</param>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New
        ' Runs before any column is read and is given this list's spec id.
        Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, FunctionalAreasList.SpecId)
        ' This list starts with ImageKey at index 0 and ID at index 1, unlike the other lists here
        ' that start with ID. Reading index 6 needs seven values, or VB throws
        ' IndexOutOfRangeException.
        Me._ImageKey = CType(dataListRowValues(0),String)
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
        Me._Name = CType(dataListRowValues(2),String)
        Me._Description = CType(dataListRowValues(3),String)
        ' Number_of_Tasks and Sequence are Int32, not Nullable, so each converted value must fit
        ' the Int32 range of -2147483648 to 2147483647.
        Me._Number_of_Tasks = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
        Me._Sequence = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
        ' IsCustomizable is a plain Boolean, so it can't represent a missing value.
        Me._IsCustomizable = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
    End Sub
    
End Class
End Namespace
#End If
