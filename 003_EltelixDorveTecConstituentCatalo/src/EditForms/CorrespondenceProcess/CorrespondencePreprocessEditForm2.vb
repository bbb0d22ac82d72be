Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.CorrespondenceProcess
    ''' <summary>
    ''' Provides client code names for code table values.
    ''' </summary>
    Public NotInheritable Class CorrespondencePreprocessEditForm2Codes
        ''' <summary>
        ''' Holds only shared members; the private constructor stops instances from being created.
        ''' </summary>
        Private Sub New()
        End Sub
#Region "EXCLUSIONDATETYPECODEVALUES Members"
        ''' <summary>
        ''' Gets the list of EXCLUSIONDATETYPECODEVALUES description strings.
        ''' </summary>
        ''' <returns>Array of description strings.</returns>
        Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetList() As String()
            ' An upper bound of 1 gives two entries. These strings must stay identical to the ones
            ' in GetId and GetDescription, or a description taken from this list will not map back
            ' to a code.
            Dim _list(1) As String
            _list(0) = "Today"
            _list(1) = "<Specific date>"
            Return _list
        End Function    ' GetList()
        ''' <summary>
        ''' Gets the EXCLUSIONDATETYPECODEVALUES client code name given the value description.
        ''' </summary>
        ''' <param name="description">The description value.</param>
        ''' <returns>The corresponding EXCLUSIONDATETYPECODEVALUES client code name.</returns>
        Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetId(ByVal description As String) As CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES
            ' A Nothing description compares equal to an empty string, so it falls to Case Else
            ' and throws along with any other unknown text.
            Select Case description
                Case "Today"
                    Return CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Today
                Case "<Specific date>"
                    Return CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function    ' GetId(String) As EXCLUSIONDATETYPECODEVALUES
        ''' <summary>
        ''' Gets the EXCLUSIONDATETYPECODEVALUES value description given the client code name.
        ''' </summary>
        ''' <param name="id">The EXCLUSIONDATETYPECODEVALUES client code name.</param>
        ''' <returns>The corresponding description.</returns>
        Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetDescription(ByVal id As CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES) As String
            Select Case id
                Case CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Today
                    Return "Today"
                Case CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
                    Return "<Specific date>"
                ' An unknown code returns an empty string instead of throwing. Passing that result
                ' back to GetId therefore raises ArgumentOutOfRangeException.
                Case Else
                    Return System.String.Empty
            End Select
        End Function    ' GetDescription(EXCLUSIONDATETYPECODEVALUES) As String
#End Region
    End Class     ' class CorrespondencePreprocessEditForm2Codes

    ''' <summary>
    ''' Provides access to the "Correspondence Pre-process" data form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondencePreprocessEditForm2
        ''' <summary>
        ''' Identifies this form on the service; every load request built here carries it, so
        ''' changing it points all loads at another form.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("9d6c8848-3dfb-45d0-9e5d-62a71b1d4214")
#Region "Private construtor - prevents base class from being used in a static manner"
        ''' <summary>
        ''' Only shared members are used, so instances are not allowed.
        ''' </summary>
        Private Sub New()
            ' Intentionally blank.
        End Sub
#End Region    ' Private constructor

        ''' <summary>
        ''' Gets the data form id.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

#Region "DataFormLoadRequest creation"
        ''' <summary>
        ''' Creates a data form load request object.
        ''' </summary>
        ''' <param name="provider">The DorveTecWebServiceProvider object</param>
        ''' <returns>DataFormLoadRequest object.</returns>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
#End Region    ' DataFormLoadRequestCreation

#Region "Load methods"

        ''' <summary>
        ''' Loads an CorrespondencePreprocessEditForm2Data object.
        ''' </summary>
        ''' <param name="provider">An DorveTecWebServiceProvider object.</param>
        ''' <param name="recordID">The record ID of the Correspondence Pre-process.</param>
        ''' <returns>CorrespondencePreprocessEditForm2Data object.</returns>
        Public Shared Function LoadData(ByVal provider As WebApi.DorveTecWebServiceProvider, _
                                        ByVal recordID As String) As CorrespondencePreprocessEditForm2Data
            Dim _dataFormLoadRequest As DataFormLoadRequest = CreateLoadRequest(provider)
            ' The record id is the only field set on top of the request that CreateLoadRequest
            ' builds.
            _dataFormLoadRequest.RecordId = recordID
            Return LoadData(provider, _dataFormLoadRequest)
        End Function

        ''' <summary>
        ''' Loads an CorrespondencePreprocessEditForm2Data object.
        ''' </summary>
        ''' <param name="provider">An DorveTecWebServiceProvider object.</param>
        ''' <param name="request">DataFormLoadRequest object.</param>
        ''' <returns>CorrespondencePreprocessEditForm2Data object.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                        ByVal request As DataFormLoadRequest) As CorrespondencePreprocessEditForm2Data
            ' The generic helper turns the reply into CorrespondencePreprocessEditForm2Data; this
            ' class adds no field mapping of its own.
            Return DataFormServices.GetFormData(Of CorrespondencePreprocessEditForm2Data)(provider, request)
        End Function

#End Region    ' Load methods

    End Class   ' class CorrespondencePreprocessEditForm2

End Namespace
