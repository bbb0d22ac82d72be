Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System

''' <summary>
''' Activity used to get Edit form data and save an Edit form.
''' </summary>
''' <remarks></remarks>
Partial Public MustInherit Class EditForm(Of T As EditFormData) : Inherits CodeActivity(Of T)

#Region "Properties"

    ''' <summary>
    ''' RecordId property.
    ''' </summary>
    Private _RecordId As InArgument(Of String)
    ''' <summary>
    ''' Execute reads this with no null check, so it must be bound; its value goes unchanged to
    ''' ExecuteDataFormLoad.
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
    ''' Subclasses load the stored Edit form values for recordId, so fields that
    ''' AssignValuesToFormData leaves alone keep those values when saved.
    ''' </summary>
    Protected MustOverride Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As T

    ''' <summary>
    ''' Runs after the load and before the save. It must change fd in place, because the same
    ''' object is saved and returned.
    ''' </summary>
    Protected MustOverride Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As T)

    ''' <summary>
    ''' Saves fd through the provider and returns the record id the service reports.
    ''' </summary>
    Protected Function ExecuteDataFormSave(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal fd As T) As String
        Return fd.Save(provider)
    End Function

#End Region

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As T
        Dim recordIdValue As String
        Dim formData As T
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' Get the recordId.
        recordIdValue = Me.RecordId.Get(context)

        ' Execute the data form load.
        formData = ExecuteDataFormLoad(context, provider, recordIdValue)

        ' Assign any supplied data to the form
        AssignValuesToFormData(context, formData)

        ' Timing covers only the save; the load and the value assignment are not in the
        ' tracking record.
        Dim startTime As DateTime = Now()
        ' Execute the data form save.
        ExecuteDataFormSave(context, provider, formData)

        Dim finishTime As DateTime = Now()
        ' Emit timing record.
        WebApiUtility.EmitTimingTrackingRecord(context, startTime, finishTime, Me)

        ' Returns the form data as it was saved, including the assigned values.
        Return formData
    End Function

#Region "ICatalogActivity Member"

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
