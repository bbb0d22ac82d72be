''' <summary>
''' Both this attribute and the serialization constructor below are needed for instances to be
''' serialized.
''' </summary>
<Serializable()>
Public Class WebApiProviderNotPresentException
    Inherits Exception


    ''' <summary>
    ''' The default message names the extension type that the workflow context did not contain.
    ''' </summary>
    Public Sub New()
        Me.New("Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider was not present in the Workflow ActivityContext extensions.")
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub

    ' A constructor is needed for serialization when an
    ' exception propagates from a remoting server to the client.
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
