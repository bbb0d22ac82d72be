' Exception for failed service calls that copies the service's response error header into
' read-only fields and takes its message from the header's error text. Those fields round-trip
' through serialization under fixed keys, which the deserializing constructor and GetObjectData
' must both use.
Imports System.Runtime.Serialization
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

<Serializable()> _
Public Class DorveTecWebServiceException
  Inherits Exception

  Private _code As ServiceProxy.ServiceErrorCode
  Private _name As String
  Private _dataFormErrorInfo As DataFormErrorInfo
  Private _rootRequestName As String

  Public Overridable ReadOnly Property ErrorCode() As ServiceProxy.ServiceErrorCode
    Get
      Return _code
    End Get
  End Property

  Public ReadOnly Property Name() As String
    Get
      Return _name
    End Get
  End Property

  Public ReadOnly Property DataFormErrorInfo() As DataFormErrorInfo
    Get
      Return _dataFormErrorInfo
    End Get
  End Property

  ''' <summary>
  ''' A Nothing header leaves the name, root request name and data form info as Nothing and the code
  ''' at the enum's zero value, while the message still comes from GetErrorMessage.
  ''' </summary>
  Public Sub New(ByVal responseError As ServiceProxy.ResponseErrorHeader, ByVal inner As Exception)
    MyBase.New(GetErrorMessage(responseError, inner), inner)
    If (responseError IsNot Nothing) Then
      _dataFormErrorInfo = responseError.DataFormErrorInfo
      _name = responseError.Name
      _code = responseError.ErrorCode
      _rootRequestName = responseError.RootRequestName
    End If
  End Sub

  ''' <summary>
  ''' Message order: the header's ErrorText when a header exists, otherwise the inner exception's
  ''' message, otherwise a fixed text.
  ''' </summary>
  Private Shared Function GetErrorMessage(ByVal responseError As ServiceProxy.ResponseErrorHeader, ByVal inner As Exception) As String
    If responseError Is Nothing Then
      If inner IsNot Nothing Then
        Return inner.Message
      End If
      Return "Error calling DorveTecWebService."
    End If
    Return responseError.ErrorText
  End Function

  ''' <summary>
  ''' Never returns normally: after checking both arguments it throws a new exception built from the
  ''' proxy's current response error header, with ex as the inner exception.
  ''' </summary>
  Public Shared Sub HandleServiceError(ByVal ex As System.Exception, ByVal serviceProxy As DorveTecWebService)
    If (serviceProxy Is Nothing) Then
      Throw New System.ArgumentNullException("serviceProxy")
    End If
    If (ex Is Nothing) Then
      Throw New System.ArgumentNullException("ex")
    End If
    Throw New DorveTecWebServiceException(serviceProxy.ResponseErrorHeaderValue, ex)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
    _name = info.GetString("DorveTecWebServiceException_name")
    _rootRequestName = info.GetString("DorveTecWebServiceException_rootRequestName")
    ' The code is stored as an Integer and cast back to the enum, matching the conversion done in
    ' GetObjectData.
    Dim c As Integer = info.GetInt32("DorveTecWebServiceException_code")
    _code = CType(c, ServiceProxy.ServiceErrorCode)
    Dim errorInfo As Object = info.GetValue("DorveTecWebServiceException_dataFormErrorInfo", GetType(DataFormErrorInfo))
    _dataFormErrorInfo = CType(errorInfo, DataFormErrorInfo)
  End Sub

  Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    If info Is Nothing Then
      Throw New ArgumentNullException("info")
    End If
    MyBase.GetObjectData(info, context)
    info.AddValue("DorveTecWebServiceException_name", _name, GetType(String))
    info.AddValue("DorveTecWebServiceException_rootRequestName", _rootRequestName, GetType(String))
    Dim Code As Integer = _code
    info.AddValue("DorveTecWebServiceException_code", Code, GetType(Integer))
    info.AddValue("DorveTecWebServiceException_dataFormErrorInfo", _dataFormErrorInfo, GetType(DataFormErrorInfo))
  End Sub
End Class
