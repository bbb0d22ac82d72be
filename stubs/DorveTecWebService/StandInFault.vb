' Stand-in for the error reporting of the SOAP web service that part 011's proxy calls: a fault
' raised by an operation of the stand-in server. The server sends it back as an HTTP 500 SOAP fault
' whose ResponseErrorHeader carries ErrorCode, ErrorText and DataFormErrorInfo, so that the 011
' helpers raise DorveTecWebServiceException with this text.

''' <summary>
''' Raised by the stand-in operations when a request cannot be answered.
''' </summary>
Public Class StandInFault
    Inherits Exception

    Private ReadOnly _errorCode As ServiceErrorCode
    Private ReadOnly _dataFormErrorCode As Nullable(Of DataFormErrorCode)

    Public Sub New(ByVal errorCode As ServiceErrorCode, ByVal message As String)
        MyBase.New(message)
        _errorCode = errorCode
    End Sub

    ''' <summary>
    ''' A data form fault: ErrorCode is DataFormError and the header's DataFormErrorInfo carries the
    ''' form's own error code.
    ''' </summary>
    Public Sub New(ByVal dataFormErrorCode As DataFormErrorCode, ByVal message As String)
        MyBase.New(message)
        _errorCode = ServiceErrorCode.DataFormError
        _dataFormErrorCode = dataFormErrorCode
    End Sub

    ''' <summary>
    ''' Builds the ResponseErrorHeader that goes back with the fault.
    ''' </summary>
    Public Function ToResponseErrorHeader(ByVal requestName As String) As ResponseErrorHeader
        Dim header As New ResponseErrorHeader()
        header.Name = _errorCode.ToString()
        header.ErrorCode = _errorCode
        header.ErrorText = Me.Message
        header.RootRequestName = requestName
        header.RequestProcessorName = GetType(StandInServer).FullName
        If _dataFormErrorCode.HasValue Then
            header.DataFormErrorInfo = New DataFormErrorInfo()
            header.DataFormErrorInfo.ErrorCode = _dataFormErrorCode.Value
            header.DataFormErrorInfo.ErrorMsg = Me.Message
        End If
        Return header
    End Function

End Class
