Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

''' <summary>
''' Activity used to load and save Edit form.
''' </summary>
''' <remarks></remarks>
Partial Public MustInherit Class EditFormSave(Of T As EditFormData) : Inherits CodeActivity(Of String)

#Region "Properties"

    ''' <summary>
    ''' FormData property.
    ''' </summary>
    Private _FormData As InArgument(Of T)
    ''' <summary>
    ''' RequiredArgument only ensures the argument is bound; a Nothing value is caught in
    ''' Execute.
    ''' </summary>
    <RequiredArgument()> _
    Public Property FormData() As InArgument(Of T)
        Get
            Return _FormData
        End Get
        Set(ByVal value As InArgument(Of T))
            _FormData = value
        End Set
    End Property

#End Region

#Region "Protected Functions"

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
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As String

        ' The check runs before the provider lookup, so a Nothing form fails at once with
        ' ArgumentNullException and no web service call is made.
        Dim data As T = FormData.Get(context)
        If data Is Nothing Then
            Throw New System.ArgumentNullException("FormData", "FormData argument in EditFormSave is null.")
        End If

        ' Get the web service provider.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' The save returns the record id as a string, and that becomes the activity's Result.
        Return ExecuteDataFormSave(context, provider, data)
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
