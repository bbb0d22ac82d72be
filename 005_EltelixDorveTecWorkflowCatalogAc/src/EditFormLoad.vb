Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

''' <summary>
''' Activity used to get Edit form data.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class EditFormLoad(Of T As EditFormData) : Inherits CodeActivity(Of T)

#Region "Properties"

    ''' <summary>
    ''' RecordId property.
    ''' </summary>
    Private _RecordId As InArgument(Of String)
    ''' <summary>
    ''' No RequiredArgument here, but Execute reads it with no null check, so it must be bound
    ''' before the activity runs.
    ''' </summary>
    Public Property RecordId() As InArgument(Of String)
        Get
            Return _RecordId
        End Get
        Set(ByVal value As InArgument(Of String))
            _RecordId = value
        End Set
    End Property

#End Region

#Region "Protected Functions"

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Subclasses return the Edit form data for recordId; it becomes the activity's Result
    ''' unchanged.
    ''' </summary>
    Protected MustOverride Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As T

#End Region

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As T
        ' Unlike AddFormLoad, this activity emits no timing tracking record for the load.
        Dim formData As T

        ' Get the web service provider.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' Get the recordId.
        Dim recordIdValue As String = Me.RecordId.Get(context)

        ' Execute the data form load.
        formData = ExecuteDataFormLoad(context, provider, recordIdValue)

        Return formData
    End Function

#Region "ICatalogActivity Member"

    ''' <summary>
    ''' Catalog spec properties default to empty strings; subclasses override what they need.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecName() As String
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property CatalogSpecDescription() As String
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ""
        End Get
    End Property

#End Region

#End Region

End Class
