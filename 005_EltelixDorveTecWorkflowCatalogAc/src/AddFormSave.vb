' Saves an Add form data object passed in as a workflow argument and returns the string its Save
' call produces. It does no load or value assignment of its own, so FormData must already hold a
' filled object.
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

''' <summary>
''' Activity used to get Add form data and save an Add form.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class AddFormSave(Of T As AddFormData) : Inherits CodeActivity(Of String)

#Region "Properties"

    ''' <summary>
    ''' FormData property.
    ''' </summary>
    Private _FormData As InArgument(Of T)
    ''' <summary>
    ''' Marking the argument required lets workflow validation flag an unbound FormData before the
    ''' activity runs.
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

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As String

        Dim data As T = FormData.Get(context)
        ' A bound argument can still evaluate to Nothing at run time, so this fails with a named
        ' exception instead of a null reference inside Save.
        If data Is Nothing Then
            Throw New System.ArgumentNullException("FormData", "FormData argument in AddFormSave is null.")
        End If

        ' Get the web service provider.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        Return data.Save(provider)
    End Function

#Region "ICatalogActivity Member"

    ''' <summary>
    ''' These are overridable so derived activities can supply catalog metadata, and each defaults
    ''' to an empty string.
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
