Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

''' <summary>
''' Activity used to get Add form data and save an Add form.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class AddForm(Of T As AddFormData) : Inherits CodeActivity(Of T)

#Region "Properties"

    ''' <summary>
    ''' ContextRecordId property.
    ''' </summary>
    Private _ContextRecordId As InArgument(Of String)
    Public Property ContextRecordId() As InArgument(Of String)
        Get
            Return _ContextRecordId
        End Get
        Set(ByVal value As InArgument(Of String))
            _ContextRecordId = value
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
    ''' Subclasses return the Add form data for the context record named by contextRecordId,
    ''' loaded through the given web service provider.
    ''' </summary>
    Protected MustOverride Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As T

    ''' <summary>
    ''' Subclasses copy the activity's argument values into fd in place; nothing is returned, so
    ''' the same object must carry the changes.
    ''' </summary>
    Protected MustOverride Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As T)

#End Region

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As T
        Dim formData As T
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' Execute the data form load for the context record.
        formData = ExecuteDataFormLoad(context, provider, Me.ContextRecordId.Get(context))

        ' Assign any supplied data to the form
        AssignValuesToFormData(context, formData)

        Dim startTime As DateTime = Now()
        ' Execute the data form save.
        formData.Save(provider)

        Dim finishTime As DateTime = Now()
        ' Emit timing record.
        WebApiUtility.EmitTimingTrackingRecord(context, startTime, finishTime, Me)

        Return formData
    End Function

#Region "ICatalogActivity Member"

    ''' <summary>
    ''' The catalog spec properties return an empty string unless a subclass overrides them.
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

    Public Overridable ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

#End Region

#End Region

End Class
